/*
 * Declares the checkbox control's outgoing event interface and a matching delegate type for each
 * event. The interface is IDispatch-only (TypeLibType 4096 is FDispatchable without FDual), so the
 * control raises an event by Invoke with its DispId, and the sink method carrying that DispId
 * runs. PreserveSig leaves the void signatures as declared. Values a handler writes to ref
 * parameters travel back to the control after the call. The delegates copy each method's
 * parameters so a sink can forward arguments unchanged.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EditLib
{
	/// <summary>
	/// Event source interface of the checkbox control, dispatched through IDispatch;
	/// _DfpBoolean_SinkHelper implements it. The checkbox has no ButtonHit, ChangeMode or
	/// InvalidData events; the others keep the DispIds of the sibling _DfpX interfaces.
	/// </summary>
	[Guid("DD55D142-EBF7-11D0-8810-0000C0E5948C")]
	[TypeLibType(4096)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	public interface _DfpBoolean
	{
		/// <summary>
		/// Change has no arguments, so nothing flows back to the control from this event.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void Change();

		/// <summary>
		/// Direction is by value; only AutoAdvance, being ref, carries the handler's answer back.
		/// </summary>
		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void Advance(short Direction, ref short AutoAdvance);

		/// <summary>
		/// Button is ref even for a click, so a handler's write to it is returned.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void Click(ref short Button);

		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void DblClick(ref short Button);

		/// <summary>
		/// ErrorCode is read-only to the handler; AutoBeep is the only value sent back.
		/// </summary>
		[DispId(8)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void UserError(short ErrorCode, ref short AutoBeep);

		/// <summary>
		/// DispIds -602 to -607 are the standard OLE ids for key and mouse events.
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
		/// X and Y are aliased to stdole pixel types and passed as int, while the OLE drag events
		/// pass X and Y as float.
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

		/// <summary>
		/// [In][Out] with ref marshals Effect both into the handler and back to the control.
		/// </summary>
		[DispId(11)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLECompleteDrag([In][Out] ref int Effect);

		/// <summary>
		/// Data is marshaled as an interface pointer; being ref, a handler may hand a different
		/// object back.
		/// </summary>
		[DispId(12)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEDragDrop([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref int Effect, [In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float X, [In][Out] ref float Y);

		/// <summary>
		/// State is the one argument OLEDragOver adds to the OLEDragDrop list.
		/// </summary>
		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEDragOver([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref int Effect, [In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float X, [In][Out] ref float Y, [In][Out] ref short State);

		/// <summary>
		/// Both Effect and DefaultCursors return the handler's values to the control.
		/// </summary>
		[DispId(14)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEGiveFeedback([In][Out] ref int Effect, [In][Out] ref bool DefaultCursors);

		[DispId(15)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLESetData([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref short DataFormat);

		/// <summary>
		/// The value the handler leaves in AllowedEffects is returned to the control.
		/// </summary>
		[DispId(16)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[PreserveSig]
		void OLEStartDrag([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref int AllowedEffects);
	}

	// One delegate per _DfpBoolean event, with the same parameters; the sink helper's fields hold them.

	[ComVisible(false)]
	public delegate void _DfpBoolean_ChangeEventHandler();

	/// <summary>
	/// ComVisible(false) keeps these delegate types out of what COM sees; only managed handlers use
	/// them.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpBoolean_AdvanceEventHandler(short Direction, ref short AutoAdvance);

	[ComVisible(false)]
	public delegate void _DfpBoolean_ClickEventHandler(ref short Button);

	[ComVisible(false)]
	public delegate void _DfpBoolean_DblClickEventHandler(ref short Button);

	/// <summary>
	/// ErrorCode stays by value here too, matching UserError so arguments pass straight through.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpBoolean_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);

	[ComVisible(false)]
	public delegate void _DfpBoolean_KeyDownEventHandler(ref short KeyCode, short Shift);

	[ComVisible(false)]
	public delegate void _DfpBoolean_KeyPressEventHandler(ref short KeyAscii);

	[ComVisible(false)]
	public delegate void _DfpBoolean_KeyUpEventHandler(ref short KeyCode, short Shift);

	/// <summary>
	/// The ComAliasName attributes only repeat the interface's metadata; a managed call passes
	/// plain ints.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpBoolean_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

	[ComVisible(false)]
	public delegate void _DfpBoolean_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

	[ComVisible(false)]
	public delegate void _DfpBoolean_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

	[ComVisible(false)]
	public delegate void _DfpBoolean_OLECompleteDragEventHandler([In][Out] ref int Effect);

	/// <summary>
	/// Data keeps MarshalAs(Interface) and In/Out so the signature lines up with OLEDragDrop.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpBoolean_OLEDragDropEventHandler([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref int Effect, [In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float X, [In][Out] ref float Y);

	[ComVisible(false)]
	public delegate void _DfpBoolean_OLEDragOverEventHandler([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref int Effect, [In][Out] ref short Button, [In][Out] ref short Shift, [In][Out] ref float X, [In][Out] ref float Y, [In][Out] ref short State);

	[ComVisible(false)]
	public delegate void _DfpBoolean_OLEGiveFeedbackEventHandler([In][Out] ref int Effect, [In][Out] ref bool DefaultCursors);

	[ComVisible(false)]
	public delegate void _DfpBoolean_OLESetDataEventHandler([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref short DataFormat);

	/// <summary>
	/// Like every delegate here it returns void, so results reach the control only through ref
	/// parameters.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DfpBoolean_OLEStartDragEventHandler([In][Out][MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In][Out] ref int AllowedEffects);
}
