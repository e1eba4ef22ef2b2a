/*
 * Receives calls through the _DfpLongInteger interface and re-raises each one as a .NET event on
 * the owning AxfpLongInteger. Each handler packs its arguments into an event-args object and calls
 * the matching Raise method on the parent, passing the parent as sender. It then copies every ref
 * argument back from that object, so values changed by subscribers reach the caller. The parent
 * reference set in the constructor is the only state, and every handler depends on it.
 */
using System;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using System.Drawing.Design;

namespace AxEditLib
{
	/// <summary>
	/// Handles the Interop event re-publishing from the _DfpLongInteger interface
	/// </summary>
    [ClassInterface(ClassInterfaceType.None)]
	public class AxfpLongIntegerEventMulticaster : EditLib._DfpLongInteger
	{
        /// <summary>
        /// Wrapper whose Raise methods receive every event. It is also passed as the sender.
        /// </summary>
        private AxfpLongInteger parent;

      
		/// <summary>
		/// The constructor does not check for null. A null parent makes the first handler call
		/// throw NullReferenceException.
		/// </summary>
		public AxfpLongIntegerEventMulticaster( AxfpLongInteger parent) 
		{
            this.parent = parent;
		}

        public virtual void Change()
        {
            // Change carries no data, so a fresh empty EventArgs is passed.
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnChange(parent,e);
        }

        public virtual void Advance(short direction, ref short autoAdvance)
        {
            _DfpLongInteger_AdvanceEvent e = new _DfpLongInteger_AdvanceEvent(direction, autoAdvance);
            parent.RaiseOnAdvance(parent,e);
            // direction is passed by value and only read. autoAdvance is ref, so whatever value a
            // subscriber leaves in e.autoAdvance becomes the caller's value.
            autoAdvance= e.autoAdvance;
        }

        public virtual void ButtonHit(ref short button, ref short newIndex)
        {
            _DfpLongInteger_ButtonHitEvent e = new _DfpLongInteger_ButtonHitEvent(button, newIndex);
            parent.RaiseOnButtonHit(parent, e);
            // Both button and newIndex are ref and are written back after the event, so a
            // subscriber may change either one.
            button = e.button;
            newIndex = e.newIndex;
        }

        public virtual void ChangeMode(ref short editMode)
        {
            _DfpLongInteger_ChangeModeEvent e = new _DfpLongInteger_ChangeModeEvent(editMode);
            parent.RaiseOnChangeMode(parent, e);
            // A subscriber can replace the edit mode through e.editMode, and that value is
            // returned to the caller.
            editMode = e.editMode;
        }


        public virtual void Click(ref short button)
        {
            _DfpLongInteger_ClickEvent e = new _DfpLongInteger_ClickEvent(button);
            parent.RaiseOnClickEvent(parent, e);
            // This calls RaiseOnClickEvent rather than a method named RaiseOnClick. The button
            // value is written back.
            button = e.button;
        }

        public virtual void DblClick(ref short button)
        {
            _DfpLongInteger_DblClickEvent e = new _DfpLongInteger_DblClickEvent(button);
            parent.RaiseOnDblClick(parent, e);
            button = e.button;
        }

        public virtual void InvalidData(ref int nextWnd)
        {
            _DfpLongInteger_InvalidDataEvent e = new _DfpLongInteger_InvalidDataEvent(nextWnd);
            parent.RaiseOnInvalidData(parent, e);
            // nextWnd is written back, so a subscriber can change it before the caller continues.
            nextWnd = e.nextWnd;
        }

        public virtual void UserError(short errorCode, ref short autoBeep)
        {
            _DfpLongInteger_UserErrorEvent e = new _DfpLongInteger_UserErrorEvent(errorCode, autoBeep);
            parent.RaiseOnUserError(parent, e);
            // errorCode is input only. autoBeep is the single value returned.
            autoBeep = e.autoBeep;
        }


        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DfpLongInteger_KeyDownEvent e = new _DfpLongInteger_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            // shift is passed by value and is not copied back. Only keyCode can be changed by a
            // subscriber.
            keyCode = e.keyCode;
        }

        public virtual void KeyPress(ref short keyAscii)
        {
            _DfpLongInteger_KeyPressEvent e = new _DfpLongInteger_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            // If a subscriber sets e.keyAscii to another value, the caller sees that value in
            // place of the typed one.
            keyAscii = e.keyAscii;
        }

        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DfpLongInteger_KeyUpEvent e = new _DfpLongInteger_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DfpLongInteger_MouseDownEvent e = new _DfpLongInteger_MouseDownEvent(button, shift, x, y);
            // All four mouse arguments are passed by value, so nothing a subscriber does to the
            // args object returns to the caller. The same holds for MouseMove and MouseUp.
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DfpLongInteger_MouseMoveEvent e = new _DfpLongInteger_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DfpLongInteger_MouseUpEvent e = new _DfpLongInteger_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        public virtual void OLECompleteDrag(ref int effect)
        {
            _DfpLongInteger_OLECompleteDragEvent e = new _DfpLongInteger_OLECompleteDragEvent(effect);
            parent.RaiseOnOLECompleteDrag(parent, e);
            // effect is the only argument, and it is written back after the event.
            effect = e.effect;
        }

        public virtual void OLEDragDrop( ref EditLib.fpDataObject data,ref int effect, ref short button, ref short shift, ref float x, ref float y)
        {
            _DfpLongInteger_OLEDragDropEvent e = new _DfpLongInteger_OLEDragDropEvent(data,effect, button, shift, x, y);
            parent.RaiseOnOLEDragDrop(parent, e);
            // All six arguments are ref, and each one is copied back, including the data object
            // reference itself.
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
        }

        public virtual void OLEDragOver(ref EditLib.fpDataObject data,ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            _DfpLongInteger_OLEDragOverEvent e = new _DfpLongInteger_OLEDragOverEvent(data,effect, button, shift, x, y, state);
            parent.RaiseOnOLEDragOver(parent, e);
            data = e.data;
            effect = e.effect;
            button = e.button;
            shift = e.shift;
            x = e.x;
            y = e.y;
            // This works like OLEDragDrop with one extra ref argument, state, which is also copied
            // back.
            state = e.state;
        }

        public virtual void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            _DfpLongInteger_OLEGiveFeedbackEvent e = new _DfpLongInteger_OLEGiveFeedbackEvent(effect, defaultCursors);
            parent.RaiseOnOLEGiveFeedback(parent, e);
            effect = e.effect;
            // Both effect and defaultCursors are ref and are returned from the args object.
            defaultCursors = e.defaultCursors;
        }

        public virtual void OLESetData(ref EditLib.fpDataObject data, ref short dataFormat)
        {
            _DfpLongInteger_OLESetDataEvent e = new _DfpLongInteger_OLESetDataEvent(data, dataFormat);
            parent.RaiseOnOLESetData(parent, e);
            data = e.data;
            // data and dataFormat are both written back after the event.
            dataFormat = e.dataFormat;
        }

        public virtual void OLEStartDrag(ref EditLib.fpDataObject data, ref int allowedEffects)
        {
            _DfpLongInteger_OLEStartDragEvent e = new _DfpLongInteger_OLEStartDragEvent(data, allowedEffects);
            parent.RaiseOnOLEStartDrag(parent, e);
            data = e.data;
            // A subscriber may swap the data object or narrow allowedEffects, and both are
            // returned to the caller.
            allowedEffects = e.allowedEffects;
        }

	}
}
