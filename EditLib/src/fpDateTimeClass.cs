/*
 * Wraps a creatable date and time edit control reached through COM under the Guid on the class,
 * with events through _DfpDateTime. Besides the by-value MouseIcon and Font puts, it exposes three
 * indexed string properties as get and set accessor pairs. It also has a run of calendar setup
 * methods, each passing one short or bool to the control. Strings cross the boundary as BSTRs, and
 * no state is held on the managed side.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace EditLib
{
    [Guid("DD55D13A-EBF7-11D0-8810-0000C0E5948C")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("EditLib._DfpDateTime\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComImport]
    public class fpDateTimeClass : IfpDateTime, fpDateTime, _DfpDateTime_Event
    {
        [DispId(-522)]
        [SpecialName]
        [TypeLibFunc(4)]
        public virtual extern void let_MouseIcon([MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")][In] stdole.IPictureDisp pVal);
        [TypeLibFunc(4)]
        [DispId(-512)]
        [SpecialName]
        public virtual extern void let_Font([MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IFontDisp")][In] stdole.IFontDisp ppFont);
        /// <summary>
        /// A getter and setter that share dispatch id 0x64 form one indexed property. The short
        /// index selects the entry, and the name travels as a BSTR; LongMonthName (0x65) and
        /// ShortMonthName (0x66) follow the same pattern.
        /// </summary>
        [TypeLibFunc(4)]
        [SpecialName]
        [DispId(0x64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ShortDayName([In] short index);
        [DispId(0x64)]
        [SpecialName]
        [TypeLibFunc(4)]
        public virtual extern void set_ShortDayName([In] short index, [In][MarshalAs(UnmanagedType.BStr)] string pVal);
        [TypeLibFunc(4)]
        [DispId(0x65)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_LongMonthName([In] short index);
        [DispId(0x65)]
        [SpecialName]
        [TypeLibFunc(4)]
        public virtual extern void set_LongMonthName([In] short index, [In][MarshalAs(UnmanagedType.BStr)] string pVal);
        [DispId(0x66)]
        [SpecialName]
        [TypeLibFunc(4)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ShortMonthName([In] short index);
        [SpecialName]
        [DispId(0x66)]
        [TypeLibFunc(4)]
        public virtual extern void set_ShortMonthName([In] short index, [In][MarshalAs(UnmanagedType.BStr)] string pVal);
        [DispId(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// Takes a date string and three short offsets for year, month and day, and returns the
        /// result as a new BSTR. Parsing and arithmetic happen inside the control, and the input
        /// string is not checked on the managed side.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x71)]
        public virtual extern string AdjustDate([In][MarshalAs(UnmanagedType.BStr)] string strDate, [In] short nYearAdjust, [In] short nMonthAdjust, [In] short nDayAdjust);
        /// <summary>
        /// Dispatch ids 0x7b through 0x84 are consecutive, one per calendar setting (130 is 0x82).
        /// Each call passes a single value and returns nothing, so the control reports no result to
        /// check.
        /// </summary>
        [DispId(0x7b)]
        public virtual extern void CalDisplayFormat([In] short nDisplayFormat);
        [DispId(0x7c)]
        public virtual extern void CalFirstDay([In] short nFirstDay);
        [DispId(0x7d)]
        public virtual extern void CalGrayAreaStyle([In] short nStyle);
        [DispId(0x7e)]
        public virtual extern void CalGrayAreaAllowScroll([In] bool bScroll);
        [DispId(0x7f)]
        public virtual extern void CalHeaderStyle([In] short nStyle);
        [DispId(0x80)]
        public virtual extern void CalMonthHeaderStyle([In] short nStyle);
        [DispId(0x81)]
        public virtual extern void CalMonthSpeedInc([In] short nIncrement);
        [DispId(130)]
        public virtual extern void CalYearSpeedInc([In] short nIncrement);
        [DispId(0x83)]
        public virtual extern void CalWeekDayHeader([In] short nHeader);
        [DispId(0x84)]
        public virtual extern void CalYearHeaderStyle([In] short nStyle);
        /// <summary>
        /// OLEDrag and Refresh take no arguments and return nothing.
        /// </summary>
        [DispId(0x8e)]
        public virtual extern void OLEDrag();
        [DispId(0x9c)]
        public virtual extern void Refresh();
    }
}
