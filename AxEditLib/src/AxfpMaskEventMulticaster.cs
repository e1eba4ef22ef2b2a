/*
 * Forwards the events of the COM mask interface to the wrapping AxfpMask control, raising each one
 * as a .NET event with the control as sender. A handler builds an event-args object from its
 * arguments and calls the parent's matching Raise method. Once that call returns, it copies every
 * by-reference field back out of the object. The COM caller therefore sees any values that .NET
 * handlers changed. The only state is the parent reference, fixed at construction.
 */
namespace AxEditLib
{
    /// <summary>
    /// With no class interface generated, COM clients reach this object only through the interfaces
    /// it implements, here _DfpMask.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxfpMaskEventMulticaster : EditLib._DfpMask
    {
        /// <summary>
        /// Sender and target of every forwarded event. The constructor stores it unchecked, so a
        /// null parent only shows up on the first event raised.
        /// </summary>
        private AxfpMask parent;

        public AxfpMaskEventMulticaster(AxfpMask parent)
        {
            this.parent = parent;
        }

        public virtual void Change()
        {
            System.EventArgs e = new System.EventArgs();
            // Change carries no data, so a plain EventArgs is used and nothing is copied back.
            parent.RaiseOnChange(parent, e);
        }

        public virtual void Advance(short direction, ref short autoAdvance)
        {
            _DfpMask_AdvanceEvent e = new _DfpMask_AdvanceEvent(direction, autoAdvance);
            parent.RaiseOnAdvance(parent, e);
            // Only autoAdvance is written back; direction is passed by value, so handler changes
            // to it stay in the event object.
            autoAdvance = e.autoAdvance;
        }

        public virtual void ButtonHit(ref short button, ref short newIndex)
        {
            _DfpMask_ButtonHitEvent e = new _DfpMask_ButtonHitEvent(button, newIndex);
            parent.RaiseOnButtonHit(parent, e);
            // Both values are by-reference, so a handler can redirect the button and the index the
            // control moves to.
            button = e.button;
            newIndex = e.newIndex;
        }

        public virtual void ChangeMode(ref short editMode)
        {
            _DfpMask_ChangeModeEvent e = new _DfpMask_ChangeModeEvent(editMode);
            parent.RaiseOnChangeMode(parent, e);
            editMode = e.editMode;
        }

        public virtual void Click(ref short button)
        {
            _DfpMask_ClickEvent e = new _DfpMask_ClickEvent(button);
            parent.RaiseOnClickEvent(parent, e);
            button = e.button;
        }

        public virtual void DblClick(ref short button)
        {
            _DfpMask_DblClickEvent e = new _DfpMask_DblClickEvent(button);
            parent.RaiseOnDblClick(parent, e);
            button = e.button;
        }

        public virtual void InvalidData(ref int nextWnd)
        {
            _DfpMask_InvalidDataEvent e = new _DfpMask_InvalidDataEvent(nextWnd);
            parent.RaiseOnInvalidData(parent, e);
            // A handler can change nextWnd, and the control reads the new value once this method
            // returns.
            nextWnd = e.nextWnd;
        }

        public virtual void UserError(short errorCode, ref short autoBeep)
        {
            _DfpMask_UserErrorEvent e = new _DfpMask_UserErrorEvent(errorCode, autoBeep);
            parent.RaiseOnUserError(parent, e);
            // errorCode is input only; a handler answers by setting autoBeep, for example to
            // suppress the control's beep.
            autoBeep = e.autoBeep;
        }

        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DfpMask_KeyDownEvent e = new _DfpMask_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            // Only keyCode returns to the caller. If a handler sets keyCode to 0, the COM side
            // receives 0 instead of the pressed key's code.
            keyCode = e.keyCode;
        }

        public virtual void KeyPress(ref short keyAscii)
        {
            _DfpMask_KeyPressEvent e = new _DfpMask_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            // The character code goes back to the COM caller, so a handler can substitute a
            // different character for the one typed.
            keyAscii = e.keyAscii;
        }

        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DfpMask_KeyUpEvent e = new _DfpMask_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DfpMask_MouseDownEvent e = new _DfpMask_MouseDownEvent(button, shift, x, y);
            // Mouse arguments are all passed by value, so any changes handlers make to this event
            // object are discarded here and in MouseMove and MouseUp.
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DfpMask_MouseMoveEvent e = new _DfpMask_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DfpMask_MouseUpEvent e = new _DfpMask_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        public virtual void OLECompleteDrag(ref int effect)
        {
            _DfpMask_OLECompleteDragEvent e = new _DfpMask_OLECompleteDragEvent(effect);
            parent.RaiseOnOLECompleteDrag(parent, e);
            effect = e.effect;
        }

        public virtual void OLEDragDrop(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y)
        {
            _DfpMask_OLEDragDropEvent e = new _DfpMask_OLEDragDropEvent(data, effect, button, shift, x, y);
            parent.RaiseOnOLEDragDrop(parent, e);
            // All six arguments are copied back, including the data object reference, so a handler
            // may return a different object.
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }

        public virtual void OLEDragOver(ref EditLib.fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            _DfpMask_OLEDragOverEvent e = new _DfpMask_OLEDragOverEvent(data, effect, button, shift, x, y, state);
            parent.RaiseOnOLEDragOver(parent, e);
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
            // Same copy-back as OLEDragDrop, plus the drag state.
            state = e.state;
        }

        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            _DfpMask_OLEGiveFeedbackEvent e = new _DfpMask_OLEGiveFeedbackEvent(effect, defaultCursors);
            parent.RaiseOnOLEGiveFeedback(parent, e);
            effect = e.effect;
            // Both the effect and the default-cursor choice return to the caller.
            defaultCursors = e.defaultCursors;
        }

        public virtual void OLESetData(ref EditLib.fpDataObject data, ref short dataFormat)
        {
            _DfpMask_OLESetDataEvent e = new _DfpMask_OLESetDataEvent(data, dataFormat);
            parent.RaiseOnOLESetData(parent, e);
            data = e.data;
            // The data object and its format code both return to the caller.
            dataFormat = e.dataFormat;
        }

        public virtual void OLEStartDrag(ref EditLib.fpDataObject data, ref int allowedEffects)
        {
            _DfpMask_OLEStartDragEvent e = new _DfpMask_OLEStartDragEvent(data, allowedEffects);
            parent.RaiseOnOLEStartDrag(parent, e);
            data = e.data;
            // A handler can narrow or widen the allowed effects before the drag begins.
            allowedEffects = e.allowedEffects;
        }
    }
}
