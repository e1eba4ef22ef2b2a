/*
 * Wraps a creatable COM edit control identified by the Guid on the class, with Text as its default
 * member and events raised through _DfpCurrency. Each extern member is forwarded by dispatch id to
 * the native object, so no value is kept on the managed side.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace EditLib
{
    [Guid("DD55D141-EBF7-11D0-8810-0000C0E5948C")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("EditLib._DfpCurrency\0\0")]
    [DefaultMember("Text")]
    [ComImport]
    public class fpCurrencyClass : IfpCurrency, fpCurrency, _DfpCurrency_Event
    {
        [DispId(-522)]
        [SpecialName]
        [TypeLibFunc(4)]
        public virtual extern void let_MouseIcon([MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IPictureDisp")][In] stdole.IPictureDisp pVal);
        [DispId(-512)]
        [SpecialName]
        [TypeLibFunc(4)]
        public virtual extern void let_Font([MarshalAs(UnmanagedType.Interface)][ComAliasName("stdole.IFontDisp")][In] stdole.IFontDisp ppFont);
        /// <summary>
        /// TypeLibFunc 0x40 is the hidden flag, so DoubleValue is left out of type library
        /// browsers. It still returns a double to any caller.
        /// </summary>
        [TypeLibFunc(0x40)]
        [DispId(0x77)]
        public virtual extern double DoubleValue();
        [DispId(-552)]
        public virtual extern void AboutBox();
        [DispId(0x79)]
        public virtual extern void OLEDrag();
        [DispId(0x7b)]
        public virtual extern void Refresh();
    }
}
