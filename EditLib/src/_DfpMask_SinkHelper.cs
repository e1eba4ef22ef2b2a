/*
 * Receives events raised through the _DfpMask interface and hands each one to a public delegate
 * field that other code fills in. Every event method checks its own delegate field and, if it is
 * non-null, calls it with the same arguments in the same order. If the field is null, the call
 * does nothing and any ref arguments go back to the caller unchanged. Ref parameters are the only
 * way a handler returns values to the caller; by-value parameters are copies the handler can read
 * but not pass back. The fields share no other state, and m_dwCookie is only stored here, starting
 * at 0.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
    /// <summary>
    /// FHidden marks the type hidden in its type library, and ClassInterfaceType.None stops COM
    /// interop from producing a class interface, so COM callers reach the object only through
    /// _DfpMask.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DfpMask_SinkHelper : _DfpMask
    {
        /// <summary>
        /// Each delegate field holds the handler for the event method of the same name; because the
        /// fields are public and assigned directly, setting one replaces any earlier handler unless
        /// the caller combines delegates before assigning.
        /// </summary>
        public _DfpMask_ChangeEventHandler m_ChangeDelegate;

        public _DfpMask_AdvanceEventHandler m_AdvanceDelegate;

        public _DfpMask_ButtonHitEventHandler m_ButtonHitDelegate;

        public _DfpMask_ChangeModeEventHandler m_ChangeModeDelegate;

        public _DfpMask_ClickEventHandler m_ClickDelegate;

        public _DfpMask_DblClickEventHandler m_DblClickDelegate;

        public _DfpMask_InvalidDataEventHandler m_InvalidDataDelegate;

        public _DfpMask_UserErrorEventHandler m_UserErrorDelegate;

        public _DfpMask_KeyDownEventHandler m_KeyDownDelegate;

        public _DfpMask_KeyPressEventHandler m_KeyPressDelegate;

        public _DfpMask_KeyUpEventHandler m_KeyUpDelegate;

        public _DfpMask_MouseDownEventHandler m_MouseDownDelegate;

        public _DfpMask_MouseMoveEventHandler m_MouseMoveDelegate;

        public _DfpMask_MouseUpEventHandler m_MouseUpDelegate;

        public _DfpMask_OLECompleteDragEventHandler m_OLECompleteDragDelegate;

        public _DfpMask_OLEDragDropEventHandler m_OLEDragDropDelegate;

        public _DfpMask_OLEDragOverEventHandler m_OLEDragOverDelegate;

        public _DfpMask_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;

        public _DfpMask_OLESetDataEventHandler m_OLESetDataDelegate;

        public _DfpMask_OLEStartDragEventHandler m_OLEStartDragDelegate;

        /// <summary>
        /// Nothing in this class reads or changes this value after the constructor sets it to 0.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Change has no parameters, so its handler can react to the event but cannot return
        /// anything to the caller.
        /// </summary>
        public void Change()
        {
            // Without this null check, an event with no handler attached would throw
            // NullReferenceException; every method below uses the same check.
            if ((!(this.m_ChangeDelegate == null)))
            {
                // An exception thrown by the handler is not caught here and propagates to whoever
                // called the event method.
                this.m_ChangeDelegate();
                return;
            }
        }

        /// <summary>
        /// The handler may write autoAdvance; its value is passed back to the component through the ref
        /// parameter.
        /// </summary>
        public void Advance(short direction, ref short autoAdvance)
        {
            if ((!(this.m_AdvanceDelegate == null)))
            {
                this.m_AdvanceDelegate(direction, ref autoAdvance);
                return;
            }
        }

        /// <summary>
        /// Both button and newIndex are passed by ref, so a handler may rewrite either one and the
        /// caller reads the new values after the call.
        /// </summary>
        public void ButtonHit(ref short button, ref short newIndex)
        {
            if ((!(this.m_ButtonHitDelegate == null)))
            {
                this.m_ButtonHitDelegate(ref button, ref newIndex);
                return;
            }
        }

        public void ChangeMode(ref short mode)
        {
            if ((!(this.m_ChangeModeDelegate == null)))
            {
                this.m_ChangeModeDelegate(ref mode);
                return;
            }
        }

        /// <summary>
        /// button is passed by ref here and in DblClick, so a value the handler assigns replaces
        /// the one the caller passed in.
        /// </summary>
        public void Click(ref short button)
        {
            if ((!(this.m_ClickDelegate == null)))
            {
                this.m_ClickDelegate(ref button);
                return;
            }
        }

        public void DblClick(ref short button)
        {
            if ((!(this.m_DblClickDelegate == null)))
            {
                this.m_DblClickDelegate(ref button);
                return;
            }
        }

        /// <summary>
        /// Changes the handler makes to nextWnd are passed back through the ref parameter.
        /// </summary>
        public void InvalidData(ref int nextWnd)
        {
            if ((!(this.m_InvalidDataDelegate == null)))
            {
                this.m_InvalidDataDelegate(ref nextWnd);
                return;
            }
        }

        /// <summary>
        /// errorNumber is by value and read-only to the handler; only autoBeep is returned to
        /// the component.
        /// </summary>
        public void UserError(short errorNumber, ref short autoBeep)
        {
            if ((!(this.m_UserErrorDelegate == null)))
            {
                this.m_UserErrorDelegate(errorNumber, ref autoBeep);
                return;
            }
        }

        /// <summary>
        /// keyCode is by ref and shift is by value: if a handler writes 0 into keyCode, the caller
        /// reads 0 afterwards, but any assignment to shift stays inside the handler.
        /// </summary>
        public void KeyDown(ref short keyCode, short shift)
        {
            if ((!(this.m_KeyDownDelegate == null)))
            {
                this.m_KeyDownDelegate(ref keyCode, shift);
                return;
            }
        }

        /// <summary>
        /// keyAscii is by ref, so a replacement character code written by the handler is what the
        /// caller sees after the call.
        /// </summary>
        public void KeyPress(ref short keyAscii)
        {
            if ((!(this.m_KeyPressDelegate == null)))
            {
                this.m_KeyPressDelegate(ref keyAscii);
                return;
            }
        }

        public void KeyUp(ref short keyCode, short shift)
        {
            if ((!(this.m_KeyUpDelegate == null)))
            {
                this.m_KeyUpDelegate(ref keyCode, shift);
                return;
            }
        }

        /// <summary>
        /// All four arguments are by value, here and in MouseMove and MouseUp, so mouse handlers
        /// can only observe; nothing they assign reaches the caller.
        /// </summary>
        public void MouseDown(short button, short shift, int x, int y)
        {
            if ((!(this.m_MouseDownDelegate == null)))
            {
                this.m_MouseDownDelegate(button, shift, x, y);
                return;
            }
        }

        public void MouseMove(short button, short shift, int x, int y)
        {
            if ((!(this.m_MouseMoveDelegate == null)))
            {
                this.m_MouseMoveDelegate(button, shift, x, y);
                return;
            }
        }

        public void MouseUp(short button, short shift, int x, int y)
        {
            if ((!(this.m_MouseUpDelegate == null)))
            {
                this.m_MouseUpDelegate(button, shift, x, y);
                return;
            }
        }

        public void OLECompleteDrag(ref int effect)
        {
            if ((!(this.m_OLECompleteDragDelegate == null)))
            {
                this.m_OLECompleteDragDelegate(ref effect);
                return;
            }
        }

        /// <summary>
        /// Every argument is by ref, including the data object reference and the float coordinates,
        /// so a handler that assigns a different fpDataObject or new coordinates hands those back
        /// to the caller.
        /// </summary>
        public void OLEDragDrop(ref fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y)
        {
            if ((!(this.m_OLEDragDropDelegate == null)))
            {
                this.m_OLEDragDropDelegate(ref data, ref effect, ref button, ref shift, ref x, ref y);
                return;
            }
        }

        /// <summary>
        /// Takes the same ref arguments as OLEDragDrop plus state, which is also by ref and can be
        /// rewritten by the handler.
        /// </summary>
        public void OLEDragOver(ref fpDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state)
        {
            if ((!(this.m_OLEDragOverDelegate == null)))
            {
                this.m_OLEDragOverDelegate(ref data, ref effect, ref button, ref shift, ref x, ref y, ref state);
                return;
            }
        }

        /// <summary>
        /// Both effect and defaultCursors are by ref, so whatever the handler leaves in them is
        /// returned to the caller.
        /// </summary>
        public void OLEGiveFeedback(ref int effect, ref bool defaultCursors)
        {
            if ((!(this.m_OLEGiveFeedbackDelegate == null)))
            {
                this.m_OLEGiveFeedbackDelegate(ref effect, ref defaultCursors);
                return;
            }
        }

        /// <summary>
        /// A handler may replace both the data object reference and dataFormat, and the caller
        /// receives the replacements.
        /// </summary>
        public void OLESetData(ref fpDataObject data, ref short dataFormat)
        {
            if ((!(this.m_OLESetDataDelegate == null)))
            {
                this.m_OLESetDataDelegate(ref data, ref dataFormat);
                return;
            }
        }

        /// <summary>
        /// allowedEffects is by ref, so the handler's value replaces the caller's; with no handler
        /// attached, the caller's value is left unchanged.
        /// </summary>
        public void OLEStartDrag(ref fpDataObject data, ref int allowedEffects)
        {
            if ((!(this.m_OLEStartDragDelegate == null)))
            {
                this.m_OLEStartDragDelegate(ref data, ref allowedEffects);
                return;
            }
        }

        /// <summary>
        /// The constructor is internal, so only code in this assembly can create a sink. These
        /// assignments match the defaults C# already gives the fields, leaving every event
        /// unhandled until a delegate is set.
        /// </summary>
        internal _DfpMask_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ChangeDelegate = null;
            this.m_AdvanceDelegate = null;
            this.m_ButtonHitDelegate = null;
            this.m_ChangeModeDelegate = null;
            this.m_ClickDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_InvalidDataDelegate = null;
            this.m_UserErrorDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_OLECompleteDragDelegate = null;
            this.m_OLEDragDropDelegate = null;
            this.m_OLEDragOverDelegate = null;
            this.m_OLEGiveFeedbackDelegate = null;
            this.m_OLESetDataDelegate = null;
            this.m_OLEStartDragDelegate = null;
        }
    }
}
