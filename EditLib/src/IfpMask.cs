/*
 * Declares the masked-input control's dual COM interface. Its calls go through COM interop to the
 * control, and it has no DefaultMember, unlike IfpLongInteger and IfpText.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Default interface of the masked-input control; member for member as fpMaskClass.
	/// </summary>
	[TypeLibType(4160)]
	[Guid("9C40F051-0D27-11D2-8810-0000C0E5948C")]
	[ComImport]
	public interface IfpMask
	{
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

		[DispId(-552)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void AboutBox();

		/// <summary>
		/// OLEDrag is 0x6b here, 0x6c on IfpLongInteger and 97 on IfpText, so a late-bound call
		/// must use the id of the interface in hand.
		/// </summary>
		[DispId(0x6b)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void OLEDrag();
	}
}
