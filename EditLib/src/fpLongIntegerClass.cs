/*
 * Wraps a creatable COM integer edit control identified by the Guid on the class, with Text as the
 * default member and events through _DfpLongInteger. Every extern member is forwarded by dispatch
 * id to the native object. MouseIcon and Font are set through by-value let_ puts.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace EditLib
{
    [Guid("DD55D13F-EBF7-11D0-8810-0000C0E5948C")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("EditLib._DfpLongInteger\0\0")]
    [DefaultMember("Text")]
    [ComImport]
    public class fpLongIntegerClass : IfpLongInteger, fpLongInteger, _DfpLongInteger_Event
    {
        [SpecialName]
        [DispId(-522)]
        [TypeLibFunc(4)]
        public virtual extern void let_MouseIcon([MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")][In] stdole.IPictureDisp pVal);
        [SpecialName]
        [TypeLibFunc(4)]
        [DispId(-512)]
        public virtual extern void let_Font([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        /// <summary>
        /// Hidden by TypeLibFunc 0x40 but still callable. It returns a 32-bit int from the control
        /// and is not computed from Text on the managed side.
        /// </summary>
        [TypeLibFunc(0x40)]
        [DispId(0x6a)]
        public virtual extern int LongValue();
        [DispId(-552)]
        public virtual extern void AboutBox();
        [DispId(0x6c)]
        public virtual extern void OLEDrag();
        [DispId(0x6e)]
        public virtual extern void Refresh();
    }
}
