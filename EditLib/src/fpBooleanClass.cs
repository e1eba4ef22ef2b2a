/*
 * Connects managed code to a COM ActiveX control registered under the Guid on the class.
 * Constructing fpBooleanClass creates the native object. Each extern member forwards its call to
 * that object by dispatch id. Events arrive through the _DfpBoolean source interface named in
 * ComSourceInterfaces, and Value is marked as the default member. The class declares no fields, so
 * every property value lives in the native control.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace EditLib
{
    /// <summary>
    /// ClassInterfaceType.None means no extra class interface is generated, so members are reached
    /// through the implemented interfaces or these extern methods. FCanCreate and FControl mark the
    /// type as creatable and as a control.
    /// </summary>
    [Guid("DD55D143-EBF7-11D0-8810-0000C0E5948C")]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("EditLib._DfpBoolean\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [DefaultMember("Value")]
    public class fpBooleanClass : IfpBoolean, fpBoolean, _DfpBoolean_Event
    {
        /// <summary>
        /// -522 is the standard dispatch id for MouseIcon. The let_ accessor performs a by-value
        /// property put and is called as a plain method. TypeLibFunc 4 is the bindable flag.
        /// </summary>
        [TypeLibFunc((short)4)]
        [SpecialName]
        [DispId(-522)]
        public virtual extern void let_MouseIcon([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp pVal);
        [TypeLibFunc((short)4)]
        [SpecialName]
        [DispId(-512)]
        public virtual extern void let_Font([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);
        /// <summary>
        /// Dispatch ids 0x36 through 0x3e run in sequence over nine pictures: true, false and
        /// grayed, each in a plain, Disabled and Down variant. Each is a by-value put that hands
        /// the picture reference to the control.
        /// </summary>
        [TypeLibFunc((short)4)]
        [SpecialName]
        [DispId(0x36)]
        public virtual extern void let_PictureTrue([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        [TypeLibFunc((short)4)]
        [DispId(0x37)]
        [SpecialName]
        public virtual extern void let_PictureFalse([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        [TypeLibFunc((short)4)]
        [DispId(0x38)]
        [SpecialName]
        public virtual extern void let_PictureGrayed([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        [DispId(0x39)]
        [TypeLibFunc((short)4)]
        [SpecialName]
        public virtual extern void let_PictureTrueDisabled([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        [TypeLibFunc((short)4)]
        [SpecialName]
        [DispId(0x3a)]
        public virtual extern void let_PictureFalseDisabled([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        [TypeLibFunc((short)4)]
        [DispId(0x3b)]
        [SpecialName]
        public virtual extern void let_PictureGrayedDisabled([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        [DispId(60)]
        [SpecialName]
        [TypeLibFunc((short)4)]
        public virtual extern void let_PictureTrueDown([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        [TypeLibFunc((short)4)]
        [DispId(0x3d)]
        [SpecialName]
        public virtual extern void let_PictureFalseDown([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        [SpecialName]
        [TypeLibFunc((short)4)]
        [DispId(0x3e)]
        public virtual extern void let_PictureGrayedDown([In][MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp ppVal);
        /// <summary>
        /// -552 is the standard dispatch id reserved for AboutBox.
        /// </summary>
        [DispId(-552)]
        public virtual extern void AboutBox();
        /// <summary>
        /// Takes no arguments and returns nothing. Dispatch id 80 is specific to this control,
        /// unlike the negative standard ids above.
        /// </summary>
        [DispId(80)]
        public virtual extern void OLEDrag();
    }
}
