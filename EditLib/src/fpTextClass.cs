/*
 * Wraps a creatable COM text edit control identified by the Guid on the class, with Text as the
 * default member and events through _DfpText. The by-value MouseIcon and Font puts, AboutBox and
 * OLEDrag are forwarded by dispatch id to the native object, and nothing is stored on the managed
 * side.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace EditLib
{
    [Guid("5F3EEC30-022A-11D2-880D-0000C0E5948C")]
    [ComSourceInterfaces("EditLib._DfpText\0\0")]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Text")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public class fpTextClass : IfpText, fpText, _DfpText_Event
    {
        [SpecialName]
        [TypeLibFunc(4)]
        [DispId(-522)]
        public virtual extern void let_MouseIcon([MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")][In] stdole.IPictureDisp pVal);
        [DispId(-512)]
        [TypeLibFunc(4)]
        [SpecialName]
        public virtual extern void let_Font([MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IFontDisp")][In] stdole.IFontDisp ppFont);
        [DispId(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// Dispatch id 97 is specific to this control. The call takes no arguments and returns
        /// nothing.
        /// </summary>
        [DispId(97)]
        public virtual extern void OLEDrag();
    }
}
