/*
 * Wraps a creatable COM mask edit control identified by the Guid on the class, with events through
 * _DfpMask and no default member declared. The by-value MouseIcon and Font puts, AboutBox and
 * OLEDrag are all forwarded by dispatch id to the native object.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace EditLib
{
    [Guid("9C40F053-0D27-11D2-8810-0000C0E5948C")]
    [ComSourceInterfaces("EditLib._DfpMask\0\0")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ClassInterface(ClassInterfaceType.None)]
    public class fpMaskClass : IfpMask, fpMask, _DfpMask_Event
    {
        [TypeLibFunc((short)4)]
        [DispId(-522)]
        [SpecialName]
        public virtual extern void let_MouseIcon([MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")][In] stdole.IPictureDisp pVal);
        [DispId(-512)]
        [TypeLibFunc((short)4)]
        [SpecialName]
        public virtual extern void let_Font([MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IFontDisp")][In] stdole.IFontDisp ppFont);
        [DispId(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// Dispatch id 0x6b is specific to this control. The call takes no arguments and returns
        /// nothing.
        /// </summary>
        [DispId(0x6b)]
        public virtual extern void OLEDrag();
    }
}
