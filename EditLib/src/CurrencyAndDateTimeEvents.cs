/*
 * Declares two dispatch-only COM event interfaces, _DfpCurrency and _DfpDateTime, and one delegate
 * per event with a matching parameter list. Callers reach the interface methods through IDispatch
 * by DispId, so each method's DispId decides which event it receives, not its position.
 * _DfpDateTime adds PopUp and PopUpClose and moves UserError to a different DispId, so members
 * cannot be copied between the two interfaces unchanged. By-reference parameters let a handler
 * pass changed values back to whoever raised the event. CS1591 is disabled so that these public
 * members without XML documentation raise no warnings.
 */
#pragma warning disable CS1591

namespace EditLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport marks this as an existing COM type identified by the Guid below.
    /// InterfaceIsIDispatch means every call arrives through IDispatch::Invoke and is matched by
    /// DispId rather than by vtable slot. Changing a DispId reroutes that event to another method
    /// or drops it.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("DD55D140-EBF7-11D0-8810-0000C0E5948C")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DfpCurrency
    {
        /// <summary>
        /// Change is declared first but has DispId 3, because declaration order means nothing here.
        /// Members may be reordered safely but not renumbered. PreserveSig keeps each signature as
        /// written instead of wrapping it around an HRESULT, and InternalCall lets the runtime
        /// supply the body, which is why none appears.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Change();

        /// <summary>
        /// Direction is passed by value, so it is input only. AutoAdvance is by reference, so a
        /// value the handler assigns to it goes back to the caller.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Advance(short Direction, ref short AutoAdvance);

        /// <summary>
        /// Both Button and NewIndex are by reference, so the handler may read and overwrite either
        /// one.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ButtonHit(ref short Button, ref short NewIndex);

        /// <summary>
        /// EditMode is by reference, so a handler can replace the mode value it receives.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ChangeMode(ref short EditMode);

        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click(ref short Button);

        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DblClick(ref short Button);

        /// <summary>
        /// NextWnd is an int rather than the short used by most other parameters, and it is by
        /// reference, so the handler can return a different value.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void InvalidData(ref int NextWnd);

        /// <summary>
        /// UserError has DispId 8 in this interface but 9 in _DfpDateTime, where DispId 8 is PopUp.
        /// A sink built for one interface would therefore map a DispId 8 call from the other to the
        /// wrong event. ErrorCode is input only, while AutoBeep can be written back.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UserError(short ErrorCode, ref short AutoBeep);

        /// <summary>
        /// DispIds -602 to -607 are the standard OLE dispatch IDs for KeyDown, KeyPress, KeyUp,
        /// MouseDown, MouseMove and MouseUp. Both interfaces use these same fixed numbers for these
        /// six events.
        /// </summary>
        [DispId(-602)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyDown(ref short KeyCode, short Shift);

        /// <summary>
        /// KeyAscii is by reference, so a handler can substitute another character code that is
        /// passed back to the caller.
        /// </summary>
        [DispId(-603)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);

        [DispId(-604)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyUp(ref short KeyCode, short Shift);

        /// <summary>
        /// ComAliasName keeps the stdole OLE_XPOS_PIXELS and OLE_YPOS_PIXELS type names for
        /// type-library purposes. Managed code sees plain ints, and Button and Shift are input
        /// only.
        /// </summary>
        [DispId(-605)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        [DispId(-606)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        [DispId(-607)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        /// <summary>
        /// The OLE drag members use DispIds 11 to 16, the same numbers in both interfaces. Every
        /// parameter is marked In and Out and passed by reference, so each value travels to the
        /// handler and back.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLECompleteDrag([In] [Out] ref int Effect);

        /// <summary>
        /// Data is marshaled as a COM interface pointer and passed by reference, so a handler may
        /// replace the object. X and Y are floats here, unlike the int pixel aliases on the mouse
        /// events, so the two sets of coordinates should not be mixed without checking their units.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEDragDrop([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int Effect, [In] [Out] ref short Button, [In] [Out] ref short Shift, [In] [Out] ref float X, [In] [Out] ref float Y);

        /// <summary>
        /// Takes the same parameters as OLEDragDrop plus a trailing by-reference State value.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEDragOver([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int Effect, [In] [Out] ref short Button, [In] [Out] ref short Shift, [In] [Out] ref float X, [In] [Out] ref float Y, [In] [Out] ref short State);

        /// <summary>
        /// DefaultCursors is a by-reference bool, so a handler can switch it and the changed value
        /// is returned along with Effect.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEGiveFeedback([In] [Out] ref int Effect, [In] [Out] ref bool DefaultCursors);

        /// <summary>
        /// DataFormat travels with Data in both directions, so the handler can change both the
        /// object and the format number.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLESetData([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref short DataFormat);

        [DispId(16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEStartDrag([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int AllowedEffects);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegates out of any exported type library. Each delegate
    /// repeats the parameter list of the same-named _DfpCurrency method, including ref and
    /// marshaling attributes, so any edit to one must be mirrored in the other.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpCurrency_AdvanceEventHandler(short Direction, ref short AutoAdvance);

    [ComVisible(false)]
    public delegate void _DfpCurrency_ButtonHitEventHandler(ref short Button, ref short NewIndex);

    /// <summary>
    /// Matches Change, which carries no arguments, so a handler learns only that the event
    /// happened.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpCurrency_ChangeEventHandler();

    [ComVisible(false)]
    public delegate void _DfpCurrency_ChangeModeEventHandler(ref short EditMode);

    [ComVisible(false)]
    public delegate void _DfpCurrency_ClickEventHandler(ref short Button);

    [ComVisible(false)]
    public delegate void _DfpCurrency_DblClickEventHandler(ref short Button);

    [ComVisible(false)]
    public delegate void _DfpCurrency_InvalidDataEventHandler(ref int NextWnd);

    [ComVisible(false)]
    public delegate void _DfpCurrency_KeyDownEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DfpCurrency_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DfpCurrency_KeyUpEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DfpCurrency_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpCurrency_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpCurrency_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpCurrency_OLECompleteDragEventHandler([In] [Out] ref int Effect);

    /// <summary>
    /// The MarshalAs and In/Out attributes are repeated from OLEDragDrop so that the delegate
    /// marshals Data and the by-reference values the same way the interface method does.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpCurrency_OLEDragDropEventHandler([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int Effect, [In] [Out] ref short Button, [In] [Out] ref short Shift, [In] [Out] ref float X, [In] [Out] ref float Y);

    [ComVisible(false)]
    public delegate void _DfpCurrency_OLEDragOverEventHandler([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int Effect, [In] [Out] ref short Button, [In] [Out] ref short Shift, [In] [Out] ref float X, [In] [Out] ref float Y, [In] [Out] ref short State);

    [ComVisible(false)]
    public delegate void _DfpCurrency_OLEGiveFeedbackEventHandler([In] [Out] ref int Effect, [In] [Out] ref bool DefaultCursors);

    [ComVisible(false)]
    public delegate void _DfpCurrency_OLESetDataEventHandler([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref short DataFormat);

    [ComVisible(false)]
    public delegate void _DfpCurrency_OLEStartDragEventHandler([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int AllowedEffects);

    /// <summary>
    /// The delegates are listed alphabetically, and UserError comes last. Delegates carry no
    /// DispId, so their order has no effect.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpCurrency_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);

    /// <summary>
    /// Uses a different Guid from _DfpCurrency, so the two are separate COM types even though most
    /// of their members match. DispIds here cover every number from 1 to 16, while _DfpCurrency
    /// leaves 9 and 10 unused.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("DD55D139-EBF7-11D0-8810-0000C0E5948C")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _DfpDateTime
    {
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Change();

        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Advance(short Direction, ref short AutoAdvance);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ButtonHit(ref short Button, ref short NewIndex);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ChangeMode(ref short EditMode);

        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click(ref short Button);

        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DblClick(ref short Button);

        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void InvalidData(ref int NextWnd);

        /// <summary>
        /// UserError is DispId 9 here, against 8 in _DfpCurrency. This is the one shared event
        /// whose number differs between the two interfaces.
        /// </summary>
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UserError(short ErrorCode, ref short AutoBeep);

        /// <summary>
        /// PopUp takes DispId 8, and Cancel is by reference, so a handler can return a value to the
        /// caller.
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PopUp(ref short Cancel);

        /// <summary>
        /// PopUpClose fills DispId 10 and takes no arguments. Together with PopUp it gives this
        /// interface two events that _DfpCurrency lacks.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PopUpClose();

        [DispId(-602)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyDown(ref short KeyCode, short Shift);

        [DispId(-603)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);

        [DispId(-604)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyUp(ref short KeyCode, short Shift);

        [DispId(-605)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        [DispId(-606)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        [DispId(-607)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLECompleteDrag([In] [Out] ref int Effect);

        [DispId(12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEDragDrop([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int Effect, [In] [Out] ref short Button, [In] [Out] ref short Shift, [In] [Out] ref float X, [In] [Out] ref float Y);

        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEDragOver([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int Effect, [In] [Out] ref short Button, [In] [Out] ref short Shift, [In] [Out] ref float X, [In] [Out] ref float Y, [In] [Out] ref short State);

        [DispId(14)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEGiveFeedback([In] [Out] ref int Effect, [In] [Out] ref bool DefaultCursors);

        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLESetData([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref short DataFormat);

        [DispId(16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void OLEStartDrag([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int AllowedEffects);
    }

    /// <summary>
    /// These delegates repeat the _DfpCurrency delegates' signatures but are distinct types. C#
    /// does not convert between delegate types with identical signatures, so a _DfpCurrency handler
    /// delegate cannot be passed where a _DfpDateTime one is expected.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpDateTime_AdvanceEventHandler(short Direction, ref short AutoAdvance);

    [ComVisible(false)]
    public delegate void _DfpDateTime_ButtonHitEventHandler(ref short Button, ref short NewIndex);

    [ComVisible(false)]
    public delegate void _DfpDateTime_ChangeEventHandler();

    [ComVisible(false)]
    public delegate void _DfpDateTime_ChangeModeEventHandler(ref short EditMode);

    [ComVisible(false)]
    public delegate void _DfpDateTime_ClickEventHandler(ref short Button);

    [ComVisible(false)]
    public delegate void _DfpDateTime_DblClickEventHandler(ref short Button);

    [ComVisible(false)]
    public delegate void _DfpDateTime_InvalidDataEventHandler(ref int NextWnd);

    [ComVisible(false)]
    public delegate void _DfpDateTime_KeyDownEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DfpDateTime_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DfpDateTime_KeyUpEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DfpDateTime_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpDateTime_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpDateTime_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int X, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int Y);

    [ComVisible(false)]
    public delegate void _DfpDateTime_OLECompleteDragEventHandler([In] [Out] ref int Effect);

    /// <summary>
    /// The marshaling attributes match the _DfpDateTime OLEDragDrop method, not just its parameter
    /// types.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpDateTime_OLEDragDropEventHandler([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int Effect, [In] [Out] ref short Button, [In] [Out] ref short Shift, [In] [Out] ref float X, [In] [Out] ref float Y);

    [ComVisible(false)]
    public delegate void _DfpDateTime_OLEDragOverEventHandler([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int Effect, [In] [Out] ref short Button, [In] [Out] ref short Shift, [In] [Out] ref float X, [In] [Out] ref float Y, [In] [Out] ref short State);

    [ComVisible(false)]
    public delegate void _DfpDateTime_OLEGiveFeedbackEventHandler([In] [Out] ref int Effect, [In] [Out] ref bool DefaultCursors);

    [ComVisible(false)]
    public delegate void _DfpDateTime_OLESetDataEventHandler([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref short DataFormat);

    [ComVisible(false)]
    public delegate void _DfpDateTime_OLEStartDragEventHandler([MarshalAs(UnmanagedType.Interface)] [In] [Out] ref fpDataObject Data, [In] [Out] ref int AllowedEffects);

    /// <summary>
    /// PopUpClose and PopUp have no _DfpCurrency counterpart, matching the two extra interface
    /// members.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpDateTime_PopUpCloseEventHandler();

    [ComVisible(false)]
    public delegate void _DfpDateTime_PopUpEventHandler(ref short Cancel);

    /// <summary>
    /// Same signature as the _DfpCurrency UserError delegate. It pairs with the DispId 9 method of
    /// _DfpDateTime, not the DispId 8 one.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DfpDateTime_UserErrorEventHandler(short ErrorCode, ref short AutoBeep);
}
