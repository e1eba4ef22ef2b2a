/*
 * Declares the whole-number control's dual COM interface (TypeLibType 4160 is FDispatchable plus
 * FDual). The methods have no managed bodies; each call goes through the runtime's COM interop to
 * the control object, and DefaultMember names Text as the default member.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Default interface of the whole-number control; member for member as fpLongIntegerClass.
	/// </summary>
	[TypeLibType(4160)]
	[Guid("DD55D133-EBF7-11D0-8810-0000C0E5948C")]
	[ComImport]
	[DefaultMember("Text")]
	public interface IfpLongInteger
	{
		/// <summary>
		/// DispId -522 is the standard OLE id for MouseIcon. TypeLibFunc 4 marks the member
		/// bindable, and this let_ form is the by-value property put.
		/// </summary>
		[DispId(-522)]
		[TypeLibFunc(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		void let_MouseIcon([MarshalAs(UnmanagedType.Interface), In, ComAliasName("stdole.IPictureDisp")] stdole.IPictureDisp pVal);

		[DispId(-512)]
		[TypeLibFunc(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[SpecialName]
		void let_Font([In, MarshalAs(UnmanagedType.Interface), ComAliasName("stdole.IFontDisp")] stdole.IFontDisp ppFont);

		/// <summary>
		/// TypeLibFunc 0x40 hides this member from type-library browsers. It returns a 32-bit int.
		/// </summary>
		[DispId(0x6a)]
		[TypeLibFunc(0x40)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int LongValue();

		[DispId(-552)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void AboutBox();

		[DispId(0x6c)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void OLEDrag();

		/// <summary>
		/// Without PreserveSig, a failing HRESULT from the control surfaces as a managed exception.
		/// </summary>
		[DispId(0x6e)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Refresh();
	}
}
