using System.Collections;
using System.ComponentModel;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security.Permissions;
using stdole;

namespace EditLib
{
    /// <summary>
    /// Determines how a picture is horizontally aligned with the text contained in a control.
    /// </summary>
  public enum AlignPicHConstants
  {
    /// <summary>
    /// No member sets an explicit value, so numbering starts at 0 here and goes up by one in
    /// declaration order. AlignPicHLeft is 0 and AlignPicHRightofText is 4. Inserting or reordering
    /// a member shifts the number of every member after it.
    /// </summary>
    AlignPicHLeft,
    AlignPicHCenter,
    AlignPicHRight,
    /// <summary>
    /// The two "ofText" members come after the three plain positions, so they are 3 and 4. Any code
    /// that tests for values below 3 to mean a plain position relies on this order.
    /// </summary>
    AlignPicHLeftofText,
    AlignPicHRightofText,
  }

    /// <summary>
    /// Determines how the text in a control will be positioned horizontally.
    /// </summary>
  public enum AlignTextHConstants
  {
    /// <summary>
    /// The values are implicit, running 0 to 2: left, center, right. Keep this order so stored or
    /// passed numbers keep their meaning.
    /// </summary>
    AlignTextHLeft,
    AlignTextHCenter,
    AlignTextHRight,
  }

    /// <summary>
    /// Determines how a text string is aligned with the top, middle or bottom of a control.
    /// </summary>
    public enum AlignTextVConstants
  {
    /// <summary>
    /// The values are implicit, running 0 to 2. They follow the same top, center, bottom order as
    /// AlignVConstants, but the two enums are distinct types and need a cast to convert between
    /// them.
    /// </summary>
    AlignTextVTop,
    AlignTextVCenter,
    AlignTextVBottom,
  }

    /// <summary>
    /// Specifies where the text in a control is aligned with the boundary of the input field.
    /// </summary>
    public enum AlignVConstants
  {
    /// <summary>
    /// The values are implicit, running 0 to 2. They match AlignTextVConstants by number only, not
    /// by type.
    /// </summary>
    AlignVTop,
    AlignVCenter,
    AlignVBottom,
  }

    /// <summary>
    /// Determines the appearance of a control and whether or not the control can display graphics at run time.
    /// </summary>
    public enum AppearanceConstants
  {
    /// <summary>
    /// AppearanceManual is 0 and AppearanceThreeDwBorder is 3. A new member added anywhere but the
    /// end changes these numbers.
    /// </summary>
    AppearanceManual,
    AppearanceFlat,
    AppearanceThreeD,
    AppearanceThreeDwBorder,
  }

    /// <summary>
    /// Determines how a control will capitalize a string.
    /// </summary>
    public enum AutoCaseConstants
  {
    /// <summary>
    /// AutoCaseNone is 0, so a default-initialized field of this type means no case change.
    /// AutoCaseProperwUpper is 4.
    /// </summary>
    AutoCaseNone,
    AutoCaseUpper,
    AutoCaseLower,
    AutoCaseProper,
    AutoCaseProperwUpper,
  }

    /// <summary>
    /// Determines the format of the value of the control when the input is as a 
    /// True/False, Yes/No, or On/Off value.
    /// </summary>
    public enum BooleanDataTypes
  {
    /// <summary>
    /// BooleanDataTypeBoolean is 0 and is therefore the default value of a field of this type.
    /// </summary>
    BooleanDataTypeBoolean,
    BooleanDataTypeText,
    BooleanDataTypeNum,
  }

    /// <summary>
    /// Determines whether the control is treated as a two or three state control.
    /// </summary>
    public enum BooleanModeConstants
  {
    /// <summary>
    /// BooleanModeTwoState is 0 and BooleanModeButtonLike is 2. Despite the summary naming only two
    /// and three states, there are three members.
    /// </summary>
    BooleanModeTwoState,
    BooleanModeThreeState,
    BooleanModeButtonLike,
  }

    /// <summary>
    /// Determines the representation of a true and false value.
    /// </summary>
    public enum BooleanPictureConstants
  {
    /// <summary>
    /// BooleanPictureUserDefined is 4. The PictureTrue, PictureFalse and related setters on
    /// IfpBoolean take their pictures independently of this value.
    /// </summary>
    BooleanPictureCheckBox,
    BooleanPictureOptionButton,
    BooleanPictureThreeDCheckBox,
    BooleanPictureThreeDOptionButton,
    BooleanPictureUserDefined,
  }

    /// <summary>
    /// Determines the style of label associated with the control.
    /// </summary>
    public enum BooleanStyleConstants
  {
    /// <summary>
    /// TextwBitmap is 0, so the default for this type is text with a bitmap, not text only.
    /// </summary>
    TextwBitmap,
    TextOnly,
    BitmapOnly,
  }

    /// <summary>
    /// Determines when the drop shadow of the control will be displayed.
    /// </summary>
    public enum BorderDropShadowConstants
  {
    /// <summary>
    /// BorderDropShadowNone is 0 and is the default value. BorderDropShadowOnFocus is 2.
    /// </summary>
    BorderDropShadowNone,
    BorderDropShadowAlways,
    BorderDropShadowOnFocus,
  }

    /// <summary>
    /// Determines the border style for the control.
    /// </summary>
    public enum BorderStyleConstants
  {
    /// <summary>
    /// BorderStyleNone is 0 and BorderStyleDashDotDot is 6. The dash and dot styles occupy 3 to 6
    /// in this order.
    /// </summary>
    BorderStyleNone,
    BorderStyleSingleLine,
    BorderStyleRounded,
    BorderStyleDash,
    BorderStyleDot,
    BorderStyleDashDot,
    BorderStyleDashDotDot,
  }

    /// <summary>
    /// Determines what type of data is bound to the control's <b>DataField</b> property.
    /// </summary>
    public enum BoundDataTypeConstants
  {
    /// <summary>
    /// DateTimeField is 0 and TextField is 1. The default of a field of this type is therefore
    /// DateTimeField.
    /// </summary>
    DateTimeField,
    TextField,
  }

    /// <summary>
    /// Determines the alignment of the spin and drop buttons in regards to the control field.
    /// </summary>
    public enum ButtonAlignConstants
  {
    /// <summary>
    /// ButtonAlignRight is 0, so right alignment is the default value of this type.
    /// </summary>
    ButtonAlignRight,
    ButtonAlignLeft,
  }

    /// <summary>
    /// Determines the style of the button used in this control.
    /// </summary>
    public enum ButtonStyleConstants
  {
    /// <summary>
    /// ButtonStyleNone is 0 and ButtonStyleSlide is 4.
    /// </summary>
    ButtonStyleNone,
    ButtonStyleSpin,
    ButtonStylePopUp,
    ButtonStyleDropDown,
    ButtonStyleSlide,
  }

    /// <summary>
    /// Returns or sets a value that determines the shape of the cursor when the control has the focus.
    /// </summary>
    public enum CaretConstants
  {
    /// <summary>
    /// CaretSingle is 0 and CaretTriangle is 4.
    /// </summary>
    CaretSingle,
    CaretDouble,
    CaretBlock,
    CaretUnderline,
    CaretTriangle,
  }

    /// <summary>
    /// Determines which portion of the control will have the focus when the control first receives the focus.
    /// </summary>
    public enum CaretPositionConstants
  {
    /// <summary>
    /// CPDefault is 0. The date parts run 1 to 3 (day, month, year), the time parts run 4 to 6, and
    /// CPWeekday is 7. The order here is day, month, year regardless of how a date is displayed.
    /// </summary>
    CPDefault,
    CPDay,
    CPMonth,
    CPYear,
    CPHour,
    CPMinute,
    CPSecond,
    CPWeekday,
  }

    /// <summary>
    /// Determines how the data and literals in the control will appear on the clip board when
    /// the contents of the control are copied or cut.
    /// </summary>
    public enum ClipModeConstants
  {
    /// <summary>
    /// The member name is used as it stands. Renaming it changes source compatibility but not its
    /// value, which is 0. ClipDatawoLiterals is 1.
    /// </summary>
    ClipDataandLieterals,
    ClipDatawoLiterals,
  }

    /// <summary>
    /// Determines whether the control is editable or not.
    /// </summary>
    public enum ControlTypeConstants
  {
    /// <summary>
    /// ControlTypeNormal is 0 and ControlTypeButtonEdit is 3.
    /// </summary>
    ControlTypeNormal,
    ControlTypeReadOnly,
    ControlTypeStatic,
    ControlTypeButtonEdit,
  }

    /// <summary>
    /// Determines how the negative value of the currency is formatted.
    /// </summary>
    public enum CurrencyNegFormatConstants
  {
    /// <summary>
    /// International is 0. The remaining sixteen members take 1 through 16 in declaration order, so
    /// ponespdp is 16. Their names are kept exactly as declared. Moving any one of them changes the
    /// number of all that follow.
    /// </summary>
    International,
    pd1p,
    md1,
    dm1,
    d1m,
    p1dp,
    m1d,
    onemd,
    onedm,
    m1spd,
    mdsp1,
    onespdm,
    dsp1m,
    dspmone,
    onemspd,
    pdsponep,
    ponespdp,
  }

    /// <summary>
    /// Determines where the currency symbol is placed in relation to the value.
    /// </summary>
    public enum CurrencyPlacementConstants
  {
    /// <summary>
    /// cnyInternational is 0 and onespd is 4. This is a separate enum from
    /// CurrencyNegFormatConstants, whose International member is also 0.
    /// </summary>
    cnyInternational,
    d1,
    oned,
    dsp1,
    onespd,
  }

    /// <summary>
    /// Determines how the control will save the contents of the control.
    /// </summary>
    public enum DataFormatConstants
  {
    /// <summary>
    /// SaveDataandLiterals is 0 and SaveDatawoLiterals is 1. These mirror the order of
    /// ClipModeConstants.
    /// </summary>
    SaveDataandLiterals,
    SaveDatawoLiterals,
  }

    /// <summary>
    /// Determines how the two digit years are calculated.
    /// </summary>
    public enum DateCalcMethodConstants
  {
    /// <summary>
    /// CurrentDateandTime is 0 and Y2K is 4. f5050 is 2. Its name is kept as declared, because C#
    /// identifiers cannot start with a digit.
    /// </summary>
    CurrentDateandTime,
    UserDefinedDateandTime,
    f5050,
    Future,
    Y2K,
  }

    /// <summary>
    /// Determines the date and time format the control will use if it is a date field.
    /// </summary>
    public enum DateTimeFormatConstants
  {
    /// <summary>
    /// IntlShortDate is 0 and UserDefined is 5. TimeOnly sits at 4, between the international
    /// formats and the user-defined one.
    /// </summary>
    IntlShortDate,
    IntlLongDate,
    IntlShortDatewTime,
    IntlLongDatewTime,
    TimeOnly,
    UserDefined,
  }

    /// <summary>
    /// Determines how the control will handle user entry.
    /// </summary>
    public enum DblUserEntryConstants
  {
    /// <summary>
    /// DblUserEntryFormatted is 0, so formatted entry is the default value of this type.
    /// DblUserEntryFixedRight is 2.
    /// </summary>
    DblUserEntryFormatted,
    DblUserEntryFreeFormat,
    DblUserEntryFixedRight,
  }

    /// <summary>
    /// Determines the rule for how many controls of a group may be selected at once.
    /// </summary>
    public enum GroupSelectConstants
  {
    /// <summary>
    /// NoRule is 0 and OneOrMore is 4. NoMoreThanOne (2) and OneOnlyOne (3) differ in whether zero
    /// selected is allowed, per their names. The enum itself enforces nothing.
    /// </summary>
    NoRule,
    AnyCombination,
    NoMoreThanOne,
    OneOnlyOne,
    OneOrMore,
  }

    /// <summary>
    /// Minimal object model for a fpBoolean control.
    /// </summary>
  [TypeLibType(4160)]
  [Guid("DD55D136-EBF7-11D0-8810-0000C0E5948C")]
  [ComImport]
  [DefaultMember("Value")]
  public interface IfpBoolean
  {
    /// <summary>
    /// Sets the mouse cursor icon displayed when the mouse cursor is over the control.
    /// </summary>
    [DispId(-522)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(4)]
    [SpecialName]
    void let_MouseIcon([MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp"), In] IPictureDisp pVal);

    /// <summary>Determines the font used to display text in the object.</summary>
    [DispId(-512)]
    [TypeLibFunc(4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_Font([MarshalAs(UnmanagedType.Interface), In, ComAliasName("stdole.IFontDisp")] IFontDisp ppFont);

    /// <summary>
    /// Returns or sets the picture displayed on the control when the control is a check box or option button or user defined style and the value is Yes.
    /// </summary>
    [TypeLibFunc(4)]
    [DispId(54)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_PictureTrue([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp ppVal);

    /// <summary>
    /// Returns or sets the picture displayed when the value is No or Off.
    /// </summary>
    [TypeLibFunc(4)]
    [DispId(55)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_PictureFalse([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp ppVal);

    /// <summary>
    /// Returns or sets the picture displayed when the control is 3-D  and the value is greyed.
    /// </summary>
    [DispId(56)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(4)]
    [SpecialName]
    void let_PictureGrayed([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp ppVal);

    /// <summary>
    /// Returns or sets the picture displayed when the true picture is disabled.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall), DispId(57), TypeLibFunc(4), SpecialName]
    void let_PictureTrueDisabled([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp ppVal);

    /// <summary>
    /// Returns or sets the picture displayed when the control is disabled and the value is No or Off.
    /// </summary>
    [TypeLibFunc(4)]
    [DispId(58)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_PictureFalseDisabled([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp ppVal);

    /// <summary>
    /// Returns or sets the picture displayed when the control is disabled and the value is greyed.
    /// </summary>
    [TypeLibFunc(4)]
    [DispId(59)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_PictureGrayedDisabled([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp ppVal);

    /// <summary>
    /// Returns or sets the picture displayed when the control is a check box or option button and the value is Yes
    /// and the control is down.
    /// </summary>
    [DispId(60)]
    [TypeLibFunc(4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_PictureTrueDown([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp ppVal);

    /// <summary>
    /// Returns or sets the picture displayed when the control is a check box or option button or
    /// user defined style and the value is not Yes.
    /// </summary>
    [DispId(61)]
    [TypeLibFunc(4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_PictureFalseDown([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp ppVal);

    /// <summary>
    /// Returns or sets the picture displayed when the control is a 3D checkbox or option button or
    /// user defined style is greyed.
    /// </summary>
    [DispId(62)]
    [TypeLibFunc(4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_PictureGrayedDown([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp ppVal);

    /// <summary>
    /// Displays the <b>fpBoolean</b> control's "About Box" - this method is provided for convenience only
    /// and does not have to be called in order to use the control.
    /// </summary>
    [DispId(-552)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void AboutBox();

    /// <summary>
    /// Drags and drops using OLE drag and drop. The object will respond to the drag and drop based on the OLEDrag event.
    /// </summary>
    [DispId(80)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OLEDrag();
  }

    /// <summary>Minimal object model for a fpCurrency control</summary>
  [TypeLibType(4160)]
  [DefaultMember("Text")]
  [Guid("DD55D134-EBF7-11D0-8810-0000C0E5948C")]
  [ComImport]
  public interface IfpCurrency
  {
    /// <summary>
    /// Sets the mouse cursor icon displayed when the mouse cursor is over the control.
    /// </summary>
    [DispId(-522)]
    [TypeLibFunc(4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_MouseIcon([MarshalAs(UnmanagedType.Interface), In, ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);

    /// <summary>
    /// Sets the font used to display text in the object.
    /// </summary>
    [DispId(-512)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    [TypeLibFunc(4)]
    void let_Font([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] IFontDisp ppFont);

    /// <summary>Returns the value of the object as a double.</summary>
    [DispId(119)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(64)]
    double DoubleValue();

    /// <summary>
    /// Displays the fpCurrency control's "About Box" - this method is provided for convenience only
    /// and does not have to be called in order to use the control.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(-552)]
    void AboutBox();

    /// <summary>
    /// Drags and drops using OLE drag and drop. The object will respond to the drag and drop based on the OLEDrag event.
    /// </summary>
    [DispId(121)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OLEDrag();

    /// <summary>Forces the control to redraw itself.</summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(123)]
    void Refresh();
  }

    /// <summary>Generic DataObject implementation</summary>
  [TypeLibType(4304)]
  [Guid("69310C27-4993-11D1-8905-0020AF131A57")]
  [ComImport]
  public interface IfpDataObject
  {
    /// <summary>Clears all "Formats" from the data object.</summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(1)]
    void Clear();

    /// <summary>Retrieves an object of the given type from the DataObject</summary>
    [DispId(2)]
    [return: MarshalAs(UnmanagedType.Struct)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    object GetData([In] short nFormat);

    /// <summary>Determines whether or not an object of a given type is stored in the DataObject</summary>
    [DispId(3)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    bool GetFormat([In] short nFormat);

    /// <summary>Puts an object of a given type into the DataObject</summary>
    [DispId(4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void SetData(
      [In, Optional, MarshalAs(UnmanagedType.Struct)] object vValue,
      [In, Optional, MarshalAs(UnmanagedType.Struct)] object vFormat);
  }

    /// <summary>Hosts a collection of files.</summary>
  [Guid("69310C25-4993-11D1-8905-0020AF131A57")]
  [TypeLibType(4304)]
  [ComImport]
  public interface IfpDataObjectFiles : IEnumerable
  {
    /// <summary>Returns the nth file in the collection</summary>
    [DispId(0)]
    string this[[In] int lIndex] { [DispId(0), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }

    /// <summary>Returns the number of files in the collection</summary>
    [DispId(1)]
    int Count { [DispId(1), MethodImpl(MethodImplOptions.InternalCall)] get; }

    /// <summary>Adds a filename to the collection</summary>
    [DispId(2)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Add(
      [In, MarshalAs(UnmanagedType.BStr)] string bstrFilename,
      [In, MarshalAs(UnmanagedType.Struct), Optional] object vIndex);

    /// <summary>Clears the file collection</summary>
    [DispId(3)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Clear();

    /// <summary>Removes the record with the given index</summary>
    [DispId(4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Remove([In, MarshalAs(UnmanagedType.Struct)] object vIndex);

    /// <summary>Returns an enumerator for the IfpDataObjectFiles collection.</summary>
    [DispId(-4)]
    [TypeLibFunc(65)]
    [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
    [MethodImpl(MethodImplOptions.InternalCall)]
    new IEnumerator GetEnumerator();
  }

    /// <summary>Minimal object model for a fpDateTime control.</summary>
  [ComImport]
  [Guid("DD55D135-EBF7-11D0-8810-0000C0E5948C")]
  [TypeLibType(4160)]
  public interface IfpDateTime
  {
    /// <summary>
    /// Sets the mouse cursor icon displayed when the mouse cursor is over the control.
    /// </summary>
    [DispId(-522)]
    [TypeLibFunc(4)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_MouseIcon([MarshalAs(UnmanagedType.Interface), In, ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);

    /// <summary>Determines the font used to display text in the object.</summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(-512)]
    [SpecialName]
    [TypeLibFunc(4)]
    void let_Font([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] IFontDisp ppFont);

    /// <summary>Returns or sets a short day name for a string value.</summary>
    [TypeLibFunc(4)]
    [DispId(100)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    [return: MarshalAs(UnmanagedType.BStr)]
    string get_ShortDayName([In] short index);

    /// <summary>Returns or sets a short day name for a string value.</summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    [TypeLibFunc(4)]
    [DispId(100)]
    void set_ShortDayName([In] short index, [In, MarshalAs(UnmanagedType.BStr)] string pVal);

    /// <summary>Returns or sets a long month name for a string value.</summary>
    [SpecialName]
    [DispId(101)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(4)]
    [return: MarshalAs(UnmanagedType.BStr)]
    string get_LongMonthName([In] short index);

    /// <summary>Returns or sets a long month name for a string value.</summary>
    [TypeLibFunc(4)]
    [DispId(101)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void set_LongMonthName([In] short index, [In, MarshalAs(UnmanagedType.BStr)] string pVal);

    /// <summary>Returns or sets a short month name for a string value.</summary>
    [TypeLibFunc(4)]
    [DispId(102)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    [return: MarshalAs(UnmanagedType.BStr)]
    string get_ShortMonthName([In] short index);

    /// <summary>Returns or sets a short month name for a string value.</summary>
    [TypeLibFunc(4)]
    [DispId(102)]
    [SpecialName]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void set_ShortMonthName([In] short index, [In, MarshalAs(UnmanagedType.BStr)] string pVal);

    /// <summary>
    /// Displays the fpDateTime control's "About Box" - this method is provided for convenience only
    /// and does not have to be called in order to use the control.
    /// </summary>
    [DispId(-552)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void AboutBox();

    /// <summary>
    /// Helper function to adjust the date based on a date and a number of years, months, and days.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.BStr)]
    [DispId(113)]
    string AdjustDate([In, MarshalAs(UnmanagedType.BStr)] string strDate, [In] short nYearAdjust, [In] short nMonthAdjust, [In] short nDayAdjust);

    /// <summary>Determines the format of the DateTime control's date.</summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(123)]
    void CalDisplayFormat([In] short nDisplayFormat);

    /// <summary>Determines what day of the week the calendar begins with.</summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(124)]
    void CalFirstDay([In] short nFirstDay);

    /// <summary>Determines whether the gray calendar area is enabled or disabled.</summary>
    [DispId(125)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void CalGrayAreaStyle([In] short nStyle);

    /// <summary>Determines whether the gray calendar areas are scrollable.</summary>
    [DispId(126)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void CalGrayAreaAllowScroll([In] bool bScroll);

    /// <summary>Determines the calendar header style based on year or year and month.</summary>
    [DispId(127)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void CalHeaderStyle([In] short nStyle);

    /// <summary>
    /// Determines whether the name of the month changes between short and long
    /// depending on whether the year is displayed in the calendar header.
    /// Another problem with short month names is with Chinese and Japanese
    /// month names, because the calendar only handles short month
    /// names consisting of four or less characters. If you use the long month names,
    /// the Chinese and Japanese month names will be replaced with numbers.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(128)]
    void CalMonthHeaderStyle([In] short nStyle);

    /// <summary>
    /// Determines the amount in which to increment the spin buttons used to
    /// change the month of the date.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(129)]
    void CalMonthSpeedInc([In] short nIncrement);

    /// <summary>
    /// Determines the amount in which to increment the spin buttons used to
    /// change the year of the date.
    /// </summary>
    [DispId(130)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void CalYearSpeedInc([In] short nIncrement);

    /// <summary>
    /// Determines how the day of the week appears in the calendar.
    /// </summary>
    [DispId(131)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void CalWeekDayHeader([In] short nHeader);

    /// <summary>
    /// Determines the calendar header style based on only year.
    /// </summary>
    [DispId(132)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void CalYearHeaderStyle([In] short nStyle);

    /// <summary>
    /// Drags and drops using OLE drag and drop. The object will respond to the drag and drop based on the OLEDrag event.
    /// </summary>
    [DispId(142)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void OLEDrag();

    /// <summary>Forces the control to redraw itself.</summary>
    [DispId(156)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Refresh();
  }

    /// <summary>Minimal object model for a fpDoubleSingle control.</summary>
  [DefaultMember("Text")]
  [Guid("DD55D132-EBF7-11D0-8810-0000C0E5948C")]
  [TypeLibType(4160)]
  [ComImport]
  public interface IfpDoubleSingle
  {
    /// <summary>
    /// Sets the mouse cursor icon displayed when the mouse cursor is over the control.
    /// </summary>
    [TypeLibFunc(4)]
    [DispId(-522)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [SpecialName]
    void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IPictureDisp")] IPictureDisp pVal);

    /// <summary>Sets the font used to display text in the object.</summary>
    [TypeLibFunc(4)]
    [SpecialName]
    [DispId(-512)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void let_Font([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] IFontDisp ppFont);

    /// <summary>Returns the value of the object as a double.</summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(64)]
    [DispId(116)]
    double DoubleValue();

    /// <summary>
    /// Displays the fpDoubleSingle control's "About Box" - this method is provided for convenience only
    /// and does not have to be called in order to use the control.
    /// </summary>
    [DispId(-552)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void AboutBox();

    /// <summary>
    /// Drags and drops using OLE drag and drop. The object will respond to the drag and drop based on the OLEDrag event.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(118)]
    void OLEDrag();

    /// <summary>Forces the control to redraw itself.</summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    [DispId(120)]
    void Refresh();
  }
}
