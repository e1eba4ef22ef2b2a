/*
 * Declares the plain-text control's dual COM interface, with Text as its default member. Each
 * method is dispatched through COM interop to the control.
 */
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Default interface of the plain-text control; member for member as fpTextClass.
	/// </summary>
	[TypeLibType(4160)]
	[Guid("5A2BF810-0235-11D2-880D-0000C0E5948C")]
	[ComImport]
	[DefaultMember("Text")]
	public interface IfpText
	{
		/// <summary>
		/// MouseIcon and Font use the same standard OLE DispIds (-522, -512) as on IfpLongInteger
		/// and IfpMask.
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
		/// AboutBox has DispId -552 on all three interfaces shown, the standard OLE id for that
		/// method.
		/// </summary>
		[DispId(-552)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void AboutBox();

		[DispId(97)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void OLEDrag();
	}
}
