' Holds the numeric codes that callers set on, or compare against, the edit, boolean, currency,
' date-time, double, long, mask and text controls and the date calendar. It also holds a set of
' single-bit tag flags and native function declarations that take a Windows Forms Control. Nothing
' here runs or keeps state: every member is a compile-time Const or a Declare, so work happens
' only when a caller reads a constant or calls a declared function. The groups start at zero, and
' the same number means different things in different groups, so compare a stored value only with
' members of the group it came from. Parallel families such as EDT_, CUR_ and DBL_ agree on their
' shared low values but differ at the top. Some groups also contain aliases with equal values.
Option Explicit On
Imports System.Windows.Forms

''' <summary>
''' Because EDT is a Module, its members are shared and can be named without qualification anywhere
''' in the project. A constant name declared here must therefore not be declared again in another
''' module of the same namespace, or unqualified uses of it become ambiguous and fail to compile.
''' </summary>
Module EDT
    '***********************************
    'EDT Pro 3.0
    '> Visual Basic 4.0/5.0 Constant declaration file
    '> Constant values should only be entered once in a program
    '***********************************

    'DateCal: Display Format Constants
    '---------------------------------
    Public Const DATECAL_DISPLAY_FORMAT_DAILY As Short = 0
    ''' <summary>
    ''' Display-format codes run 0 to 3. The FIRSTDAY, GRAYAREASTYLE and HEADER groups below reuse
    ''' parts of the same 0 to 3 range for unrelated settings, so compare a stored format with these
    ''' names and not with a bare number that could belong to another group.
    ''' </summary>
    Public Const DATECAL_DISPLAY_FORMAT_WEEKLY As Short = 1
    Public Const DATECAL_DISPLAY_FORMAT_MONTHLY As Short = 2
    Public Const DATECAL_DISPLAY_FORMAT_YEARLY As Short = 3
    '---------------------------------
    'DateCal: FirstDay of Month Constants
    '---------------------------------
    Public Const DATECAL_FIRSTDAY_SUNDAY As Short = 0
    ''' <summary>
    ''' Only two first-day codes exist, with Sunday at 0 and Monday at 1. A Short field left at its
    ''' default of 0 therefore already means Sunday, and any value above 1 matches neither constant.
    ''' </summary>
    Public Const DATECAL_FIRSTDAY_MONDAY As Short = 1
    '---------------------------------
    'DateCal: Gray Area Style Constants
    '---------------------------------
    Public Const DATECAL_GRAYAREASTYLE_SOLID As Short = 0
    ''' <summary>
    ''' Gray-area style codes 0 to 2 have no named counterpart for the separate scroll setting.
    ''' DateCalGrayAreaAllowScroll, declared near the end of the module, takes that setting as a
    ''' plain Short.
    ''' </summary>
    Public Const DATECAL_GRAYAREASTYLE_PINSTRIPE As Short = 1
    Public Const DATECAL_GRAYAREASTYLE_PREVNEXT As Short = 2
    '---------------------------------
    'DateCal: Header Style Constants
    '---------------------------------
    Public Const DATECAL_HEADER_STYLE_NONE As Short = 0
    ''' <summary>
    ''' Header style 0 means none, and the digit in 1LINE and 2LINE equals the stored value, so
    ''' DATECAL_HEADER_STYLE_2LINE is 2.
    ''' </summary>
    Public Const DATECAL_HEADER_STYLE_1LINE As Short = 1
    Public Const DATECAL_HEADER_STYLE_2LINE As Short = 2
    '---------------------------------
    'DateCal: Month Header Constants
    '---------------------------------
    Public Const DATECAL_MONTH_HEADER_NONE As Short = 0
    ''' <summary>
    ''' Month header codes are NONE 0, SCROLL 1, DROPDOWN 2 and SPEED 3, the same numbers as the
    ''' year header group. A value read from one setting therefore has the same name in the other.
    ''' </summary>
    Public Const DATECAL_MONTH_HEADER_SCROLL As Short = 1
    Public Const DATECAL_MONTH_HEADER_DROPDOWN As Short = 2
    Public Const DATECAL_MONTH_HEADER_SPEED As Short = 3
    '---------------------------------
    'DateCal: Weekday Header Style Constants
    '---------------------------------
    Public Const DATECAL_WEEKDAYHDR_NONE As Short = 0
    ''' <summary>
    ''' For 1LETTER, 2LETTER and 3LETTER the digit in the name equals the value. The pattern breaks
    ''' at both ends: NONE is 0 and LONGWORD is 4.
    ''' </summary>
    Public Const DATECAL_WEEKDAYHDR_1LETTER As Short = 1
    Public Const DATECAL_WEEKDAYHDR_2LETTER As Short = 2
    Public Const DATECAL_WEEKDAYHDR_3LETTER As Short = 3
    Public Const DATECAL_WEEKDAYHDR_LONGWORD As Short = 4
    '---------------------------------
    'DateCal: Year Header Constants
    '---------------------------------
    Public Const DATECAL_YEAR_HEADER_NONE As Short = 0
    ''' <summary>
    ''' Year header codes mirror the month header codes value for value. The step sizes for both are
    ''' passed as plain Shorts to DateCalMonthSpeedInc and DateCalYearSpeedInc, and this module
    ''' names no constants for them.
    ''' </summary>
    Public Const DATECAL_YEAR_HEADER_SCROLL As Short = 1
    Public Const DATECAL_YEAR_HEADER_DROPDOWN As Short = 2
    Public Const DATECAL_YEAR_HEADER_SPEED As Short = 3

    'EDIT Action When Pasting Overwrites Control Constants
    Public Const EDT_ACTION_COPY As Short = 0
    ''' <summary>
    ''' EDT_ACTION codes 0 to 5 match the CUR_, DTM_, DBL_, LNG_, MSK_ and TXT_ ACTION groups by
    ''' name and value. Only EDT_ continues up to 10, so values 6 and above have no counterpart in
    ''' the other families.
    ''' </summary>
    Public Const EDT_ACTION_CUT As Short = 1
    Public Const EDT_ACTION_PASTE As Short = 2
    Public Const EDT_ACTION_CLEAR As Short = 3
    Public Const EDT_ACTION_UNDO As Short = 4
    Public Const EDT_ACTION_SET_NULL As Short = 5
    Public Const EDT_ACTION_SET_DATE As Short = 6
    Public Const EDT_ACTION_POP_UP As Short = 7
    Public Const EDT_ACTION_CLEAR_ALL As Short = 8
    ''' <summary>
    ''' INSERTMODE 9 and OVERWRITE 10 differ in two bits (binary 1001 against 1010). Switching from
    ''' one to the other cannot be done by flipping a single bit; assign the other constant instead.
    ''' </summary>
    Public Const EDT_ACTION_INSERTMODE As Short = 9
    Public Const EDT_ACTION_OVERWRITE As Short = 10

    'EDIT Horizontal Text Alignment Constants
    Public Const EDT_ALIGNTEXTH_LEFT As Short = 0
    ''' <summary>
    ''' In this group LEFT is 0. The on-focus alignment groups further down put DEFAULT at 0 and
    ''' move LEFT to 1, so the two sets are not interchangeable even though they share the direction
    ''' names.
    ''' </summary>
    Public Const EDT_ALIGNTEXTH_CENTER As Short = 1
    Public Const EDT_ALIGNTEXTH_RIGHT As Short = 2

    'EDIT Vertical Text Alignment Constants
    Public Const EDT_ALIGNTEXTV_TOP As Short = 0
    Public Const EDT_ALIGNTEXTV_CENTER As Short = 1
    Public Const EDT_ALIGNTEXTV_BOTTOM As Short = 2

    'EDIT Appearance Constants
    Public Const EDT_APPEARANCE_MANUAL As Short = 0
    ''' <summary>
    ''' Appearance codes run from 0 MANUAL to 3 3DBORDER. FPBOOLEAN_APPEARANCE repeats them value
    ''' for value. The BLN, CUR, DTM, DBL, LNG, MSK and TXT families declare no appearance group.
    ''' </summary>
    Public Const EDT_APPEARANCE_FLAT As Short = 1
    Public Const EDT_APPEARANCE_3D As Short = 2
    Public Const EDT_APPEARANCE_3DBORDER As Short = 3

    'EDIT Border Drop Shadow Constants
    Public Const EDT_BORDERDROPSHADOW_NONE As Short = 0
    ''' <summary>
    ''' Drop-shadow codes 0 to 2 appear only here and in FPBOOLEAN_BORDERDROPSHADOW, where they have
    ''' the same names and numbers.
    ''' </summary>
    Public Const EDT_BORDERDROPSHADOW_ALWAYS As Short = 1
    Public Const EDT_BORDERDROPSHADOW_ONFOCUS As Short = 2

    'EDIT Border Style Constants
    Public Const EDT_BORDERSTYLE_NO_BORDER As Short = 0
    ''' <summary>
    ''' Border styles 0 to 6 have identical names and numbers in every family with a BORDERSTYLE
    ''' group: EDT, FPBOOLEAN, BLN, CUR, DTM, DBL, LNG, MSK and TXT. A border value can be copied
    ''' between controls of these families unchanged.
    ''' </summary>
    Public Const EDT_BORDERSTYLE_SINGLE_LINE As Short = 1
    Public Const EDT_BORDERSTYLE_ROUNDED As Short = 2
    Public Const EDT_BORDERSTYLE_DASH As Short = 3
    Public Const EDT_BORDERSTYLE_DOT As Short = 4
    Public Const EDT_BORDERSTYLE_DASH_DOT As Short = 5
    Public Const EDT_BORDERSTYLE_DASH_DOT_DOT As Short = 6

    'EDIT Button Alignment Constants
    Public Const EDT_BUTTONALIGN_RIGHT As Short = 0
    ''' <summary>
    ''' Button alignment reverses the usual order: RIGHT is 0 and LEFT is 1, while the
    ''' text-alignment groups make LEFT 0. A left or right value must not be carried over from
    ''' EDT_ALIGNTEXTH by number.
    ''' </summary>
    Public Const EDT_BUTTONALIGN_LEFT As Short = 1

    'EDIT Button Style Constants
    Public Const EDT_BUTTONSTYLE_NONE As Short = 0
    ''' <summary>
    ''' Button styles 0 to 4 match the CUR, DTM, DBL, LNG, MSK and TXT BUTTONSTYLE groups value for
    ''' value. Because NONE is 0, a Short left at its default selects no button style.
    ''' </summary>
    Public Const EDT_BUTTONSTYLE_SPIN As Short = 1
    Public Const EDT_BUTTONSTYLE_POP_UP As Short = 2
    Public Const EDT_BUTTONSTYLE_DROP_DOWN As Short = 3
    Public Const EDT_BUTTONSTYLE_SLIDE As Short = 4

    'EDIT Caret Insert Style Constants
    Public Const EDT_CARETINSERT_SINGLE As Short = 0
    ''' <summary>
    ''' Insert and overwrite caret shapes use the same 0 to 4 numbering: SINGLE, DOUBLE, BLOCK,
    ''' UNDERLINE, TRIANGLE. One shape value means the same shape in either setting, and the two
    ''' groups stay separate so each setting can be referenced on its own.
    ''' </summary>
    Public Const EDT_CARETINSERT_DOUBLE As Short = 1
    Public Const EDT_CARETINSERT_BLOCK As Short = 2
    Public Const EDT_CARETINSERT_UNDERLINE As Short = 3
    Public Const EDT_CARETINSERT_TRIANGLE As Short = 4

    'EDIT Caret Overwrite Style Constants
    Public Const EDT_CARETOVERWRITE_SINGLE As Short = 0
    ''' <summary>
    ''' The numbering matches the insert group above exactly, so EDT_CARETOVERWRITE_BLOCK and
    ''' EDT_CARETINSERT_BLOCK are both 2.
    ''' </summary>
    Public Const EDT_CARETOVERWRITE_DOUBLE As Short = 1
    Public Const EDT_CARETOVERWRITE_BLOCK As Short = 2
    Public Const EDT_CARETOVERWRITE_UNDERLINE As Short = 3
    Public Const EDT_CARETOVERWRITE_TRIANGLE As Short = 4

    'EDIT Control Type Constants
    Public Const EDT_CONTROLTYPE_NORMAL As Short = 0
    ''' <summary>
    ''' Control types 0 to 2 match the CUR, DTM, DBL, LNG, MSK and TXT CONTROLTYPE groups. EDT adds
    ''' BUTTONEDIT as 3, a value none of the other families declares.
    ''' </summary>
    Public Const EDT_CONTROLTYPE_READ_ONLY As Short = 1
    Public Const EDT_CONTROLTYPE_STATIC As Short = 2
    Public Const EDT_CONTROLTYPE_BUTTONEDIT As Short = 3

    'EDIT Invalid Data Display Constants
    Public Const EDT_INVALIDOPTION_SHOW_DATA As Short = 0
    ''' <summary>
    ''' Invalid-data display codes 0 to 2 appear with the same names and values in the CUR, DTM,
    ''' DBL, LNG, MSK and TXT groups.
    ''' </summary>
    Public Const EDT_INVALIDOPTION_HIDE_DATA As Short = 1
    Public Const EDT_INVALIDOPTION_CLEAR_DATA As Short = 2

    'EDIT Mouse Pointer Constants
    Public Const EDT_MOUSEPOINTER_DEFAULT As Short = 0
    ''' <summary>
    ''' The thirteen pointer codes, 0 DEFAULT through 12 NO_DROP, have the same order and values in
    ''' EDT, FPBOOLEAN, BLN, CUR, DTM, DBL, LNG, MSK and TXT. A pointer value read from one family
    ''' can be assigned to another without translation.
    ''' </summary>
    Public Const EDT_MOUSEPOINTER_ARROW As Short = 1
    Public Const EDT_MOUSEPOINTER_CROSS As Short = 2
    Public Const EDT_MOUSEPOINTER_I_BEAM As Short = 3
    Public Const EDT_MOUSEPOINTER_ICON As Short = 4
    Public Const EDT_MOUSEPOINTER_SIZE As Short = 5
    Public Const EDT_MOUSEPOINTER_SIZE_NE_SW As Short = 6
    Public Const EDT_MOUSEPOINTER_SIZE_N_S As Short = 7
    Public Const EDT_MOUSEPOINTER_SIZE_NW_SE As Short = 8
    Public Const EDT_MOUSEPOINTER_SIZE_W_E As Short = 9
    Public Const EDT_MOUSEPOINTER_UP_ARROW As Short = 10
    Public Const EDT_MOUSEPOINTER_HOURGLASS As Short = 11
    Public Const EDT_MOUSEPOINTER_NO_DROP As Short = 12

    'EDIT No Special Keys
    Public Const EDT_NOSPECIALKEYS_ALL_KEYS_ENABLED As Short = 0
    ''' <summary>
    ''' Here value 1 is INPUT_KEYS_DISABLED. The CUR, DTM, DBL, LNG, MSK and TXT groups name the
    ''' same number AWARE_KEYS_DISABLED, while 0, 2 and 3 match by name as well as by value. Only
    ''' the identifier changes when code moves between these families.
    ''' </summary>
    Public Const EDT_NOSPECIALKEYS_INPUT_KEYS_DISABLED As Short = 1
    Public Const EDT_NOSPECIALKEYS_EDIT_KEYS_DISABLED As Short = 2
    Public Const EDT_NOSPECIALKEYS_ALL_KEYS_DISABLED As Short = 3

    'EDIT On Focus Horizontal Alignment Constants
    Public Const EDT_ONFOCUSALIGNH_DEFAULT As Short = 0
    ''' <summary>
    ''' This group reserves 0 for DEFAULT, so each direction sits one higher than in EDT_ALIGNTEXTH:
    ''' LEFT 1, CENTER 2, RIGHT 3. For example, EDT_ALIGNTEXTH_CENTER is 1, but the on-focus CENTER
    ''' is 2.
    ''' </summary>
    Public Const EDT_ONFOCUSALIGNH_LEFT As Short = 1
    Public Const EDT_ONFOCUSALIGNH_CENTER As Short = 2
    Public Const EDT_ONFOCUSALIGNH_RIGHT As Short = 3

    'EDIT On Focus Vertical Alignment Constants
    Public Const EDT_ONFOCUSALIGNV_DEFAULT As Short = 0
    ''' <summary>
    ''' The same one-step shift applies vertically: TOP is 1 here but 0 in EDT_ALIGNTEXTV, and
    ''' BOTTOM is 3 here against 2 there.
    ''' </summary>
    Public Const EDT_ONFOCUSALIGNV_TOP As Short = 1
    Public Const EDT_ONFOCUSALIGNV_CENTER As Short = 2
    Public Const EDT_ONFOCUSALIGNV_BOTTOM As Short = 3

    'EDIT On Focus Position Constants
    Public Const EDT_ONFOCUSPOSITION_END As Short = 0
    ''' <summary>
    ''' Positions END 0 to POINTER 3 match the CUR, DTM, DBL, LNG, MSK and TXT on-focus position
    ''' groups. Only EDT goes on to SPECIAL 4.
    ''' </summary>
    Public Const EDT_ONFOCUSPOSITION_BEGINNING As Short = 1
    Public Const EDT_ONFOCUSPOSITION_PREVIOUS As Short = 2
    Public Const EDT_ONFOCUSPOSITION_POINTER As Short = 3
    Public Const EDT_ONFOCUSPOSITION_SPECIAL As Short = 4

    'EDIT Inside 3D Style Constants
    Public Const EDT_THREEDINSIDESTYLE_NONE As Short = 0
    ''' <summary>
    ''' Inside and outside 3D styles share NONE 0, LOWERED 1 and RAISED 2. These equal the first
    ''' three 3D text codes, so one lowered or raised choice has the same number in all three
    ''' settings.
    ''' </summary>
    Public Const EDT_THREEDINSIDESTYLE_LOWERED As Short = 1
    Public Const EDT_THREEDINSIDESTYLE_RAISED As Short = 2

    'EDIT Outside 3D Style Constants
    Public Const EDT_THREEDOUTSIDESTYLE_NONE As Short = 0
    Public Const EDT_THREEDOUTSIDESTYLE_LOWERED As Short = 1
    Public Const EDT_THREEDOUTSIDESTYLE_RAISED As Short = 2

    'EDIT 3D Text Style Constants
    Public Const EDT_THREEDTEXT_NONE As Short = 0
    ''' <summary>
    ''' Each shading variant is two above its plain form: LOWERED 1 becomes LOWERED_W_SHADING 3, and
    ''' RAISED 2 becomes RAISED_W_SHADING 4. Unlike the BLN, CUR, DTM, DBL, LNG, MSK and TXT groups,
    ''' EDT declares no ETCHED or EMBOSSED aliases for these values.
    ''' </summary>
    Public Const EDT_THREEDTEXT_LOWERED As Short = 1
    Public Const EDT_THREEDTEXT_RAISED As Short = 2
    Public Const EDT_THREEDTEXT_LOWERED_W_SHADING As Short = 3
    Public Const EDT_THREEDTEXT_RAISED_W_SHADING As Short = 4

    'EDIT User Entry Style Constants
    Public Const EDT_USERENTRY_FORMATTED As Short = 0
    ''' <summary>
    ''' Only two entry styles exist here, FORMATTED 0 and FREE_FORMAT 1. DBL_USERENTRY alone adds a
    ''' third value.
    ''' </summary>
    Public Const EDT_USERENTRY_FREE_FORMAT As Short = 1

    'FPBoolean: Align Picture to Left, Center or Right Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_ALIGNPICTUREH_LEFT As Short = 0
    ''' <summary>
    ''' Horizontal picture alignment has five codes. LEFT, CENTER and RIGHT take 0 to 2, and
    ''' LEFT_OF_TEXT and RIGHT_OF_TEXT take 3 and 4. The vertical picture group and both text groups
    ''' stop at 2, so 3 and 4 are valid only for this setting.
    ''' </summary>
    Public Const FPBOOLEAN_ALIGNPICTUREH_CENTER As Short = 1
    Public Const FPBOOLEAN_ALIGNPICTUREH_RIGHT As Short = 2
    Public Const FPBOOLEAN_ALIGNPICTUREH_LEFT_OF_TEXT As Short = 3
    Public Const FPBOOLEAN_ALIGNPICTUREH_RIGHT_OF_TEXT As Short = 4

    'FPBoolean: Align Picture to Top, Center or Bottom Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_ALIGNPICTUREV_TOP As Short = 0
    Public Const FPBOOLEAN_ALIGNPICTUREV_CENTER As Short = 1
    Public Const FPBOOLEAN_ALIGNPICTUREV_BOTTOM As Short = 2

    'FPBoolean: Align Text to Left, Center or Right Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_ALIGNTEXTH_LEFT As Short = 0
    ''' <summary>
    ''' Text alignment LEFT 0, CENTER 1, RIGHT 2 matches EDT_ALIGNTEXTH and the BLN text group. It
    ''' does not match the on-focus groups, which start at DEFAULT.
    ''' </summary>
    Public Const FPBOOLEAN_ALIGNTEXTH_CENTER As Short = 1
    Public Const FPBOOLEAN_ALIGNTEXTH_RIGHT As Short = 2

    'FPBoolean: Align Text to Top, Center or Bottom Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_ALIGNTEXTV_TOP As Short = 0
    Public Const FPBOOLEAN_ALIGNTEXTV_CENTER As Short = 1
    Public Const FPBOOLEAN_ALIGNTEXTV_BOTTOM As Short = 2

    'FPBoolean: Appearance Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_APPEARANCE_MANUAL As Short = 0
    ''' <summary>
    ''' FPBOOLEAN appearance matches EDT_APPEARANCE exactly, 0 MANUAL through 3 3DBORDER. The BLN
    ''' family, which otherwise mirrors FPBOOLEAN, has no appearance group.
    ''' </summary>
    Public Const FPBOOLEAN_APPEARANCE_FLAT As Short = 1
    Public Const FPBOOLEAN_APPEARANCE_3D As Short = 2
    Public Const FPBOOLEAN_APPEARANCE_3DBORDER As Short = 3

    'FPBoolean: Boolean Mode Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_BOOLEANMODE_2_STATE As Short = 0
    ''' <summary>
    ''' Boolean mode codes 0 to 2 equal BLN_BOOLEANMODE value for value.
    ''' </summary>
    Public Const FPBOOLEAN_BOOLEANMODE_3_STATE As Short = 1
    Public Const FPBOOLEAN_BOOLEANMODE_BUTTON_LIKE As Short = 2

    'FPBoolean: Boolean Picture Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_BOOLEANPICTURE_CHECK_BOX As Short = 0
    ''' <summary>
    ''' Picture codes 0 to 4 match BLN_BOOLEANPICTURE by value. BLN names 1 and 3 OPTION_BUTTON and
    ''' 3D_OPTION_BUTTON, where this group uses OPTION and 3D_OPTION.
    ''' </summary>
    Public Const FPBOOLEAN_BOOLEANPICTURE_OPTION As Short = 1
    Public Const FPBOOLEAN_BOOLEANPICTURE_3D_CHECK_BOX As Short = 2
    Public Const FPBOOLEAN_BOOLEANPICTURE_3D_OPTION As Short = 3
    Public Const FPBOOLEAN_BOOLEANPICTURE_USER_DEFINED As Short = 4

    'FPBoolean: Boolean Style Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_BOOLEANSTYLE_TEXT_W_BITMAP As Short = 0
    ''' <summary>
    ''' Style 2 is PICTURE_ONLY here and BITMAP_ONLY in the BLN group, both with the value 2.
    ''' TEXT_W_BITMAP 0 and TEXT_ONLY 1 are spelt the same in both groups.
    ''' </summary>
    Public Const FPBOOLEAN_BOOLEANSTYLE_TEXT_ONLY As Short = 1
    Public Const FPBOOLEAN_BOOLEANSTYLE_PICTURE_ONLY As Short = 2

    'FPBoolean: Border Drop Shadow Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_BORDERDROPSHADOW_NONE As Short = 0
    Public Const FPBOOLEAN_BORDERDROPSHADOW_ALWAYS As Short = 1
    Public Const FPBOOLEAN_BORDERDROPSHADOW_ONFOCUS As Short = 2

    'FPBoolean: Border StyleConstants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_BORDERSTYLE_NO_BORDER As Short = 0
    Public Const FPBOOLEAN_BORDERSTYLE_SINGLE_LINE As Short = 1
    Public Const FPBOOLEAN_BORDERSTYLE_ROUNDED As Short = 2
    Public Const FPBOOLEAN_BORDERSTYLE_DASH As Short = 3
    Public Const FPBOOLEAN_BORDERSTYLE_DOT As Short = 4
    Public Const FPBOOLEAN_BORDERSTYLE_DASH_DOT As Short = 5
    Public Const FPBOOLEAN_BORDERSTYLE_DASH_DOT_DOT As Short = 6

    'FPBoolean: Group Boolean Select Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_GROUPSELECT_NO_RULE As Short = 0
    ''' <summary>
    ''' BLN_GROUPSELECT repeats these rules with the same numbers. The numbering does not rank
    ''' strictness: ONE_AND_ONLY_ONE at 3 is stricter than ONE_OR_MORE at 4, so greater-than or
    ''' less-than tests on these values do not order the rules.
    ''' </summary>
    Public Const FPBOOLEAN_GROUPSELECT_ANY_COMBINATION As Short = 1
    Public Const FPBOOLEAN_GROUPSELECT_NO_MORE_THAN_ONE As Short = 2
    Public Const FPBOOLEAN_GROUPSELECT_ONE_AND_ONLY_ONE As Short = 3
    Public Const FPBOOLEAN_GROUPSELECT_ONE_OR_MORE As Short = 4

    'FPBoolean: Mouse Pointer Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_MOUSEPOINTER_DEFAULT As Short = 0
    Public Const FPBOOLEAN_MOUSEPOINTER_ARROW As Short = 1
    Public Const FPBOOLEAN_MOUSEPOINTER_CROSS As Short = 2
    Public Const FPBOOLEAN_MOUSEPOINTER_I_BEAM As Short = 3
    Public Const FPBOOLEAN_MOUSEPOINTER_ICON As Short = 4
    Public Const FPBOOLEAN_MOUSEPOINTER_SIZE As Short = 5
    Public Const FPBOOLEAN_MOUSEPOINTER_SIZE_NE_SW As Short = 6
    Public Const FPBOOLEAN_MOUSEPOINTER_SIZE_N_S As Short = 7
    Public Const FPBOOLEAN_MOUSEPOINTER_SIZE_NW_SE As Short = 8
    Public Const FPBOOLEAN_MOUSEPOINTER_SIZE_W_E As Short = 9
    Public Const FPBOOLEAN_MOUSEPOINTER_UP_ARROW As Short = 10
    Public Const FPBOOLEAN_MOUSEPOINTER_HOURGLASS As Short = 11
    Public Const FPBOOLEAN_MOUSEPOINTER_NO_DROP As Short = 12

    'FPBoolean: Inside 3D Style Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_THREEDINSIDESTYLE_NONE As Short = 0
    Public Const FPBOOLEAN_THREEDINSIDESTYLE_LOWERED As Short = 1
    Public Const FPBOOLEAN_THREEDINSIDESTYLE_RAISED As Short = 2

    'FPBoolean: Outside 3D Style Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_THREEDOUTSIDESTYLE_NONE As Short = 0
    Public Const FPBOOLEAN_THREEDOUTSIDESTYLE_LOWERED As Short = 1
    Public Const FPBOOLEAN_THREEDOUTSIDESTYLE_RAISED As Short = 2

    'FPBoolean: 3D Text Style Constants
    '-----------------------------------------------------------
    Public Const FPBOOLEAN_THREEDTEXT_NONE As Short = 0
    ''' <summary>
    ''' FPBOOLEAN has only the five LOWERED and RAISED text styles. The ETCHED and EMBOSSED aliases
    ''' that BLN declares for 1 to 4 have no FPBOOLEAN names.
    ''' </summary>
    Public Const FPBOOLEAN_THREEDTEXT_LOWERED As Short = 1
    Public Const FPBOOLEAN_THREEDTEXT_RAISED As Short = 2
    Public Const FPBOOLEAN_THREEDTEXT_LOWERED_W_SHADING As Short = 3
    Public Const FPBOOLEAN_THREEDTEXT_RAISED_W_SHADING As Short = 4

    'FPBoolean: Value Constants
    '-----------------------------------------------------------          
    Public Const FPBOOLEAN_VALUE_FALSE As Short = 0
    ''' <summary>
    ''' CBool(FPBOOLEAN_VALUE_GRAYED) is True because 2 is non-zero, so a plain truth test cannot
    ''' tell grayed from true. Only an equality test against 1 or 2 separates the two.
    ''' </summary>
    Public Const FPBOOLEAN_VALUE_TRUE As Short = 1
    Public Const FPBOOLEAN_VALUE_GRAYED As Short = 2

    '===========================================
    '       Bit Flag control Tag constants
    '===========================================
    Public Const BGT_NOTAG As Short = 0
    ''' <summary>
    ''' Each tag is a single bit, 2 raised to one less than the tag number, so tags combine with Or
    ''' and are tested with And. For example, BGT_TAG1 Or BGT_TAG3 gives 1 Or 4 = 5. Then (5 And
    ''' BGT_TAG3) is 4, which is non-zero, and (5 And BGT_TAG2) is 0. BGT_NOTAG has no bits, so And
    ''' can never detect it; test for it with equality.
    ''' </summary>
    Public Const BGT_TAG1 As Short = 2 ^ 0
    Public Const BGT_TAG2 As Short = 2 ^ 1
    Public Const BGT_TAG3 As Short = 2 ^ 2
    Public Const BGT_TAG4 As Short = 2 ^ 3
    ''' <summary>
    ''' The ^ operator produces a Double. Every power in this list is an exact whole number, so
    ''' converting it to the declared Short or Integer at compile time loses nothing; BGT_TAG5 is
    ''' exactly 16.
    ''' </summary>
    Public Const BGT_TAG5 As Short = 2 ^ 4
    Public Const BGT_TAG6 As Short = 2 ^ 5
    Public Const BGT_TAG7 As Short = 2 ^ 6
    Public Const BGT_TAG8 As Short = 2 ^ 7
    Public Const BGT_TAG9 As Short = 2 ^ 8
    Public Const BGT_TAG10 As Short = 2 ^ 9
    Public Const BGT_TAG11 As Short = 2 ^ 10
    Public Const BGT_TAG12 As Short = 2 ^ 11
    Public Const BGT_TAG13 As Short = 2 ^ 12
    Public Const BGT_TAG14 As Short = 2 ^ 13
    ''' <summary>
    ''' BGT_TAG15 is 2^14 = 16384, the largest power of two below Short's maximum of 32767. It is
    ''' the last tag that fits a Short.
    ''' </summary>
    Public Const BGT_TAG15 As Short = 2 ^ 14
    ''' <summary>
    ''' BGT_TAG16 is 2^15 = 32768, one past Short's maximum, so the declared type changes to Integer
    ''' from here on. Or-ing a Short tag with an Integer tag widens the result to Integer, so a mask
    ''' that holds any tag from 16 upward overflows if stored back in a Short.
    ''' </summary>
    Public Const BGT_TAG16 As Integer = 2 ^ 15
    Public Const BGT_TAG17 As Integer = 2 ^ 16
    Public Const BGT_TAG18 As Integer = 2 ^ 17
    Public Const BGT_TAG19 As Integer = 2 ^ 18
    Public Const BGT_TAG20 As Integer = 2 ^ 19
    Public Const BGT_TAG21 As Integer = 2 ^ 20
    Public Const BGT_TAG22 As Integer = 2 ^ 21
    Public Const BGT_TAG23 As Integer = 2 ^ 22
    Public Const BGT_TAG24 As Integer = 2 ^ 23
    Public Const BGT_TAG25 As Integer = 2 ^ 24
    Public Const BGT_TAG26 As Integer = 2 ^ 25
    Public Const BGT_TAG27 As Integer = 2 ^ 26
    Public Const BGT_TAG28 As Integer = 2 ^ 27
    Public Const BGT_TAG29 As Integer = 2 ^ 28
    Public Const BGT_TAG30 As Integer = 2 ^ 29
    ''' <summary>
    ''' BGT_TAG31 is 2^30 = 1073741824. All 31 tags Or-ed together give 2^31 - 1 = 2147483647, which
    ''' is exactly Integer's maximum. A further tag at 2^31 would not fit a positive Integer.
    ''' </summary>
    Public Const BGT_TAG31 As Integer = 2 ^ 30



    'FPCurrency Negative Currency Format Constants
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_INTL As Short = 0
    ''' <summary>
    ''' Values 0 to 10 line up by position with CUR_CURRENCYNEGFORMAT, apart from spelling such as
    ''' LF and RT against LFT and RGT. At 11 the names part ways: 1_SP_SY_NEG here, SYM_SPC_1_NEG
    ''' there. The pattern of CUR's 11 reappears here as SY_SP_1_NEG at 12.
    ''' </summary>
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_LF_SYM_1_RT As Short = 1
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_NEG_SYM_1 As Short = 2
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_SYM_NEG_1 As Short = 3
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_SYM_1_NEG As Short = 4
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_LF_1_SYM_RT As Short = 5
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_NEG_1_SYM As Short = 6
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_1_NEG_SYM As Short = 7
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_1_SYM_NEG As Short = 8
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_NEG_1_SP_SY As Short = 9
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_NEG_SY_SP_1 As Short = 10
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_1_SP_SY_NEG As Short = 11
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_SY_SP_1_NEG As Short = 12
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_SY_SP_NEG_1 As Short = 13
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_1_NEG_SP_SY As Short = 14
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_L_SY_SP_1_R As Short = 15
    ''' <summary>
    ''' Value 16 is the highest negative format in this group. Values 12 to 16 have no
    ''' CUR_CURRENCYNEGFORMAT counterpart, since that group ends at 11.
    ''' </summary>
    Public Const FPCURRENCY_CURRENCYNEGFORMAT_L_1_SP_SY_R As Short = 16

    'FPCurrency Currency Placement Constants
    Public Const FPCURRENCY_CURRENCYPLACEMENT_INTL As Short = 0
    ''' <summary>
    ''' Placement codes 0 to 4 match CUR_CURRENCYPLACEMENT name for name and value for value.
    ''' </summary>
    Public Const FPCURRENCY_CURRENCYPLACEMENT_SYM_1 As Short = 1
    Public Const FPCURRENCY_CURRENCYPLACEMENT_1_SYM As Short = 2
    Public Const FPCURRENCY_CURRENCYPLACEMENT_SYM_SPC_1 As Short = 3
    Public Const FPCURRENCY_CURRENCYPLACEMENT_1_SPC_SYM As Short = 4

    'FPCurrency Leading Zero Constants		
    Public Const FPCURRENCY_LEADZERO_INTL As Short = 0
    ''' <summary>
    ''' Leading-zero codes put INTL at 0, then NO_LEADING_ZERO 1 and LEADING_ZERO 2.
    ''' FPDOUBLE_LEADZERO, CUR_LEADZERO and DBL_LEADZERO use the same three numbers.
    ''' </summary>
    Public Const FPCURRENCY_LEADZERO_NO_LEADING_ZERO As Short = 1
    Public Const FPCURRENCY_LEADZERO_LEADING_ZERO As Short = 2

    'FPDateTime Caret Position Constants
    Public Const FPDATETIME_CARETPOS_DEFAULT As Short = 0
    ''' <summary>
    ''' Caret positions 0 to 7 each name one date-time field, with DEFAULT at 0. The fields run day,
    ''' month, year, then hour, minute, second. WEEKDAY comes last at 7 and not next to DAY, so the
    ''' value order does not follow any field layout.
    ''' </summary>
    Public Const FPDATETIME_CARETPOS_DAY As Short = 1
    Public Const FPDATETIME_CARETPOS_MONTH As Short = 2
    Public Const FPDATETIME_CARETPOS_YEAR As Short = 3
    Public Const FPDATETIME_CARETPOS_HOUR As Short = 4
    Public Const FPDATETIME_CARETPOS_MINUTE As Short = 5
    Public Const FPDATETIME_CARETPOS_SECOND As Short = 6
    Public Const FPDATETIME_CARETPOS_WEEKDAY As Short = 7

    'FPDateTime Date Calc Method Constants
    Public Const FPDATETIME_DATECALCMETHOD_CURRENT_DATE As Short = 0
    ''' <summary>
    ''' Methods 0 to 3 match DTM_DATECALCMETHOD by value. There, 0 and 1 are named CURRENT_DATE_TIME
    ''' and USER_DEFINED_DATE_TIM. Y2K at 4 exists only in this group.
    ''' </summary>
    Public Const FPDATETIME_DATECALCMETHOD_USER_DEFINED As Short = 1
    Public Const FPDATETIME_DATECALCMETHOD_50_50 As Short = 2
    Public Const FPDATETIME_DATECALCMETHOD_FUTURE As Short = 3
    Public Const FPDATETIME_DATECALCMETHOD_Y2K As Short = 4

    'FPDateTime Date-Time Format Constants
    Public Const FPDATETIME_DATETIMEFORMAT_INTL_SHT_DATE As Short = 0
    ''' <summary>
    ''' Values 0, 1, 4 and 5 match DTM_DATETIMEFORMAT by value, but 2 and 3 do not. Here 2 and 3 are
    ''' INTL_SHT_TIME and INTL_LONG_TIME, while DTM uses them for INTL_SHORT_DATE_W_TIM and
    ''' INTL_LONG_DATE_W_TIME, so a DTM value of 2 or 3 names something else in this group.
    ''' </summary>
    Public Const FPDATETIME_DATETIMEFORMAT_INTL_LONG_DATE As Short = 1
    Public Const FPDATETIME_DATETIMEFORMAT_INTL_SHT_TIME As Short = 2
    Public Const FPDATETIME_DATETIMEFORMAT_INTL_LONG_TIME As Short = 3
    Public Const FPDATETIME_DATETIMEFORMAT_TIME_ONLY As Short = 4
    Public Const FPDATETIME_DATETIMEFORMAT_USER_DEFINED As Short = 5

    'FPDateTime On Focus Position Constants

    Public Const FPDATETIME_ONFOCUSPOSITION_SPEC As Short = 4

    'FPDateTime Popup Type Constants
    Public Const FPDATETIME_POPUPTYPE_DEF As Short = 0
    ''' <summary>
    ''' Popup types run 0 to 3, and no DTM group declares them. The single
    ''' FPDATETIME_ONFOCUSPOSITION_SPEC constant just above is the one group in the module that does
    ''' not start at zero. Its value 4 equals EDT_ONFOCUSPOSITION_SPECIAL.
    ''' </summary>
    Public Const FPDATETIME_POPUPTYPE_CAL As Short = 1
    Public Const FPDATETIME_POPUPTYPE_CLK As Short = 2
    Public Const FPDATETIME_POPUPTYPE_BTH As Short = 3

    'FPDateTime Time Style Constants
    Public Const FPDATETIME_TIMESTYLE_INTL As Short = 0
    ''' <summary>
    ''' Time styles are INTL 0, 12_HOUR 1 and 24_HOUR 2, identical to DTM_TIMESTYLE. The digits in
    ''' the names are not the stored values: 24_HOUR is 2.
    ''' </summary>
    Public Const FPDATETIME_TIMESTYLE_12_HOUR As Short = 1
    Public Const FPDATETIME_TIMESTYLE_24_HOUR As Short = 2

    'FPDouble Leading Zero Constants
    'FPShort Leading Zero Constants
    'FPLong Leading Zero Constants		
    Public Const FPDOUBLE_LEADZERO_INTL As Short = 0
    ''' <summary>
    ''' The three values match FPCURRENCY_LEADZERO, CUR_LEADZERO and DBL_LEADZERO, so one
    ''' leading-zero choice has the same number in each of these groups.
    ''' </summary>
    Public Const FPDOUBLE_LEADZERO_NO_LEADING_ZERO As Short = 1
    Public Const FPDOUBLE_LEADZERO_LEADING_ZERO As Short = 2

    'FPDouble Negative Format Constants
    Public Const FPDOUBLE_NEGFORMAT_LFT_1_RGT As Short = 0
    ''' <summary>
    ''' FPDOUBLE has five negative formats and DBL_NEGFORMAT has three. Both have LFT_1_RGT at 0 and
    ''' NEG_1 at 1, but this group inserts NEG_SP_1 at 2, which moves 1_NEG to 3.
    ''' DBL_NEGFORMAT_1_NEG, which is 2, would therefore select NEG_SP_1 if read in this group.
    ''' </summary>
    Public Const FPDOUBLE_NEGFORMAT_NEG_1 As Short = 1
    Public Const FPDOUBLE_NEGFORMAT_NEG_SP_1 As Short = 2
    Public Const FPDOUBLE_NEGFORMAT_1_NEG As Short = 3
    Public Const FPDOUBLE_NEGFORMAT_1_SP_NEG As Short = 4

    'FPLong Negative Format Constants
    Public Const FPLONG_NEGFORMAT_LFT_1_RGT As Short = 0
    ''' <summary>
    ''' FPLONG has three negative formats, 0 to 2, with the same names and numbers as LNG_NEGFORMAT.
    ''' This differs from the FPDOUBLE and DBL pair above, which do not match.
    ''' </summary>
    Public Const FPLONG_NEGFORMAT_NEG_1 As Short = 1
    Public Const FPLONG_NEGFORMAT_1_NEG As Short = 2

    'FPMask Clip Mode Constants
    Public Const FPMASK_CLIPMODE_CLIP_DATA_AND_LITERALS As Short = 0
    ''' <summary>
    ''' Clip modes 0 and 1 match MSK_CLIPMODE. The data-format pair below uses the same split, with
    ''' the AND_LITER form at 0 in both.
    ''' </summary>
    Public Const FPMASK_CLIPMODE_CLIP_DATA_W_O_LITERALS As Short = 1

    'FPMask Data Format Constants
    Public Const FPMASK_DATAFORMAT_SAVE_DATA_AND_LITER As Short = 0
    ''' <summary>
    ''' The names end in LITER here and in LITERALS in MSK_DATAFORMAT, but the values 0 and 1 are
    ''' the same in both groups.
    ''' </summary>
    Public Const FPMASK_DATAFORMAT_SAVE_DATA_W_O_LITER As Short = 1

    'FPText Auto Case Constants
    Public Const FPTEXT_AUTOCASE_NONE As Short = 0
    ''' <summary>
    ''' Auto-case codes 0 to 4 match TXT_AUTOCASE name for name and value for value.
    ''' </summary>
    Public Const FPTEXT_AUTOCASE_UPPER As Short = 1
    Public Const FPTEXT_AUTOCASE_LOWER As Short = 2
    Public Const FPTEXT_AUTOCASE_PROPER As Short = 3
    Public Const FPTEXT_AUTOCASE_PROPER_W_UPPER As Short = 4

    'BLN Align Picture to Left, Center or Right Constants
    '----------------------------------------------------
    Public Const BLN_ALIGNPICTUREH_LEFT As Short = 0
    ''' <summary>
    ''' The BLN groups repeat the FPBOOLEAN groups with identical numbers, so code written for one
    ''' prefix can use the other's values without a lookup. Names differ in the picture and style
    ''' groups, and BLN also adds ETCHED and EMBOSSED aliases and a DISABLED value.
    ''' </summary>
    Public Const BLN_ALIGNPICTUREH_CENTER As Short = 1
    Public Const BLN_ALIGNPICTUREH_RIGHT As Short = 2
    Public Const BLN_ALIGNPICTUREH_LEFT_OF_TEXT As Short = 3
    Public Const BLN_ALIGNPICTUREH_RIGHT_OF_TEXT As Short = 4

    'BLN Align Picture to Top, Center or Bottom Constants
    '----------------------------------------------------
    Public Const BLN_ALIGNPICTUREV_TOP As Short = 0
    Public Const BLN_ALIGNPICTUREV_CENTER As Short = 1
    Public Const BLN_ALIGNPICTUREV_BOTTOM As Short = 2

    'BLN Align Text to Left, Center or Right Constants
    '-----------------------------------------------------------
    Public Const BLN_ALIGNTEXTH_LEFT As Short = 0
    Public Const BLN_ALIGNTEXTH_CENTER As Short = 1
    Public Const BLN_ALIGNTEXTH_RIGHT As Short = 2

    'BLN Align Text to Top, Center or Bottom Constants
    '-----------------------------------------------------------
    Public Const BLN_ALIGNTEXTV_TOP As Short = 0
    Public Const BLN_ALIGNTEXTV_CENTER As Short = 1
    Public Const BLN_ALIGNTEXTV_BOTTOM As Short = 2

    'BLN Boolean Mode Constants
    '-----------------------------------------------------------
    Public Const BLN_BOOLEANMODE_2_STATE As Short = 0
    ''' <summary>
    ''' BLN_BOOLEANMODE and FPBOOLEAN_BOOLEANMODE are equal for all three values.
    ''' </summary>
    Public Const BLN_BOOLEANMODE_3_STATE As Short = 1
    Public Const BLN_BOOLEANMODE_BUTTON_LIKE As Short = 2

    'BLN Boolean Picture Constants
    '-----------------------------------------------------------
    Public Const BLN_BOOLEANPICTURE_CHECK_BOX As Short = 0
    Public Const BLN_BOOLEANPICTURE_OPTION_BUTTON As Short = 1
    Public Const BLN_BOOLEANPICTURE_3D_CHECK_BOX As Short = 2
    Public Const BLN_BOOLEANPICTURE_3D_OPTION_BUTTON As Short = 3
    Public Const BLN_BOOLEANPICTURE_USER_DEFINED As Short = 4

    'BLN Boolean Style Constants
    '-----------------------------------------------------------
    Public Const BLN_BOOLEANSTYLE_TEXT_W_BITMAP As Short = 0
    Public Const BLN_BOOLEANSTYLE_TEXT_ONLY As Short = 1
    Public Const BLN_BOOLEANSTYLE_BITMAP_ONLY As Short = 2

    'BLN Border Style Constants
    '-----------------------------------------------------------
    Public Const BLN_BORDERSTYLE_NO_BORDER As Short = 0
    Public Const BLN_BORDERSTYLE_SINGLE_LINE As Short = 1
    Public Const BLN_BORDERSTYLE_ROUNDED As Short = 2
    Public Const BLN_BORDERSTYLE_DASH As Short = 3
    Public Const BLN_BORDERSTYLE_DOT As Short = 4
    Public Const BLN_BORDERSTYLE_DASH_DOT As Short = 5
    Public Const BLN_BORDERSTYLE_DASH_DOT_DOT As Short = 6

    'BLN Group Boolean Select Constants
    '-----------------------------------------------------------
    Public Const BLN_GROUPSELECT_NO_RULE As Short = 0
    ''' <summary>
    ''' These group-selection numbers are the same as FPBOOLEAN_GROUPSELECT. As there,
    ''' ONE_AND_ONLY_ONE 3 and ONE_OR_MORE 4 are not ordered by strictness.
    ''' </summary>
    Public Const BLN_GROUPSELECT_ANY_COMBINATION As Short = 1
    Public Const BLN_GROUPSELECT_NO_MORE_THAN_ONE As Short = 2
    Public Const BLN_GROUPSELECT_ONE_AND_ONLY_ONE As Short = 3
    Public Const BLN_GROUPSELECT_ONE_OR_MORE As Short = 4

    'BLN Mouse Pointer Constants
    '-----------------------------------------------------------
    Public Const BLN_MOUSEPOINTER_DEFAULT As Short = 0
    Public Const BLN_MOUSEPOINTER_ARROW As Short = 1
    Public Const BLN_MOUSEPOINTER_CROSS As Short = 2
    Public Const BLN_MOUSEPOINTER_I_BEAM As Short = 3
    Public Const BLN_MOUSEPOINTER_ICON As Short = 4
    Public Const BLN_MOUSEPOINTER_SIZE As Short = 5
    Public Const BLN_MOUSEPOINTER_SIZE_NE_SW As Short = 6
    Public Const BLN_MOUSEPOINTER_SIZE_N_S As Short = 7
    Public Const BLN_MOUSEPOINTER_SIZE_NW_SE As Short = 8
    Public Const BLN_MOUSEPOINTER_SIZE_W_E As Short = 9
    Public Const BLN_MOUSEPOINTER_UP_ARROW As Short = 10
    Public Const BLN_MOUSEPOINTER_HOURGLASS As Short = 11
    Public Const BLN_MOUSEPOINTER_NO_DROP As Short = 12

    'BLN Inside 3D Style Constants
    '-----------------------------------------------------------
    Public Const BLN_THREEDINSIDESTYLE_NONE As Short = 0
    Public Const BLN_THREEDINSIDESTYLE_LOWERED As Short = 1
    Public Const BLN_THREEDINSIDESTYLE_RAISED As Short = 2

    'BLN Outside 3D Style Constants
    '-----------------------------------------------------------
    Public Const BLN_THREEDOUTSIDESTYLE_NONE As Short = 0
    Public Const BLN_THREEDOUTSIDESTYLE_LOWERED As Short = 1
    Public Const BLN_THREEDOUTSIDESTYLE_RAISED As Short = 2

    'BLN 3D Text Style Constants
    '-----------------------------------------------------------
    Public Const BLN_THREEDTEXT_NONE As Short = 0
    Public Const BLN_THREEDTEXT_LOWERED As Short = 1
    Public Const BLN_THREEDTEXT_RAISED As Short = 2
    Public Const BLN_THREEDTEXT_LOWERED_W_SHADING As Short = 3
    Public Const BLN_THREEDTEXT_RAISED_W_SHADING As Short = 4
    ''' <summary>
    ''' ETCHED, EMBOSSED and their W_SHADING forms are aliases that reuse 1 to 4: ETCHED equals
    ''' LOWERED and EMBOSSED equals RAISED. A Select Case with separate Case arms for LOWERED and
    ''' ETCHED only ever runs the first, because Select Case takes the first matching Case.
    ''' </summary>
    Public Const BLN_THREEDTEXT_ETCHED As Short = 1
    Public Const BLN_THREEDTEXT_EMBOSSED As Short = 2
    Public Const BLN_THREEDTEXT_ETCHED_W_SHADING As Short = 3
    Public Const BLN_THREEDTEXT_EMBOSSED_W_SHADING As Short = 4

    'BLN Value Constants
    '-----------------------------------------------------------          
    Public Const BLN_VALUE_FALSE As Short = 0
    Public Const BLN_VALUE_TRUE As Short = 1
    Public Const BLN_VALUE_GRAYED As Short = 2
    ''' <summary>
    ''' DISABLED has the same value, 2, as GRAYED on the line above, so a stored 2 cannot be read as
    ''' one rather than the other. FALSE 0 and TRUE 1 match FPBOOLEAN_VALUE.
    ''' </summary>
    Public Const BLN_VALUE_DISABLED As Short = 2

    'CURRENCY Action When Pasting Overwrites Control Constants
    Public Const CUR_ACTION_COPY As Short = 0
    ''' <summary>
    ''' The CUR action codes stop at SET_NULL 5. EDT_ACTION values 6 to 10 have no CUR equivalent.
    ''' </summary>
    Public Const CUR_ACTION_CUT As Short = 1
    Public Const CUR_ACTION_PASTE As Short = 2
    Public Const CUR_ACTION_CLEAR As Short = 3
    Public Const CUR_ACTION_UNDO As Short = 4
    Public Const CUR_ACTION_SET_NULL As Short = 5

    'CURRENCY Horizontal Text Alignment Constants
    Public Const CUR_ALIGNTEXTH_LEFT As Short = 0
    Public Const CUR_ALIGNTEXTH_CENTER As Short = 1
    Public Const CUR_ALIGNTEXTH_RIGHT As Short = 2

    'CURRENCY Vertical Text Alignment Constants
    Public Const CUR_ALIGNTEXTV_TOP As Short = 0
    Public Const CUR_ALIGNTEXTV_CENTER As Short = 1
    Public Const CUR_ALIGNTEXTV_BOTTOM As Short = 2

    'CURRENCY Border Style Constants
    Public Const CUR_BORDERSTYLE_NO_BORDER As Short = 0
    Public Const CUR_BORDERSTYLE_SINGLE_LINE As Short = 1
    Public Const CUR_BORDERSTYLE_ROUNDED As Short = 2
    Public Const CUR_BORDERSTYLE_DASH As Short = 3
    Public Const CUR_BORDERSTYLE_DOT As Short = 4
    Public Const CUR_BORDERSTYLE_DASH_DOT As Short = 5
    Public Const CUR_BORDERSTYLE_DASH_DOT_DOT As Short = 6

    'CURRENCY Button Style Constants
    Public Const CUR_BUTTONSTYLE_NONE As Short = 0
    Public Const CUR_BUTTONSTYLE_SPIN As Short = 1
    Public Const CUR_BUTTONSTYLE_POP_UP As Short = 2
    Public Const CUR_BUTTONSTYLE_DROP_DOWN As Short = 3
    Public Const CUR_BUTTONSTYLE_SLIDE As Short = 4

    'CURRENCY Caret Insert Style Constants
    Public Const CUR_CARETINSERT_SINGLE As Short = 0
    Public Const CUR_CARETINSERT_DOUBLE As Short = 1
    Public Const CUR_CARETINSERT_BLOCK As Short = 2
    Public Const CUR_CARETINSERT_UNDERLINE As Short = 3
    Public Const CUR_CARETINSERT_TRIANGLE As Short = 4

    'CURRENCY Caret Overwrite Style Constants
    Public Const CUR_CARETOVERWRITE_SINGLE As Short = 0
    Public Const CUR_CARETOVERWRITE_DOUBLE As Short = 1
    Public Const CUR_CARETOVERWRITE_BLOCK As Short = 2
    Public Const CUR_CARETOVERWRITE_UNDERLINE As Short = 3
    Public Const CUR_CARETOVERWRITE_TRIANGLE As Short = 4

    'CURRENCY Control Type Constants
    Public Const CUR_CONTROLTYPE_NORMAL As Short = 0
    Public Const CUR_CONTROLTYPE_READ_ONLY As Short = 1
    Public Const CUR_CONTROLTYPE_STATIC As Short = 2

    'CURRENCY Negative Currency Format Constants
    Public Const CUR_CURRENCYNEGFORMAT_INTL As Short = 0
    ''' <summary>
    ''' Twelve negative formats, 0 to 11. LFT and RGT here stand at the same values, 1 and 5, as LF
    ''' and RT in FPCURRENCY_CURRENCYNEGFORMAT.
    ''' </summary>
    Public Const CUR_CURRENCYNEGFORMAT_LFT_SYM_1_RGT As Short = 1
    Public Const CUR_CURRENCYNEGFORMAT_NEG_SYM_1 As Short = 2
    Public Const CUR_CURRENCYNEGFORMAT_SYM_NEG_1 As Short = 3
    Public Const CUR_CURRENCYNEGFORMAT_SYM_1_NEG As Short = 4
    Public Const CUR_CURRENCYNEGFORMAT_LFT_1_SYM_RGT As Short = 5
    Public Const CUR_CURRENCYNEGFORMAT_NEG_1_SYM As Short = 6
    Public Const CUR_CURRENCYNEGFORMAT_1_NEG_SYM As Short = 7
    Public Const CUR_CURRENCYNEGFORMAT_1_SYM_NEG As Short = 8
    Public Const CUR_CURRENCYNEGFORMAT_NEG_1_SPC_SYM As Short = 9
    Public Const CUR_CURRENCYNEGFORMAT_NEG_SYM_SPC_1 As Short = 10
    ''' <summary>
    ''' SYM_SPC_1_NEG is the last CUR format at 11. The FPCURRENCY group gives 11 to 1_SP_SY_NEG and
    ''' places its SY_SP_1_NEG at 12, so the two groups part at this value.
    ''' </summary>
    Public Const CUR_CURRENCYNEGFORMAT_SYM_SPC_1_NEG As Short = 11

    'CURRENCY Currency Placement Constants
    Public Const CUR_CURRENCYPLACEMENT_INTL As Short = 0
    Public Const CUR_CURRENCYPLACEMENT_SYM_1 As Short = 1
    Public Const CUR_CURRENCYPLACEMENT_1_SYM As Short = 2
    Public Const CUR_CURRENCYPLACEMENT_SYM_SPC_1 As Short = 3
    Public Const CUR_CURRENCYPLACEMENT_1_SPC_SYM As Short = 4

    'CURRENCY Invalid Data Display Constants
    Public Const CUR_INVALIDOPTION_SHOW_DATA As Short = 0
    Public Const CUR_INVALIDOPTION_HIDE_DATA As Short = 1
    Public Const CUR_INVALIDOPTION_CLEAR_DATA As Short = 2

    'CURRENCY Leading Zero Constants		
    Public Const CUR_LEADZERO_INTL As Short = 0
    Public Const CUR_LEADZERO_NO_LEADING_ZERO As Short = 1
    Public Const CUR_LEADZERO_LEADING_ZERO As Short = 2

    'CURRENCY Mouse Pointer Constants
    Public Const CUR_MOUSEPOINTER_DEFAULT As Short = 0
    Public Const CUR_MOUSEPOINTER_ARROW As Short = 1
    Public Const CUR_MOUSEPOINTER_CROSS As Short = 2
    Public Const CUR_MOUSEPOINTER_I_BEAM As Short = 3
    Public Const CUR_MOUSEPOINTER_ICON As Short = 4
    Public Const CUR_MOUSEPOINTER_SIZE As Short = 5
    Public Const CUR_MOUSEPOINTER_SIZE_NE_SW As Short = 6
    Public Const CUR_MOUSEPOINTER_SIZE_N_S As Short = 7
    Public Const CUR_MOUSEPOINTER_SIZE_NW_SE As Short = 8
    Public Const CUR_MOUSEPOINTER_SIZE_W_E As Short = 9
    Public Const CUR_MOUSEPOINTER_UP_ARROW As Short = 10
    Public Const CUR_MOUSEPOINTER_HOURGLASS As Short = 11
    Public Const CUR_MOUSEPOINTER_NO_DROP As Short = 12

    'CURRENCY No Special Keys
    Public Const CUR_NOSPECIALKEYS_ALL_KEYS_ENABLED As Short = 0
    ''' <summary>
    ''' As in the DTM, DBL, LNG, MSK and TXT groups, value 1 is named AWARE_KEYS_DISABLED. EDT names
    ''' the same number INPUT_KEYS_DISABLED.
    ''' </summary>
    Public Const CUR_NOSPECIALKEYS_AWARE_KEYS_DISABLED As Short = 1
    Public Const CUR_NOSPECIALKEYS_EDIT_KEYS_DISABLED As Short = 2
    Public Const CUR_NOSPECIALKEYS_ALL_KEYS_DISABLED As Short = 3

    'CURRENCY On Focus Horizontal Alignment Constants
    Public Const CUR_ONFOCUSALIGNH_DEFAULT As Short = 0
    Public Const CUR_ONFOCUSALIGNH_LEFT As Short = 1
    Public Const CUR_ONFOCUSALIGNH_CENTER As Short = 2
    Public Const CUR_ONFOCUSALIGNH_RIGHT As Short = 3

    'CURRENCY On Focus Vertical Alignment Constants
    Public Const CUR_ONFOCUSALIGNV_DEFAULT As Short = 0
    Public Const CUR_ONFOCUSALIGNV_TOP As Short = 1
    Public Const CUR_ONFOCUSALIGNV_CENTER As Short = 2
    Public Const CUR_ONFOCUSALIGNV_BOTTOM As Short = 3

    'CURRENCY On Focus Position Constants
    Public Const CUR_ONFOCUSPOSITION_END As Short = 0
    ''' <summary>
    ''' CUR on-focus positions stop at POINTER 3. There is no value 4 here, unlike
    ''' EDT_ONFOCUSPOSITION_SPECIAL.
    ''' </summary>
    Public Const CUR_ONFOCUSPOSITION_BEGINNING As Short = 1
    Public Const CUR_ONFOCUSPOSITION_PREVIOUS As Short = 2
    Public Const CUR_ONFOCUSPOSITION_POINTER As Short = 3

    'CURRENCY Inside 3D Style Constants
    Public Const CUR_THREEDINSIDESTYLE_NONE As Short = 0
    Public Const CUR_THREEDINSIDESTYLE_LOWERED As Short = 1
    Public Const CUR_THREEDINSIDESTYLE_RAISED As Short = 2

    'CURRENCY Outside 3D Style Constants
    Public Const CUR_THREEDOUTSIDESTYLE_NONE As Short = 0
    Public Const CUR_THREEDOUTSIDESTYLE_LOWERED As Short = 1
    Public Const CUR_THREEDOUTSIDESTYLE_RAISED As Short = 2

    'CURRENCY 3D Text Style Constants
    Public Const CUR_THREEDTEXT_NONE As Short = 0
    Public Const CUR_THREEDTEXT_LOWERED As Short = 1
    Public Const CUR_THREEDTEXT_RAISED As Short = 2
    Public Const CUR_THREEDTEXT_LOWERED_W_SHADING As Short = 3
    Public Const CUR_THREEDTEXT_RAISED_W_SHADING As Short = 4
    ''' <summary>
    ''' This group has the same alias layout as BLN_THREEDTEXT: ETCHED to EMBOSSED_W_SHADING reuse 1
    ''' to 4, so a stored value cannot tell which of its two names was used to set it.
    ''' </summary>
    Public Const CUR_THREEDTEXT_ETCHED As Short = 1
    Public Const CUR_THREEDTEXT_EMBOSSED As Short = 2
    Public Const CUR_THREEDTEXT_ETCHED_W_SHADING As Short = 3
    Public Const CUR_THREEDTEXT_EMBOSSED_W_SHADING As Short = 4

    'CURRENCY User Entry Style Constants
    Public Const CUR_USERENTRY_FORMATTED As Short = 0
    Public Const CUR_USERENTRY_FREE_FORMAT As Short = 1


    'DateTime Action When Pasting Overwrites Control Constants
    Public Const DTM_ACTION_COPY As Short = 0
    Public Const DTM_ACTION_CUT As Short = 1
    Public Const DTM_ACTION_PASTE As Short = 2
    Public Const DTM_ACTION_CLEAR As Short = 3
    Public Const DTM_ACTION_UNDO As Short = 4
    Public Const DTM_ACTION_SET_NULL As Short = 5

    'DateTime Horizontal Text Alignment	 Constants
    Public Const DTM_ALIGNTEXTH_LEFT As Short = 0
    Public Const DTM_ALIGNTEXTH_CENTER As Short = 1
    Public Const DTM_ALIGNTEXTH_RIGHT As Short = 2

    'DateTime Vertical Text Alignment	 Constants
    Public Const DTM_ALIGNTEXTV_TOP As Short = 0
    Public Const DTM_ALIGNTEXTV_CENTER As Short = 1
    Public Const DTM_ALIGNTEXTV_BOTTOM As Short = 2

    'DateTime Border Style Constants
    Public Const DTM_BORDERSTYLE_NO_BORDER As Short = 0
    Public Const DTM_BORDERSTYLE_SINGLE_LINE As Short = 1
    Public Const DTM_BORDERSTYLE_ROUNDED As Short = 2
    Public Const DTM_BORDERSTYLE_DASH As Short = 3
    Public Const DTM_BORDERSTYLE_DOT As Short = 4
    Public Const DTM_BORDERSTYLE_DASH_DOT As Short = 5
    Public Const DTM_BORDERSTYLE_DASH_DOT_DOT As Short = 6

    'DateTime Button Style Constants
    Public Const DTM_BUTTONSTYLE_NONE As Short = 0
    Public Const DTM_BUTTONSTYLE_SPIN As Short = 1
    Public Const DTM_BUTTONSTYLE_POP_UP As Short = 2
    Public Const DTM_BUTTONSTYLE_DROP_DOWN As Short = 3
    Public Const DTM_BUTTONSTYLE_SLIDE As Short = 4

    'DateTime Caret Insert Style Constants
    Public Const DTM_CARETINSERT_SINGLE As Short = 0
    Public Const DTM_CARETINSERT_DOUBLE As Short = 1
    Public Const DTM_CARETINSERT_BLOCK As Short = 2
    Public Const DTM_CARETINSERT_UNDERLINE As Short = 3
    Public Const DTM_CARETINSERT_TRIANGLE As Short = 4

    'DateTime Caret Overwrite Style Constants
    Public Const DTM_CARETOVERWRITE_SINGLE As Short = 0
    Public Const DTM_CARETOVERWRITE_DOUBLE As Short = 1
    Public Const DTM_CARETOVERWRITE_BLOCK As Short = 2
    Public Const DTM_CARETOVERWRITE_UNDERLINE As Short = 3
    Public Const DTM_CARETOVERWRITE_TRIANGLE As Short = 4

    'DateTime Control Type Constants
    Public Const DTM_CONTROLTYPE_NORMAL As Short = 0
    Public Const DTM_CONTROLTYPE_READ_ONLY As Short = 1
    Public Const DTM_CONTROLTYPE_STATIC As Short = 2

    'DateTime Date Calc Method Constants
    Public Const DTM_DATECALCMETHOD_CURRENT_DATE_TIME As Short = 0
    ''' <summary>
    ''' DTM offers date calculation methods 0 to 3 only, with the same values as
    ''' FPDATETIME_DATECALCMETHOD. FPDATETIME's Y2K value 4 has no DTM name.
    ''' </summary>
    Public Const DTM_DATECALCMETHOD_USER_DEFINED_DATE_TIM As Short = 1
    Public Const DTM_DATECALCMETHOD_50_50 As Short = 2
    Public Const DTM_DATECALCMETHOD_FUTURE As Short = 3

    'DateTime Date-Time Format Constants
    Public Const DTM_DATETIMEFORMAT_INTL_SHORT_DATE As Short = 0
    Public Const DTM_DATETIMEFORMAT_INTL_LONG_DATE As Short = 1
    ''' <summary>
    ''' In this group, 2 and 3 are the date-with-time formats, while in FPDATETIME_DATETIMEFORMAT
    ''' the same numbers are time formats. TIME_ONLY 4 and USER_DEFINED 5 agree across both groups.
    ''' </summary>
    Public Const DTM_DATETIMEFORMAT_INTL_SHORT_DATE_W_TIM As Short = 2
    Public Const DTM_DATETIMEFORMAT_INTL_LONG_DATE_W_TIME As Short = 3
    Public Const DTM_DATETIMEFORMAT_TIME_ONLY As Short = 4
    Public Const DTM_DATETIMEFORMAT_USER_DEFINED As Short = 5

    'DateTime Invalid Data Display Constants
    Public Const DTM_INVALIDOPTION_SHOW_DATA As Short = 0
    Public Const DTM_INVALIDOPTION_HIDE_DATA As Short = 1
    Public Const DTM_INVALIDOPTION_CLEAR_DATA As Short = 2

    'DateTime Mouse Pointer Constants
    Public Const DTM_MOUSEPOINTER_DEFAULT As Short = 0
    Public Const DTM_MOUSEPOINTER_ARROW As Short = 1
    Public Const DTM_MOUSEPOINTER_CROSS As Short = 2
    Public Const DTM_MOUSEPOINTER_I_BEAM As Short = 3
    Public Const DTM_MOUSEPOINTER_ICON As Short = 4
    Public Const DTM_MOUSEPOINTER_SIZE As Short = 5
    Public Const DTM_MOUSEPOINTER_SIZE_NE_SW As Short = 6
    Public Const DTM_MOUSEPOINTER_SIZE_N_S As Short = 7
    Public Const DTM_MOUSEPOINTER_SIZE_NW_SE As Short = 8
    Public Const DTM_MOUSEPOINTER_SIZE_W_E As Short = 9
    Public Const DTM_MOUSEPOINTER_UP_ARROW As Short = 10
    Public Const DTM_MOUSEPOINTER_HOURGLASS As Short = 11
    Public Const DTM_MOUSEPOINTER_NO_DROP As Short = 12

    'DateTime No Special Keys
    Public Const DTM_NOSPECIALKEYS_ALL_KEYS_ENABLED As Short = 0
    Public Const DTM_NOSPECIALKEYS_AWARE_KEYS_DISABLED As Short = 1
    Public Const DTM_NOSPECIALKEYS_EDIT_KEYS_DISABLED As Short = 2
    Public Const DTM_NOSPECIALKEYS_ALL_KEYS_DISABLED As Short = 3

    'DateTime On Focus Horizontal Alignment Constants
    Public Const DTM_ONFOCUSALIGNH_DEFAULT As Short = 0
    Public Const DTM_ONFOCUSALIGNH_LEFT As Short = 1
    Public Const DTM_ONFOCUSALIGNH_CENTER As Short = 2
    Public Const DTM_ONFOCUSALIGNH_RIGHT As Short = 3

    'DateTime On Focus Vertical Alignment Constants
    Public Const DTM_ONFOCUSALIGNV_DEFAULT As Short = 0
    Public Const DTM_ONFOCUSALIGNV_TOP As Short = 1
    Public Const DTM_ONFOCUSALIGNV_CENTER As Short = 2
    Public Const DTM_ONFOCUSALIGNV_BOTTOM As Short = 3

    'DateTime On Focus Position Constants
    Public Const DTM_ONFOCUSPOSITION_END As Short = 0
    Public Const DTM_ONFOCUSPOSITION_BEGINNING As Short = 1
    Public Const DTM_ONFOCUSPOSITION_PREVIOUS As Short = 2
    Public Const DTM_ONFOCUSPOSITION_POINTER As Short = 3

    'DateTime Inside 3D Style Constants
    Public Const DTM_THREEDINSIDESTYLE_NONE As Short = 0
    Public Const DTM_THREEDINSIDESTYLE_LOWERED As Short = 1
    Public Const DTM_THREEDINSIDESTYLE_RAISED As Short = 2

    'DateTime Outside 3D Style Constants
    Public Const DTM_THREEDOUTSIDESTYLE_NONE As Short = 0
    Public Const DTM_THREEDOUTSIDESTYLE_LOWERED As Short = 1
    Public Const DTM_THREEDOUTSIDESTYLE_RAISED As Short = 2

    'DateTime 3D Text Style Constants
    Public Const DTM_THREEDTEXT_NONE As Short = 0
    Public Const DTM_THREEDTEXT_LOWERED As Short = 1
    Public Const DTM_THREEDTEXT_RAISED As Short = 2
    ''' <summary>
    ''' LOWERED_W_SHADI and RAISED_W_SHADIN are the identifiers to use in this group. The other
    ''' families spell them LOWERED_W_SHADING and RAISED_W_SHADING, with the same values 3 and 4.
    ''' </summary>
    Public Const DTM_THREEDTEXT_LOWERED_W_SHADI As Short = 3
    Public Const DTM_THREEDTEXT_RAISED_W_SHADIN As Short = 4
    ''' <summary>
    ''' These aliases reuse 1 to 4, as in the BLN and CUR groups. Only the ETCHED and EMBOSSED names
    ''' are spelt in full in this group.
    ''' </summary>
    Public Const DTM_THREEDTEXT_ETCHED As Short = 1
    Public Const DTM_THREEDTEXT_EMBOSSED As Short = 2
    Public Const DTM_THREEDTEXT_ETCHED_W_SHADING As Short = 3
    Public Const DTM_THREEDTEXT_EMBOSSED_W_SHADING As Short = 4

    'DateTime Time Style Constants
    Public Const DTM_TIMESTYLE_INTL As Short = 0
    Public Const DTM_TIMESTYLE_12_HOUR As Short = 1
    Public Const DTM_TIMESTYLE_24_HOUR As Short = 2

    'DateTime User Entry Style Constants
    Public Const DTM_USERENTRY_FORMATTED As Short = 0
    Public Const DTM_USERENTRY_FREE_FORMAT As Short = 1

    'DOUBLE Action When Pasting Overwrites Control Constants
    Public Const DBL_ACTION_COPY As Short = 0
    Public Const DBL_ACTION_CUT As Short = 1
    Public Const DBL_ACTION_PASTE As Short = 2
    Public Const DBL_ACTION_CLEAR As Short = 3
    Public Const DBL_ACTION_UNDO As Short = 4
    Public Const DBL_ACTION_SET_NULL As Short = 5

    'DOUBLE Horizontal Text Alignment Constants
    Public Const DBL_ALIGNTEXTH_LEFT As Short = 0
    Public Const DBL_ALIGNTEXTH_CENTER As Short = 1
    Public Const DBL_ALIGNTEXTH_RIGHT As Short = 2

    'DOUBLE Vertical Text Alignment Constants
    Public Const DBL_ALIGNTEXTV_TOP As Short = 0
    Public Const DBL_ALIGNTEXTV_CENTER As Short = 1
    Public Const DBL_ALIGNTEXTV_BOTTOM As Short = 2

    'DOUBLE Border Style Constants
    Public Const DBL_BORDERSTYLE_NO_BORDER As Short = 0
    Public Const DBL_BORDERSTYLE_SINGLE_LINE As Short = 1
    Public Const DBL_BORDERSTYLE_ROUNDED As Short = 2
    Public Const DBL_BORDERSTYLE_DASH As Short = 3
    Public Const DBL_BORDERSTYLE_DOT As Short = 4
    Public Const DBL_BORDERSTYLE_DASH_DOT As Short = 5
    Public Const DBL_BORDERSTYLE_DASH_DOT_DOT As Short = 6

    'DOUBLE Button Style Constants
    Public Const DBL_BUTTONSTYLE_NONE As Short = 0
    Public Const DBL_BUTTONSTYLE_SPIN As Short = 1
    Public Const DBL_BUTTONSTYLE_POP_UP As Short = 2
    Public Const DBL_BUTTONSTYLE_DROP_DOWN As Short = 3
    Public Const DBL_BUTTONSTYLE_SLIDE As Short = 4

    'DOUBLE Caret Insert Style Constants
    Public Const DBL_CARETINSERT_SINGLE As Short = 0
    Public Const DBL_CARETINSERT_DOUBLE As Short = 1
    Public Const DBL_CARETINSERT_BLOCK As Short = 2
    Public Const DBL_CARETINSERT_UNDERLINE As Short = 3
    Public Const DBL_CARETINSERT_TRIANGLE As Short = 4

    'DOUBLE Caret Overwrite Style Constants
    Public Const DBL_CARETOVERWRITE_SINGLE As Short = 0
    Public Const DBL_CARETOVERWRITE_DOUBLE As Short = 1
    Public Const DBL_CARETOVERWRITE_BLOCK As Short = 2
    Public Const DBL_CARETOVERWRITE_UNDERLINE As Short = 3
    Public Const DBL_CARETOVERWRITE_TRIANGLE As Short = 4

    'DOUBLE Control Type Constants
    Public Const DBL_CONTROLTYPE_NORMAL As Short = 0
    Public Const DBL_CONTROLTYPE_READ_ONLY As Short = 1
    Public Const DBL_CONTROLTYPE_STATIC As Short = 2

    'DOUBLE Invalid Data Display Constants
    Public Const DBL_INVALIDOPTION_SHOW_DATA As Short = 0
    Public Const DBL_INVALIDOPTION_HIDE_DATA As Short = 1
    Public Const DBL_INVALIDOPTION_CLEAR_DATA As Short = 2

    'DOUBLE Leading Zero Constants		
    Public Const DBL_LEADZERO_INTL As Short = 0
    Public Const DBL_LEADZERO_NO_LEADING_ZERO As Short = 1
    Public Const DBL_LEADZERO_LEADING_ZERO As Short = 2

    'DOUBLE Mouse Pointer Constants
    Public Const DBL_MOUSEPOINTER_DEFAULT As Short = 0
    Public Const DBL_MOUSEPOINTER_ARROW As Short = 1
    Public Const DBL_MOUSEPOINTER_CROSS As Short = 2
    Public Const DBL_MOUSEPOINTER_I_BEAM As Short = 3
    Public Const DBL_MOUSEPOINTER_ICON As Short = 4
    Public Const DBL_MOUSEPOINTER_SIZE As Short = 5
    Public Const DBL_MOUSEPOINTER_SIZE_NE_SW As Short = 6
    Public Const DBL_MOUSEPOINTER_SIZE_N_S As Short = 7
    Public Const DBL_MOUSEPOINTER_SIZE_NW_SE As Short = 8
    Public Const DBL_MOUSEPOINTER_SIZE_W_E As Short = 9
    Public Const DBL_MOUSEPOINTER_UP_ARROW As Short = 10
    Public Const DBL_MOUSEPOINTER_HOURGLASS As Short = 11
    Public Const DBL_MOUSEPOINTER_NO_DROP As Short = 12

    'DOUBLE Negative Format Constants
    Public Const DBL_NEGFORMAT_LFT_1_RGT As Short = 0
    ''' <summary>
    ''' DBL has three negative formats, and 1_NEG is 2 here while FPDOUBLE_NEGFORMAT_1_NEG is 3. The
    ''' two groups agree only on 0 and 1.
    ''' </summary>
    Public Const DBL_NEGFORMAT_NEG_1 As Short = 1
    Public Const DBL_NEGFORMAT_1_NEG As Short = 2

    'DOUBLE No Special Keys
    Public Const DBL_NOSPECIALKEYS_ALL_KEYS_ENABLED As Short = 0
    Public Const DBL_NOSPECIALKEYS_AWARE_KEYS_DISABLED As Short = 1
    Public Const DBL_NOSPECIALKEYS_EDIT_KEYS_DISABLED As Short = 2
    Public Const DBL_NOSPECIALKEYS_ALL_KEYS_DISABLED As Short = 3

    'DOUBLE On Focus Horizontal Alignment Constants
    Public Const DBL_ONFOCUSALIGNH_DEFAULT As Short = 0
    Public Const DBL_ONFOCUSALIGNH_LEFT As Short = 1
    Public Const DBL_ONFOCUSALIGNH_CENTER As Short = 2
    Public Const DBL_ONFOCUSALIGNH_RIGHT As Short = 3

    'DOUBLE On Focus Vertical Alignment Constants
    Public Const DBL_ONFOCUSALIGNV_DEFAULT As Short = 0
    Public Const DBL_ONFOCUSALIGNV_TOP As Short = 1
    Public Const DBL_ONFOCUSALIGNV_CENTER As Short = 2
    Public Const DBL_ONFOCUSALIGNV_BOTTOM As Short = 3

    'DOUBLE On Focus Position Constants
    Public Const DBL_ONFOCUSPOSITION_END As Short = 0
    Public Const DBL_ONFOCUSPOSITION_BEGINNING As Short = 1
    Public Const DBL_ONFOCUSPOSITION_PREVIOUS As Short = 2
    Public Const DBL_ONFOCUSPOSITION_POINTER As Short = 3

    'DOUBLE Inside 3D Style Constants
    Public Const DBL_THREEDINSIDESTYLE_NONE As Short = 0
    Public Const DBL_THREEDINSIDESTYLE_LOWERED As Short = 1
    Public Const DBL_THREEDINSIDESTYLE_RAISED As Short = 2

    'DOUBLE Outside 3D Style Constants
    Public Const DBL_THREEDOUTSIDESTYLE_NONE As Short = 0
    Public Const DBL_THREEDOUTSIDESTYLE_LOWERED As Short = 1
    Public Const DBL_THREEDOUTSIDESTYLE_RAISED As Short = 2

    'DOUBLE 3D Text Style Constants
    Public Const DBL_THREEDTEXT_NONE As Short = 0
    Public Const DBL_THREEDTEXT_LOWERED As Short = 1
    Public Const DBL_THREEDTEXT_RAISED As Short = 2
    Public Const DBL_THREEDTEXT_LOWERED_W_SHADING As Short = 3
    Public Const DBL_THREEDTEXT_RAISED_W_SHADING As Short = 4
    Public Const DBL_THREEDTEXT_ETCHED As Short = 1
    Public Const DBL_THREEDTEXT_EMBOSSED As Short = 2
    Public Const DBL_THREEDTEXT_ETCHED_W_SHADING As Short = 3
    Public Const DBL_THREEDTEXT_EMBOSSED_W_SHADING As Short = 4

    'DOUBLE User Entry Style Constants
    Public Const DBL_USERENTRY_FORMATTED As Short = 0
    Public Const DBL_USERENTRY_FREE_FORMAT As Short = 1
    ''' <summary>
    ''' FIXED_RIGHT, value 2, is the only third entry style in the module. Every other USERENTRY
    ''' group ends at FREE_FORMAT 1, so this value is meaningful only for DBL.
    ''' </summary>
    Public Const DBL_USERENTRY_FIXED_RIGHT As Short = 2

    'LONG Action When Pasting Overwrites Control Constants
    Public Const LNG_ACTION_COPY As Short = 0
    ''' <summary>
    ''' The LNG groups repeat the DBL groups value for value. The exceptions are that LNG has no
    ''' leading-zero group and no FIXED_RIGHT entry style.
    ''' </summary>
    Public Const LNG_ACTION_CUT As Short = 1
    Public Const LNG_ACTION_PASTE As Short = 2
    Public Const LNG_ACTION_CLEAR As Short = 3
    Public Const LNG_ACTION_UNDO As Short = 4
    Public Const LNG_ACTION_SET_NULL As Short = 5

    'LONG Horizontal Text Alignment Constants
    Public Const LNG_ALIGNTEXTH_LEFT As Short = 0
    Public Const LNG_ALIGNTEXTH_CENTER As Short = 1
    Public Const LNG_ALIGNTEXTH_RIGHT As Short = 2

    'LONG Vertical Text Alignment Constants
    Public Const LNG_ALIGNTEXTV_TOP As Short = 0
    Public Const LNG_ALIGNTEXTV_CENTER As Short = 1
    Public Const LNG_ALIGNTEXTV_BOTTOM As Short = 2

    'LONG Border Style Constants
    Public Const LNG_BORDERSTYLE_NO_BORDER As Short = 0
    Public Const LNG_BORDERSTYLE_SINGLE_LINE As Short = 1
    Public Const LNG_BORDERSTYLE_ROUNDED As Short = 2
    Public Const LNG_BORDERSTYLE_DASH As Short = 3
    Public Const LNG_BORDERSTYLE_DOT As Short = 4
    Public Const LNG_BORDERSTYLE_DASH_DOT As Short = 5
    Public Const LNG_BORDERSTYLE_DASH_DOT_DOT As Short = 6

    'LONG Button Style Constants
    Public Const LNG_BUTTONSTYLE_NONE As Short = 0
    Public Const LNG_BUTTONSTYLE_SPIN As Short = 1
    Public Const LNG_BUTTONSTYLE_POP_UP As Short = 2
    Public Const LNG_BUTTONSTYLE_DROP_DOWN As Short = 3
    Public Const LNG_BUTTONSTYLE_SLIDE As Short = 4

    'LONG Caret Insert Style Constants
    Public Const LNG_CARETINSERT_SINGLE As Short = 0
    Public Const LNG_CARETINSERT_DOUBLE As Short = 1
    Public Const LNG_CARETINSERT_BLOCK As Short = 2
    Public Const LNG_CARETINSERT_UNDERLINE As Short = 3
    Public Const LNG_CARETINSERT_TRIANGLE As Short = 4

    'LONG Caret Overwrite Style Constants
    Public Const LNG_CARETOVERWRITE_SINGLE As Short = 0
    Public Const LNG_CARETOVERWRITE_DOUBLE As Short = 1
    Public Const LNG_CARETOVERWRITE_BLOCK As Short = 2
    Public Const LNG_CARETOVERWRITE_UNDERLINE As Short = 3
    Public Const LNG_CARETOVERWRITE_TRIANGLE As Short = 4

    'LONG Control Type Constants
    Public Const LNG_CONTROLTYPE_NORMAL As Short = 0
    Public Const LNG_CONTROLTYPE_READ_ONLY As Short = 1
    Public Const LNG_CONTROLTYPE_STATIC As Short = 2

    'LONG Invalid Data Display Constants
    Public Const LNG_INVALIDOPTION_SHOW_DATA As Short = 0
    Public Const LNG_INVALIDOPTION_HIDE_DATA As Short = 1
    Public Const LNG_INVALIDOPTION_CLEAR_DATA As Short = 2

    'LONG Mouse Pointer Constants
    Public Const LNG_MOUSEPOINTER_DEFAULT As Short = 0
    Public Const LNG_MOUSEPOINTER_ARROW As Short = 1
    Public Const LNG_MOUSEPOINTER_CROSS As Short = 2
    Public Const LNG_MOUSEPOINTER_I_BEAM As Short = 3
    Public Const LNG_MOUSEPOINTER_ICON As Short = 4
    Public Const LNG_MOUSEPOINTER_SIZE As Short = 5
    Public Const LNG_MOUSEPOINTER_SIZE_NE_SW As Short = 6
    Public Const LNG_MOUSEPOINTER_SIZE_N_S As Short = 7
    Public Const LNG_MOUSEPOINTER_SIZE_NW_SE As Short = 8
    Public Const LNG_MOUSEPOINTER_SIZE_W_E As Short = 9
    Public Const LNG_MOUSEPOINTER_UP_ARROW As Short = 10
    Public Const LNG_MOUSEPOINTER_HOURGLASS As Short = 11
    Public Const LNG_MOUSEPOINTER_NO_DROP As Short = 12

    'LONG Negative Format Constants
    Public Const LNG_NEGFORMAT_LFT_1_RGT As Short = 0
    ''' <summary>
    ''' LNG_NEGFORMAT matches FPLONG_NEGFORMAT exactly, with 1_NEG at 2 in both.
    ''' </summary>
    Public Const LNG_NEGFORMAT_NEG_1 As Short = 1
    Public Const LNG_NEGFORMAT_1_NEG As Short = 2

    'LONG No Special Keys
    Public Const LNG_NOSPECIALKEYS_ALL_KEYS_ENABLED As Short = 0
    Public Const LNG_NOSPECIALKEYS_AWARE_KEYS_DISABLED As Short = 1
    Public Const LNG_NOSPECIALKEYS_EDIT_KEYS_DISABLED As Short = 2
    Public Const LNG_NOSPECIALKEYS_ALL_KEYS_DISABLED As Short = 3

    'LONG On Focus Horizontal Alignment Constants
    Public Const LNG_ONFOCUSALIGNH_DEFAULT As Short = 0
    Public Const LNG_ONFOCUSALIGNH_LEFT As Short = 1
    Public Const LNG_ONFOCUSALIGNH_CENTER As Short = 2
    Public Const LNG_ONFOCUSALIGNH_RIGHT As Short = 3

    'LONG On Focus Vertical Alignment Constants
    Public Const LNG_ONFOCUSALIGNV_DEFAULT As Short = 0
    Public Const LNG_ONFOCUSALIGNV_TOP As Short = 1
    Public Const LNG_ONFOCUSALIGNV_CENTER As Short = 2
    Public Const LNG_ONFOCUSALIGNV_BOTTOM As Short = 3

    'LONG On Focus Position Constants
    Public Const LNG_ONFOCUSPOSITION_END As Short = 0
    Public Const LNG_ONFOCUSPOSITION_BEGINNING As Short = 1
    Public Const LNG_ONFOCUSPOSITION_PREVIOUS As Short = 2
    Public Const LNG_ONFOCUSPOSITION_POINTER As Short = 3

    'LONG Inside 3D Style Constants
    Public Const LNG_THREEDINSIDESTYLE_NONE As Short = 0
    Public Const LNG_THREEDINSIDESTYLE_LOWERED As Short = 1
    Public Const LNG_THREEDINSIDESTYLE_RAISED As Short = 2

    'LONG Outside 3D Style Constants
    Public Const LNG_THREEDOUTSIDESTYLE_NONE As Short = 0
    Public Const LNG_THREEDOUTSIDESTYLE_LOWERED As Short = 1
    Public Const LNG_THREEDOUTSIDESTYLE_RAISED As Short = 2

    'LONG 3D Text Style Constants
    Public Const LNG_THREEDTEXT_NONE As Short = 0
    Public Const LNG_THREEDTEXT_LOWERED As Short = 1
    Public Const LNG_THREEDTEXT_RAISED As Short = 2
    Public Const LNG_THREEDTEXT_LOWERED_W_SHADING As Short = 3
    Public Const LNG_THREEDTEXT_RAISED_W_SHADING As Short = 4
    ''' <summary>
    ''' The same ETCHED and EMBOSSED aliases over 1 to 4 as the other families. Select Case arms for
    ''' an alias pair must be merged, or only the first arm is ever reached.
    ''' </summary>
    Public Const LNG_THREEDTEXT_ETCHED As Short = 1
    Public Const LNG_THREEDTEXT_EMBOSSED As Short = 2
    Public Const LNG_THREEDTEXT_ETCHED_W_SHADING As Short = 3
    Public Const LNG_THREEDTEXT_EMBOSSED_W_SHADING As Short = 4

    'LONG User Entry Style Constants
    Public Const LNG_USERENTRY_FORMATTED As Short = 0
    Public Const LNG_USERENTRY_FREE_FORMAT As Short = 1

    'MASK Action When Pasting Overwrites Control Constants
    Public Const MSK_ACTION_COPY As Short = 0
    ''' <summary>
    ''' MSK shares the common action, alignment, border, button, caret, control-type, invalid-data,
    ''' pointer, special-key, on-focus, 3D and entry-style groups with the other families. It adds
    ''' clip-mode and data-format pairs that are numbered like the FPMASK groups.
    ''' </summary>
    Public Const MSK_ACTION_CUT As Short = 1
    Public Const MSK_ACTION_PASTE As Short = 2
    Public Const MSK_ACTION_CLEAR As Short = 3
    Public Const MSK_ACTION_UNDO As Short = 4
    Public Const MSK_ACTION_SET_NULL As Short = 5

    'MASK Horizontal Text Alignment Constants
    Public Const MSK_ALIGNTEXTH_LEFT As Short = 0
    Public Const MSK_ALIGNTEXTH_CENTER As Short = 1
    Public Const MSK_ALIGNTEXTH_RIGHT As Short = 2

    'MASK Vertical Text Alignment Constants
    Public Const MSK_ALIGNTEXTV_TOP As Short = 0
    Public Const MSK_ALIGNTEXTV_CENTER As Short = 1
    Public Const MSK_ALIGNTEXTV_BOTTOM As Short = 2

    'MASK Border Style Constants
    Public Const MSK_BORDERSTYLE_NO_BORDER As Short = 0
    Public Const MSK_BORDERSTYLE_SINGLE_LINE As Short = 1
    Public Const MSK_BORDERSTYLE_ROUNDED As Short = 2
    Public Const MSK_BORDERSTYLE_DASH As Short = 3
    Public Const MSK_BORDERSTYLE_DOT As Short = 4
    Public Const MSK_BORDERSTYLE_DASH_DOT As Short = 5
    Public Const MSK_BORDERSTYLE_DASH_DOT_DOT As Short = 6

    'MASK Button Style Constants
    Public Const MSK_BUTTONSTYLE_NONE As Short = 0
    Public Const MSK_BUTTONSTYLE_SPIN As Short = 1
    Public Const MSK_BUTTONSTYLE_POP_UP As Short = 2
    Public Const MSK_BUTTONSTYLE_DROP_DOWN As Short = 3
    Public Const MSK_BUTTONSTYLE_SLIDE As Short = 4

    'MASK Caret Insert Style Constants
    Public Const MSK_CARETINSERT_SINGLE As Short = 0
    Public Const MSK_CARETINSERT_DOUBLE As Short = 1
    Public Const MSK_CARETINSERT_BLOCK As Short = 2
    Public Const MSK_CARETINSERT_UNDERLINE As Short = 3
    Public Const MSK_CARETINSERT_TRIANGLE As Short = 4

    'MASK Caret Overwrite Style Constants
    Public Const MSK_CARETOVERWRITE_SINGLE As Short = 0
    Public Const MSK_CARETOVERWRITE_DOUBLE As Short = 1
    Public Const MSK_CARETOVERWRITE_BLOCK As Short = 2
    Public Const MSK_CARETOVERWRITE_UNDERLINE As Short = 3
    Public Const MSK_CARETOVERWRITE_TRIANGLE As Short = 4

    'MASK ClipMode Constants
    Public Const MSK_CLIPMODE_CLIP_DATA_AND_LITERALS As Short = 0
    ''' <summary>
    ''' These match FPMASK_CLIPMODE value for value, with CLIP_DATA_AND_LITERALS at 0 in both.
    ''' </summary>
    Public Const MSK_CLIPMODE_CLIP_DATA_W_O_LITERALS As Short = 1

    'MASK Control Type Constants
    Public Const MSK_CONTROLTYPE_NORMAL As Short = 0
    Public Const MSK_CONTROLTYPE_READ_ONLY As Short = 1
    Public Const MSK_CONTROLTYPE_STATIC As Short = 2

    'MASK Data Format Constants
    Public Const MSK_DATAFORMAT_SAVE_DATA_AND_LITERALS As Short = 0
    ''' <summary>
    ''' The same numbers as FPMASK_DATAFORMAT, which spells the endings as LITER where this group
    ''' uses LITERALS.
    ''' </summary>
    Public Const MSK_DATAFORMAT_SAVE_DATA_W_O_LITERALS As Short = 1

    'MASK Invalid Data Display Constants
    Public Const MSK_INVALIDOPTION_SHOW_DATA As Short = 0
    Public Const MSK_INVALIDOPTION_HIDE_DATA As Short = 1
    Public Const MSK_INVALIDOPTION_CLEAR_DATA As Short = 2

    'MASK Mouse Pointer Constants
    Public Const MSK_MOUSEPOINTER_DEFAULT As Short = 0
    Public Const MSK_MOUSEPOINTER_ARROW As Short = 1
    Public Const MSK_MOUSEPOINTER_CROSS As Short = 2
    Public Const MSK_MOUSEPOINTER_I_BEAM As Short = 3
    Public Const MSK_MOUSEPOINTER_ICON As Short = 4
    Public Const MSK_MOUSEPOINTER_SIZE As Short = 5
    Public Const MSK_MOUSEPOINTER_SIZE_NE_SW As Short = 6
    Public Const MSK_MOUSEPOINTER_SIZE_N_S As Short = 7
    Public Const MSK_MOUSEPOINTER_SIZE_NW_SE As Short = 8
    Public Const MSK_MOUSEPOINTER_SIZE_W_E As Short = 9
    Public Const MSK_MOUSEPOINTER_UP_ARROW As Short = 10
    Public Const MSK_MOUSEPOINTER_HOURGLASS As Short = 11
    Public Const MSK_MOUSEPOINTER_NO_DROP As Short = 12

    'MASK No Special Keys
    Public Const MSK_NOSPECIALKEYS_ALL_KEYS_ENABLED As Short = 0
    Public Const MSK_NOSPECIALKEYS_AWARE_KEYS_DISABLED As Short = 1
    Public Const MSK_NOSPECIALKEYS_EDIT_KEYS_DISABLED As Short = 2
    Public Const MSK_NOSPECIALKEYS_ALL_KEYS_DISABLED As Short = 3

    'MASK On Focus Horizontal Alignment Constants
    Public Const MSK_ONFOCUSALIGNH_DEFAULT As Short = 0
    Public Const MSK_ONFOCUSALIGNH_LEFT As Short = 1
    Public Const MSK_ONFOCUSALIGNH_CENTER As Short = 2
    Public Const MSK_ONFOCUSALIGNH_RIGHT As Short = 3

    'MASK On Focus Vertical Alignment Constants
    Public Const MSK_ONFOCUSALIGNV_DEFAULT As Short = 0
    Public Const MSK_ONFOCUSALIGNV_TOP As Short = 1
    Public Const MSK_ONFOCUSALIGNV_CENTER As Short = 2
    Public Const MSK_ONFOCUSALIGNV_BOTTOM As Short = 3

    'MASK On Focus Position Constants
    Public Const MSK_ONFOCUSPOSITION_END As Short = 0
    Public Const MSK_ONFOCUSPOSITION_BEGINNING As Short = 1
    Public Const MSK_ONFOCUSPOSITION_PREVIOUS As Short = 2
    Public Const MSK_ONFOCUSPOSITION_POINTER As Short = 3

    'MASK Inside 3D Style Constants
    Public Const MSK_THREEDINSIDESTYLE_NONE As Short = 0
    Public Const MSK_THREEDINSIDESTYLE_LOWERED As Short = 1
    Public Const MSK_THREEDINSIDESTYLE_RAISED As Short = 2

    'MASK Outside 3D Style Constants
    Public Const MSK_THREEDOUTSIDESTYLE_NONE As Short = 0
    Public Const MSK_THREEDOUTSIDESTYLE_LOWERED As Short = 1
    Public Const MSK_THREEDOUTSIDESTYLE_RAISED As Short = 2

    'MASK 3D Text Style Constants
    Public Const MSK_THREEDTEXT_NONE As Short = 0
    Public Const MSK_THREEDTEXT_LOWERED As Short = 1
    Public Const MSK_THREEDTEXT_RAISED As Short = 2
    Public Const MSK_THREEDTEXT_LOWERED_W_SHADING As Short = 3
    Public Const MSK_THREEDTEXT_RAISED_W_SHADING As Short = 4
    ''' <summary>
    ''' These are aliases over 1 to 4, as in the other families, so MSK_THREEDTEXT_EMBOSSED and
    ''' MSK_THREEDTEXT_RAISED are both 2.
    ''' </summary>
    Public Const MSK_THREEDTEXT_ETCHED As Short = 1
    Public Const MSK_THREEDTEXT_EMBOSSED As Short = 2
    Public Const MSK_THREEDTEXT_ETCHED_W_SHADING As Short = 3
    Public Const MSK_THREEDTEXT_EMBOSSED_W_SHADING As Short = 4

    'MSK User Entry Style Constants
    Public Const MSK_USERENTRY_FORMATTED As Short = 0
    Public Const MSK_USERENTRY_FREE_FORMAT As Short = 1

    'TEXT Action When Pasting Overwrites Control Constants
    Public Const TXT_ACTION_COPY As Short = 0
    ''' <summary>
    ''' TXT carries the same shared groups as MSK, without clip mode or data format. It also has an
    ''' auto-case group that repeats FPTEXT_AUTOCASE's 0 to 4.
    ''' </summary>
    Public Const TXT_ACTION_CUT As Short = 1
    Public Const TXT_ACTION_PASTE As Short = 2
    Public Const TXT_ACTION_CLEAR As Short = 3
    Public Const TXT_ACTION_UNDO As Short = 4
    Public Const TXT_ACTION_SET_NULL As Short = 5

    'TEXT Horizontal Text Alignment Constants
    Public Const TXT_ALIGNTEXTH_LEFT As Short = 0
    Public Const TXT_ALIGNTEXTH_CENTER As Short = 1
    Public Const TXT_ALIGNTEXTH_RIGHT As Short = 2

    'TEXT Vertical Text Alignment Constants
    Public Const TXT_ALIGNTEXTV_TOP As Short = 0
    Public Const TXT_ALIGNTEXTV_CENTER As Short = 1
    Public Const TXT_ALIGNTEXTV_BOTTOM As Short = 2

    'TEXT AutoCase Constants
    Public Const TXT_AUTOCASE_NONE As Short = 0
    ''' <summary>
    ''' TXT_AUTOCASE and FPTEXT_AUTOCASE have identical names after the prefix and identical values.
    ''' </summary>
    Public Const TXT_AUTOCASE_UPPER As Short = 1
    Public Const TXT_AUTOCASE_LOWER As Short = 2
    Public Const TXT_AUTOCASE_PROPER As Short = 3
    Public Const TXT_AUTOCASE_PROPER_W_UPPER As Short = 4

    'TEXT Border Style Constants
    Public Const TXT_BORDERSTYLE_NO_BORDER As Short = 0
    Public Const TXT_BORDERSTYLE_SINGLE_LINE As Short = 1
    Public Const TXT_BORDERSTYLE_ROUNDED As Short = 2
    Public Const TXT_BORDERSTYLE_DASH As Short = 3
    Public Const TXT_BORDERSTYLE_DOT As Short = 4
    Public Const TXT_BORDERSTYLE_DASH_DOT As Short = 5
    Public Const TXT_BORDERSTYLE_DASH_DOT_DOT As Short = 6

    'TEXT Button Style Constants
    Public Const TXT_BUTTONSTYLE_NONE As Short = 0
    Public Const TXT_BUTTONSTYLE_SPIN As Short = 1
    Public Const TXT_BUTTONSTYLE_POP_UP As Short = 2
    Public Const TXT_BUTTONSTYLE_DROP_DOWN As Short = 3
    Public Const TXT_BUTTONSTYLE_SLIDE As Short = 4

    'TEXT Caret Insert Style Constants
    Public Const TXT_CARETINSERT_SINGLE As Short = 0
    Public Const TXT_CARETINSERT_DOUBLE As Short = 1
    Public Const TXT_CARETINSERT_BLOCK As Short = 2
    Public Const TXT_CARETINSERT_UNDERLINE As Short = 3
    Public Const TXT_CARETINSERT_TRIANGLE As Short = 4

    'TEXT Caret Overwrite Style Constants
    Public Const TXT_CARETOVERWRITE_SINGLE As Short = 0
    Public Const TXT_CARETOVERWRITE_DOUBLE As Short = 1
    Public Const TXT_CARETOVERWRITE_BLOCK As Short = 2
    Public Const TXT_CARETOVERWRITE_UNDERLINE As Short = 3
    Public Const TXT_CARETOVERWRITE_TRIANGLE As Short = 4

    'TEXT Control Type Constants
    Public Const TXT_CONTROLTYPE_NORMAL As Short = 0
    Public Const TXT_CONTROLTYPE_READ_ONLY As Short = 1
    Public Const TXT_CONTROLTYPE_STATIC As Short = 2

    'TEXT Invalid Data Display Constants
    Public Const TXT_INVALIDOPTION_SHOW_DATA As Short = 0
    Public Const TXT_INVALIDOPTION_HIDE_DATA As Short = 1
    Public Const TXT_INVALIDOPTION_CLEAR_DATA As Short = 2

    'TEXT Mouse Pointer Constants
    Public Const TXT_MOUSEPOINTER_DEFAULT As Short = 0
    Public Const TXT_MOUSEPOINTER_ARROW As Short = 1
    Public Const TXT_MOUSEPOINTER_CROSS As Short = 2
    Public Const TXT_MOUSEPOINTER_I_BEAM As Short = 3
    Public Const TXT_MOUSEPOINTER_ICON As Short = 4
    Public Const TXT_MOUSEPOINTER_SIZE As Short = 5
    Public Const TXT_MOUSEPOINTER_SIZE_NE_SW As Short = 6
    Public Const TXT_MOUSEPOINTER_SIZE_N_S As Short = 7
    Public Const TXT_MOUSEPOINTER_SIZE_NW_SE As Short = 8
    Public Const TXT_MOUSEPOINTER_SIZE_W_E As Short = 9
    Public Const TXT_MOUSEPOINTER_UP_ARROW As Short = 10
    Public Const TXT_MOUSEPOINTER_HOURGLASS As Short = 11
    Public Const TXT_MOUSEPOINTER_NO_DROP As Short = 12

    'TEXT No Special Keys
    Public Const TXT_NOSPECIALKEYS_ALL_KEYS_ENABLED As Short = 0
    Public Const TXT_NOSPECIALKEYS_AWARE_KEYS_DISABLED As Short = 1
    Public Const TXT_NOSPECIALKEYS_EDIT_KEYS_DISABLED As Short = 2
    Public Const TXT_NOSPECIALKEYS_ALL_KEYS_DISABLED As Short = 3

    'TEXT On Focus Horizontal Alignment Constants
    Public Const TXT_ONFOCUSALIGNH_DEFAULT As Short = 0
    Public Const TXT_ONFOCUSALIGNH_LEFT As Short = 1
    Public Const TXT_ONFOCUSALIGNH_CENTER As Short = 2
    Public Const TXT_ONFOCUSALIGNH_RIGHT As Short = 3

    'TEXT On Focus Vertical Alignment Constants
    Public Const TXT_ONFOCUSALIGNV_DEFAULT As Short = 0
    Public Const TXT_ONFOCUSALIGNV_TOP As Short = 1
    Public Const TXT_ONFOCUSALIGNV_CENTER As Short = 2
    Public Const TXT_ONFOCUSALIGNV_BOTTOM As Short = 3

    'TEXT On Focus Position Constants
    Public Const TXT_ONFOCUSPOSITION_END As Short = 0
    Public Const TXT_ONFOCUSPOSITION_BEGINNING As Short = 1
    Public Const TXT_ONFOCUSPOSITION_PREVIOUS As Short = 2
    Public Const TXT_ONFOCUSPOSITION_POINTER As Short = 3

    'TEXT Inside 3D Style Constants
    Public Const TXT_THREEDINSIDESTYLE_NONE As Short = 0
    Public Const TXT_THREEDINSIDESTYLE_LOWERED As Short = 1
    Public Const TXT_THREEDINSIDESTYLE_RAISED As Short = 2

    'TEXT Outside 3D Style Constants
    Public Const TXT_THREEDOUTSIDESTYLE_NONE As Short = 0
    Public Const TXT_THREEDOUTSIDESTYLE_LOWERED As Short = 1
    Public Const TXT_THREEDOUTSIDESTYLE_RAISED As Short = 2

    'TEXT 3D Text Style Constants
    Public Const TXT_THREEDTEXT_NONE As Short = 0
    Public Const TXT_THREEDTEXT_LOWERED As Short = 1
    Public Const TXT_THREEDTEXT_RAISED As Short = 2
    Public Const TXT_THREEDTEXT_LOWERED_W_SHADING As Short = 3
    Public Const TXT_THREEDTEXT_RAISED_W_SHADING As Short = 4
    ''' <summary>
    ''' These aliases reuse 1 to 4: TXT_THREEDTEXT_ETCHED_W_SHADING equals
    ''' TXT_THREEDTEXT_LOWERED_W_SHADING at 3.
    ''' </summary>
    Public Const TXT_THREEDTEXT_ETCHED As Short = 1
    Public Const TXT_THREEDTEXT_EMBOSSED As Short = 2
    Public Const TXT_THREEDTEXT_ETCHED_W_SHADING As Short = 3
    Public Const TXT_THREEDTEXT_EMBOSSED_W_SHADING As Short = 4

    'TEXT User Entry Style Constants
    Public Const TXT_USERENTRY_FORMATTED As Short = 0
    Public Const TXT_USERENTRY_FREE_FORMAT As Short = 1
    'EDTPRO30.BAS 
    Declare Function DateAdjustDate Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal DateString_Renamed As String, ByVal YearAdjust As Short, ByVal MonthAdjust As Short, ByVal DayAdjust As Short) As String
    ''' <summary>
    ''' Each Declare binds a function exported by the file named in its Lib clause. That file is
    ''' found and loaded on the first call, not at startup, so a missing file appears as an
    ''' exception at that first call. With no Ansi, Unicode or Auto keyword, String arguments and
    ''' results, such as those of DateAdjustDate above, are marshalled as ANSI.
    ''' </summary>
    Declare Function DateCalDisplayFormat Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal DisplayFormat As Short) As Short
    Declare Function DateCalFirstDay Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal FirstDay As Short) As Short
    ''' <summary>
    ''' DateCalGrayAreaAllowScroll takes its scroll value as a plain Short, and this module names no
    ''' constants for it. The other DateCal functions take Short parameters of the same type as the
    ''' DATECAL_ codes.
    ''' </summary>
    Declare Function DateCalGrayAreaAllowScroll Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal Scroll As Short) As Short
    Declare Function DateCalGrayAreaStyle Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal Style As Short) As Short
    Declare Function DateCalHeaderStyle Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal Style As Short) As Short
    Declare Function DateCalMonthHeaderStyle Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal Style As Short) As Short
    ''' <summary>
    ''' The month and year speed functions take an Increment Short, and no constant group here
    ''' supplies values for it.
    ''' </summary>
    Declare Function DateCalMonthSpeedInc Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal Increment As Short) As Short
    Declare Function DateCalYearHeaderStyle Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal Style As Short) As Short
    Declare Function DateCalYearSpeedInc Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal Increment As Short) As Short
    ''' <summary>
    ''' The Header parameter is a Short, the same type as the DATECAL_WEEKDAYHDR_ codes 0 to 4.
    ''' </summary>
    Declare Function DateCalWeekDayHeader Lib "EDTPRO30.vbx" (ByRef DateTimeCtl As Control, ByVal Header As Short) As Short
    ''' <summary>
    ''' The result is a Short, so any value returned lies between -32768 and 32767.
    ''' AWARE_GetControlhWnd after this block has the same parameter and return types and names the
    ''' same library file.
    ''' </summary>
    Declare Function EDIT_GetControlHwnd Lib "EDTPRO30.vbx" (ByRef hCtlTab As Control) As Short
    ''' <summary>
    ''' The Double result comes back directly as the return value. GetLongValue below returns an
    ''' Integer instead.
    ''' </summary>
    Declare Function GetDoubleValue Lib "EDTPRO30.vbx" (ByRef hCtl As Control) As Double
    ''' <summary>
    ''' Integer in this language is 32 bits, with a range of -2147483648 to 2147483647. Assigning
    ''' this result to a Short overflows for anything outside -32768 to 32767.
    ''' </summary>
    Declare Function GetLongValue Lib "EDTPRO30.vbx" (ByRef hCtl As Control) As Integer

    'AWARE30.BAS
    Declare Function AWARE_GetControlhWnd Lib "EDTPRO30.vbx" (ByRef hCtlTab As Control) As Short

End Module
