/*
 * Wraps a creatable COM numeric edit control identified by the Guid on the class, with Text as the
 * default member and events through _DfpDoubleSingle. Every extern member is forwarded by dispatch
 * id to the native object. MouseIcon and Font are set through by-value let_ puts.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace EditLib
{
    [Guid("DD55D13D-EBF7-11D0-8810-0000C0E5948C")]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("EditLib._DfpDoubleSingle\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [DefaultMember("Text")]
    public class fpDoubleSingleClass : IfpDoubleSingle, fpDoubleSingle, _DfpDoubleSingle_Event
    {
        [SpecialName]
        [TypeLibFunc(4)]
        [DispId(-522)]
        public virtual extern void let_MouseIcon([MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")][In] stdole.IPictureDisp pVal);
        [TypeLibFunc(4)]
        [SpecialName]
        [DispId(-512)]
        public virtual extern void let_Font([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        /// <summary>
        /// Hidden by TypeLibFunc 0x40 but still callable. It returns a double read from the control
        /// and is not computed from Text on the managed side.
        /// </summary>
        [TypeLibFunc(0x40)]
        [DispId(0x74)]
        public virtual extern double DoubleValue();
        [DispId(-552)]
        public virtual extern void AboutBox();
        [DispId(0x76)]
        public virtual extern void OLEDrag();
        [DispId(120)]
        public virtual extern void Refresh();
    }
}
