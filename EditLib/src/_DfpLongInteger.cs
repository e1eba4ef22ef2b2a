/*
 * Declares the IDispatch event interface for a second edit control type, with the same members,
 * signatures and DispIds as _DfpDoubleSingle; only the GUID differs. Incoming events are
 * dispatched by DispId, and ref arguments are written back to the caller. A change to a DispId or
 * signature here has to be made in the matching delegate types below as well, or handlers stop
 * matching.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// This GUID differs from _DfpDoubleSingle's, and COM matches interfaces by GUID alone, so the
	/// two must never be set equal.
	/// </summary>
	[Guid("DD55D13E-EBF7-11D0-8810-0000C0E5948C")]
	[TypeLibType(4096)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface _DfpLongInteger
	{
		/// <summary>
		/// DispId 3 is what routes Change here; declaration order has no effect on dispatch.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void Change();

		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void Advance(short Direction, ref short AutoAdvance);

		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void ButtonHit(ref short Button, ref short NewIndex);

		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void ChangeMode(ref short EditMode);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void Click(ref short Button);

		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void DblClick(ref short Button);

		[DispId(7)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void InvalidData(ref int NextWnd);

		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void UserError(short ErrorCode, ref short AutoBeep);

		/// <summary>
		/// The standard OLE key event DispIds (-602 to -604) keep these members matched to the
		/// stock KeyDown, KeyPress and KeyUp events.
		/// </summary>
		[DispId(-602)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void KeyDown(ref short KeyCode, short Shift);

		[DispId(-603)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void KeyPress(ref short KeyAscii);

		[DispId(-604)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void KeyUp(ref short KeyCode, short Shift);

		/// <summary>
		/// The mouse events use the standard DispIds -605 to -607 and pass integer pixel
		/// coordinates by value.
		/// </summary>
		[DispId(-605)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

		[DispId(-606)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

		[DispId(-607)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

		[DispId(11)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLECompleteDrag([In][Out] ref int Effect);

		/// <summary>
		/// OLEDragDrop passes the data object as a COM interface pointer, and every argument is
		/// in/out.
		/// </summary>
		[DispId(12)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEDragDrop(
			[In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data,
			[In][Out] ref int Effect,
			[In][Out] ref short Button,
			[In][Out] ref short Shift,
			[In][Out] ref float X,
			[In][Out] ref float Y);

		/// <summary>
		/// OLEDragOver differs from OLEDragDrop only by the trailing in/out State argument.
		/// </summary>
		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEDragOver(
			[In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data,
			[In][Out] ref int Effect,
			[In][Out] ref short Button,
			[In][Out] ref short Shift,
			[In][Out] ref float X,
			[In][Out] ref float Y,
			[In][Out] ref short State);

		/// <summary>
		/// Both OLEGiveFeedback arguments are in/out, so a handler may alter Effect and
		/// DefaultCursors.
		/// </summary>
		[DispId(14)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEGiveFeedback([In][Out] ref int Effect, [In][Out] ref bool DefaultCursors);

		[DispId(15)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLESetData([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref short DataFormat);

		[DispId(16)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEStartDrag([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref int AllowedEffects);
	}
}
