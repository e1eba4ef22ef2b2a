/*
 * Declares the managed view of the event sets for two COM controls, one for each dispatch
 * interface. Both interfaces carry the same events with the same DispIds and parameter lists, and
 * they differ in their GUID. Each event has a matching delegate type with the same parameters, so
 * managed code can bind a handler per event. The three enums give names to small integer settings
 * for OLE drag and drop.
 */
namespace EditLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Maps a COM dispatch-only event interface, identified by this GUID. InterfaceIsIDispatch
    /// means calls reach the members through IDispatch::Invoke using each DispId, not through
    /// vtable slots, so the DispId values must stay exactly as declared. Member order in this body
    /// does not matter. Change is listed first although its DispId is 3.
    /// </summary>
    [ComImport, Guid("9C40F052-0D27-11D2-8810-0000C0E5948C"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DfpMask
    {
        


        /// <summary>
        /// InternalCall with MethodCodeType.Runtime means no managed body exists; the runtime
        /// supplies the call. The same attribute pattern repeats on every member below. Change
        /// carries no arguments, so a handler learns only that the event fired.
        /// </summary>
        [
        DispId(3), 
        MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Change();
        /// <summary>
        /// Direction arrives by value, while AutoAdvance is by reference, so a handler's assignment
        /// to AutoAdvance is passed back to the caller of the event.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void Advance(short Direction, ref short AutoAdvance);
        /// <summary>
        /// Both Button and NewIndex are by reference, so a handler can read them and also hand
        /// changed values back to the caller.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void ButtonHit(ref short Button, ref short NewIndex);
        /// <summary>
        /// EditMode is passed by reference, so a handler may replace the mode value the caller sees
        /// when the call returns.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void ChangeMode(ref short EditMode);
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void Click(ref short Button);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void DblClick(ref short Button);
        /// <summary>
        /// NextWnd is a 32-bit by-reference value, unlike the 16-bit short used by most other
        /// arguments here.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void InvalidData(ref int NextWnd);
        /// <summary>
        /// ErrorCode is read-only to the handler; AutoBeep is by reference and can be changed
        /// before the call returns.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void UserError(short ErrorCode, ref short AutoBeep);
        /// <summary>
        /// DispIds -602 to -607 are the standard OLE stock-event ids for KeyDown, KeyPress, KeyUp,
        /// MouseDown, MouseMove and MouseUp, so containers that handle stock events find these by
        /// id. KeyCode is by reference and Shift by value.
        /// </summary>
        [DispId(-602), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void KeyDown(ref short KeyCode, short Shift);
        [DispId(-603), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void KeyPress(ref short KeyAscii);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-604)]
void KeyUp(ref short KeyCode, short Shift);
        /// <summary>
        /// X and Y are 32-bit ints tagged with the stdole pixel-coordinate aliases, so the mouse
        /// events carry whole-pixel positions. The OLE drag events below carry floats instead.
        /// </summary>
        [DispId(-605), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-606)]
void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [DispId(-607), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        /// <summary>
        /// Effect is marked In and Out as well as ref, so its value is marshaled into the handler
        /// and back out when the call ends.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void OLECompleteDrag([In, Out] ref int Effect);
        /// <summary>
        /// Every argument, including the fpDataObject interface reference, is In/Out by reference,
        /// so a handler may swap the data object or change Effect, Button, Shift and the float X
        /// and Y before they return to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(12)]
void OLEDragDrop([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        /// <summary>
        /// Takes the same arguments as OLEDragDrop plus a by-reference State short.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void OLEDragOver([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
        /// <summary>
        /// DefaultCursors is a by-reference bool that the handler may set before returning.
        /// </summary>
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void OLEGiveFeedback([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void OLESetData([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);
        /// <summary>
        /// 0x10 is DispId 16, the next id after OLESetData's 15.
        /// </summary>
        [DispId(0x10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OLEStartDrag([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegate types out of what is exposed to COM; they exist for
    /// managed handlers only. Each delegate repeats the parameter list of the _DfpMask member of
    /// the same name, including ref and marshaling attributes, so a handler can match the event's
    /// call exactly.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpMask_AdvanceEventHandler(short Direction, ref short AutoAdvance);

    [ComVisible(false)]
    public delegate void _DfpMask_ButtonHitEventHandler(ref short Button, ref short NewIndex);

    /// <summary>
    /// Takes no parameters, like the Change member it pairs with.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpMask_ChangeEventHandler();

    [ComVisible(false)]
    public delegate void _DfpMask_ChangeModeEventHandler(ref short EditMode);

    [ComVisible(false)]
    public delegate void _DfpMask_ClickEventHandler(ref short Button);

    [ComVisible(false)]
    public delegate void _DfpMask_DblClickEventHandler(ref short Button);

    [ComVisible(false)]
    public delegate void _DfpMask_InvalidDataEventHandler(ref int NextWnd);

    [ComVisible(false)]
    public delegate void _DfpMask_KeyDownEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DfpMask_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DfpMask_KeyUpEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DfpMask_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpMask_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpMask_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpMask_OLECompleteDragEventHandler([In, Out] ref int Effect);

/// <summary>
/// Keeps the In/Out ref marshaling of OLEDragDrop, so changes a handler makes to the data object or
/// coordinates reach the caller.
/// </summary>
[ComVisible(false)]
    public delegate void _DfpMask_OLEDragDropEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void _DfpMask_OLEDragOverEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);

    [ComVisible(false)]
    public delegate void _DfpMask_OLEGiveFeedbackEventHandler([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);

    [ComVisible(false)]
    public delegate void _DfpMask_OLESetDataEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);

    [ComVisible(false)]
    public delegate void _DfpMask_OLEStartDragEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);

    [ComVisible(false)]
    public delegate void _DfpMask_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);



/// <summary>
/// Members take implicit values in order: fpOLEBoolDropNone is 0 and fpOLEBoolDropManual is 1.
/// </summary>
public enum __MIDL___MIDL_itf_AtlEdit_0000_0001
    {
        fpOLEBoolDropNone,
        fpOLEBoolDropManual
    }

    /// <summary>
    /// Implicit values: fpOLEDropNone is 0, fpOLEDropManual is 1 and fpOLEDropAutomatic is 2. The
    /// first two names line up numerically with the two-member enum above.
    /// </summary>
    public enum __MIDL___MIDL_itf_AtlEdit_0000_0002
    {
        fpOLEDropNone,
        fpOLEDropManual,
        fpOLEDropAutomatic
    }

    /// <summary>
    /// Implicit values: fpOLEDragManual is 0 and fpOLEDragAutomatic is 1.
    /// </summary>
    public enum __MIDL___MIDL_itf_AtlEdit_0000_0003
    {
        fpOLEDragManual,
        fpOLEDragAutomatic
    }

    /// <summary>
    /// Second dispatch-only event interface under its own GUID. Each member has the same name,
    /// DispId and parameter list as in _DfpMask, so a change made to one interface has to be
    /// mirrored in the other to keep the two event sets alike.
    /// </summary>
    [ComImport, Guid("5A2BF811-0235-11D2-880D-0000C0E5948C"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DfpText
    {
        
        /// <summary>
        /// DispId 3 is used here as well, so Change is matched by id exactly as in the mask
        /// interface.
        /// </summary>
        [
        DispId(3), 
        MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Change();
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void Advance(short Direction, ref short AutoAdvance);
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void ButtonHit(ref short Button, ref short NewIndex);
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void ChangeMode(ref short EditMode);
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void Click(ref short Button);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void DblClick(ref short Button);
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void InvalidData(ref int NextWnd);
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void UserError(short ErrorCode, ref short AutoBeep);
        /// <summary>
        /// The same standard stock-event DispIds as the mask interface appear here, from -602 for
        /// KeyDown through -607 for MouseUp.
        /// </summary>
        [DispId(-602), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void KeyDown(ref short KeyCode, short Shift);
        [DispId(-603), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void KeyPress(ref short KeyAscii);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-604)]
void KeyUp(ref short KeyCode, short Shift);
        [DispId(-605), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-606)]
void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [DispId(-607), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void OLECompleteDrag([In, Out] ref int Effect);
        /// <summary>
        /// The arguments match the mask interface's OLEDragDrop one for one, including the In/Out
        /// by-reference marshaling of the data object.
        /// </summary>
        [DispId(12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void OLEDragDrop([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void OLEDragOver([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
void OLEGiveFeedback([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
void OLESetData([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);
        /// <summary>
        /// DispId 0x10 (16) follows OLESetData's 15, which keeps the id numbering in step with
        /// _DfpMask.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10)]
        void OLEStartDrag([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);
    }

    /// <summary>
    /// Delegates for the _DfpText events are also hidden from COM, and each repeats the parameter
    /// list of the _DfpText member of the same name. They are signature-identical to the _DfpMask
    /// delegates, yet as separate delegate types they are not interchangeable without conversion.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpText_AdvanceEventHandler(short Direction, ref short AutoAdvance);

    [ComVisible(false)]
    public delegate void _DfpText_ButtonHitEventHandler(ref short Button, ref short NewIndex);

    [ComVisible(false)]
    public delegate void _DfpText_ChangeEventHandler();

    [ComVisible(false)]
    public delegate void _DfpText_ChangeModeEventHandler(ref short EditMode);

    [ComVisible(false)]
    public delegate void _DfpText_ClickEventHandler(ref short Button);

    [ComVisible(false)]
    public delegate void _DfpText_DblClickEventHandler(ref short Button);

    [ComVisible(false)]
    public delegate void _DfpText_InvalidDataEventHandler(ref int NextWnd);

    [ComVisible(false)]
    public delegate void _DfpText_KeyDownEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DfpText_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DfpText_KeyUpEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DfpText_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpText_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpText_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpText_OLECompleteDragEventHandler([In, Out] ref int Effect);

    [ComVisible(false)]
    public delegate void _DfpText_OLEDragDropEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void _DfpText_OLEDragOverEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int Effect, [In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y, [In, Out] ref short State);

    [ComVisible(false)]
    public delegate void _DfpText_OLEGiveFeedbackEventHandler([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);

    [ComVisible(false)]
    public delegate void _DfpText_OLESetDataEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref short DataFormat);

    [ComVisible(false)]
    public delegate void _DfpText_OLEStartDragEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref fpDataObject Data, [In, Out] ref int AllowedEffects);

    /// <summary>
    /// ErrorCode goes in by value and AutoBeep by reference, the same as the mask version of
    /// UserError.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpText_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);
}
