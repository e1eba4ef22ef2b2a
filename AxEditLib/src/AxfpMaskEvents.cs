/*
 * Supplies the argument classes and handler delegates that AxfpMask's RaiseOn methods pass to
 * subscribers. Each class only stores data: its constructor assigns each parameter to the public
 * field of the same name with no checks or conversion, and it names no base class, so none of them
 * is an EventArgs. Each delegate takes the sender and one such class; because RaiseOn gives the
 * same instance to all handlers, a field changed by one handler is what the next handler and the
 * raiser see.
 */
namespace AxEditLib
{
    // Event data and handler types of AxfpMask's events, one pair per _DfpMask event (Change
    // uses System.EventHandler). The fields are public and writable because the multicaster
    // copies the ref arguments back to the control after the handlers ran.

    public class _DfpMask_AdvanceEvent
    {
        /// <summary>
        /// direction and autoAdvance are shorts taken over unchanged; no range is enforced.
        /// </summary>
        public short direction;
        public short autoAdvance;

        public _DfpMask_AdvanceEvent(short direction, short autoAdvance)
        {
            this.direction = direction;
            this.autoAdvance = autoAdvance;
        }
    }

    /// <summary>
    /// The void return leaves writing into e as the only way for a handler to answer.
    /// </summary>
    public delegate void _DfpMask_AdvanceEventHandler(object sender, _DfpMask_AdvanceEvent e);

    public class _DfpMask_ButtonHitEvent
    {
        /// <summary>
        /// button and newIndex are shorts, assigned in constructor parameter order.
        /// </summary>
        public short button;
        public short newIndex;

        public _DfpMask_ButtonHitEvent(short button, short newIndex)
        {
            this.button = button;
            this.newIndex = newIndex;
        }
    }

    public delegate void _DfpMask_ButtonHitEventHandler(object sender, _DfpMask_ButtonHitEvent e);

    public class _DfpMask_ChangeModeEvent
    {
        /// <summary>
        /// editMode is the only field and may be rewritten by a handler on the shared instance.
        /// </summary>
        public short editMode;

        public _DfpMask_ChangeModeEvent(short editMode)
        {
            this.editMode = editMode;
        }
    }

    public delegate void _DfpMask_ChangeModeEventHandler(object sender, _DfpMask_ChangeModeEvent e);

    public class _DfpMask_ClickEvent
    {
        /// <summary>
        /// Click and DblClick share the layout of one short button field but remain distinct types
        /// with distinct delegates.
        /// </summary>
        public short button;

        public _DfpMask_ClickEvent(short button)
        {
            this.button = button;
        }
    }

    public delegate void _DfpMask_ClickEventHandler(object sender, _DfpMask_ClickEvent e);

    public class _DfpMask_DblClickEvent
    {
        public short button;

        public _DfpMask_DblClickEvent(short button)
        {
            this.button = button;
        }
    }

    public delegate void _DfpMask_DblClickEventHandler(object sender, _DfpMask_DblClickEvent e);

    public class _DfpMask_InvalidDataEvent
    {
        /// <summary>
        /// nextWnd is an int, wider than the short fields most events use, and is kept as given.
        /// </summary>
        public int nextWnd;

        public _DfpMask_InvalidDataEvent(int nextWnd)
        {
            this.nextWnd = nextWnd;
        }
    }

    public delegate void _DfpMask_InvalidDataEventHandler(object sender, _DfpMask_InvalidDataEvent e);

    public class _DfpMask_UserErrorEvent
    {
        public short errorCode;
        /// <summary>
        /// Both fields are shorts; a handler that assigns autoBeep leaves that value on e for code
        /// that reads it after the handlers.
        /// </summary>
        public short autoBeep;

        public _DfpMask_UserErrorEvent(short errorCode, short autoBeep)
        {
            this.errorCode = errorCode;
            this.autoBeep = autoBeep;
        }
    }

    public delegate void _DfpMask_UserErrorEventHandler(object sender, _DfpMask_UserErrorEvent e);

    public class _DfpMask_KeyDownEvent
    {
        /// <summary>
        /// keyCode and shift are plain shorts rather than the Keys enum of Control's key events, so
        /// mixing them needs a cast.
        /// </summary>
        public short keyCode;
        public short shift;

        public _DfpMask_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DfpMask_KeyDownEventHandler(object sender, _DfpMask_KeyDownEvent e);

    public class _DfpMask_KeyPressEvent
    {
        /// <summary>
        /// keyAscii is a short, not a char; writing it in a handler changes the object the raiser
        /// holds after RaiseOnKeyPressEvent returns.
        /// </summary>
        public short keyAscii;

        public _DfpMask_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    public delegate void _DfpMask_KeyPressEventHandler(object sender, _DfpMask_KeyPressEvent e);

    public class _DfpMask_KeyUpEvent
    {
        public short keyCode;
        public short shift;

        public _DfpMask_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DfpMask_KeyUpEventHandler(object sender, _DfpMask_KeyUpEvent e);

    public class _DfpMask_MouseDownEvent
    {
        public short button;
        public short shift;
        /// <summary>
        /// Integer coordinates here, whereas the OLE drag events use float x and y; convert before
        /// comparing the two.
        /// </summary>
        public int x;
        public int y;

        public _DfpMask_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DfpMask_MouseDownEventHandler(object sender, _DfpMask_MouseDownEvent e);

    public class _DfpMask_MouseMoveEvent
    {
        public short button;
        public short shift;
        /// <summary>
        /// Same fields and order as the MouseDown class; the constructor wants button, shift, x, y.
        /// </summary>
        public int x;
        public int y;

        public _DfpMask_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DfpMask_MouseMoveEventHandler(object sender, _DfpMask_MouseMoveEvent e);

    public class _DfpMask_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpMask_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DfpMask_MouseUpEventHandler(object sender, _DfpMask_MouseUpEvent e);

    public class _DfpMask_OLECompleteDragEvent
    {
        public int effect;

        public _DfpMask_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }
    }

    public delegate void _DfpMask_OLECompleteDragEventHandler(object sender, _DfpMask_OLECompleteDragEvent e);

    public class _DfpMask_OLEDragDropEvent
    {
        /// <summary>
        /// Stored exactly as passed; with no null check a null data object reaches handlers
        /// unchanged.
        /// </summary>
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;

        public _DfpMask_OLEDragDropEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DfpMask_OLEDragDropEventHandler(object sender, _DfpMask_OLEDragDropEvent e);

    public class _DfpMask_OLEDragOverEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        /// <summary>
        /// state is DragOver's seventh field, the one DragDrop lacks, last in both declaration and
        /// constructor.
        /// </summary>
        public short state;

        public _DfpMask_OLEDragOverEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
            this.state = state;
        }
    }

    public delegate void _DfpMask_OLEDragOverEventHandler(object sender, _DfpMask_OLEDragOverEvent e);

    public class _DfpMask_OLEGiveFeedbackEvent
    {
        public int effect;
        /// <summary>
        /// The only bool field across these classes; every other field is short, int, float or
        /// fpDataObject.
        /// </summary>
        public bool defaultCursors;

        public _DfpMask_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }

    public delegate void _DfpMask_OLEGiveFeedbackEventHandler(object sender, _DfpMask_OLEGiveFeedbackEvent e);

    public class _DfpMask_OLESetDataEvent
    {
        public EditLib.fpDataObject data;
        /// <summary>
        /// dataFormat is a short kept beside data, which may be null as in the other OLE events.
        /// </summary>
        public short dataFormat;

        public _DfpMask_OLESetDataEvent(EditLib.fpDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }

    public delegate void _DfpMask_OLESetDataEventHandler(object sender, _DfpMask_OLESetDataEvent e);

    public class _DfpMask_OLEStartDragEvent
    {
        public EditLib.fpDataObject data;
        /// <summary>
        /// allowedEffects is an int, matching the effect fields of the other OLE events.
        /// </summary>
        public int allowedEffects;

        public _DfpMask_OLEStartDragEvent(EditLib.fpDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }

    public delegate void _DfpMask_OLEStartDragEventHandler(object sender, _DfpMask_OLEStartDragEvent e);
}
