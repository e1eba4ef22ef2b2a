/*
 * Defines the argument classes and handler delegates that AxfpLongInteger's RaiseOn methods hand
 * to subscribers. Each class is a plain holder: its constructor copies each parameter into the
 * public field of the same name with no validation or conversion, and it declares no base class,
 * so none of them is an EventArgs. Each delegate takes the sender and one such class; because
 * RaiseOn passes one instance to all handlers, a field written by an earlier handler is what later
 * handlers and the raiser read.
 */
namespace AxEditLib
{
    // Event data and handler types of AxfpLongInteger's events, one pair per _DfpLongInteger event (Change
    // uses System.EventHandler). The fields are public and writable because the multicaster
    // copies the ref arguments back to the control after the handlers ran.

    public class _DfpLongInteger_AdvanceEvent
    {
        /// <summary>
        /// direction and autoAdvance are 16-bit values kept exactly as given; nothing here limits
        /// them to particular codes.
        /// </summary>
        public short direction;
        public short autoAdvance;

        public _DfpLongInteger_AdvanceEvent(short direction, short autoAdvance)
        {
            this.direction = direction;
            this.autoAdvance = autoAdvance;
        }
    }

    /// <summary>
    /// Handlers return void, so the only way a handler reports back is by writing into the fields
    /// of e.
    /// </summary>
    public delegate void _DfpLongInteger_AdvanceEventHandler(object sender, _DfpLongInteger_AdvanceEvent e);

    public class _DfpLongInteger_ButtonHitEvent
    {
        /// <summary>
        /// button and newIndex are both shorts, stored in constructor parameter order.
        /// </summary>
        public short button;
        public short newIndex;

        public _DfpLongInteger_ButtonHitEvent(short button, short newIndex)
        {
            this.button = button;
            this.newIndex = newIndex;
        }
    }

    public delegate void _DfpLongInteger_ButtonHitEventHandler(object sender, _DfpLongInteger_ButtonHitEvent e);

    public class _DfpLongInteger_ChangeModeEvent
    {
        /// <summary>
        /// editMode is the single field; a handler may overwrite it, and the change stays on the
        /// shared instance.
        /// </summary>
        public short editMode;

        public _DfpLongInteger_ChangeModeEvent(short editMode)
        {
            this.editMode = editMode;
        }
    }

    public delegate void _DfpLongInteger_ChangeModeEventHandler(object sender, _DfpLongInteger_ChangeModeEvent e);

    public class _DfpLongInteger_ClickEvent
    {
        /// <summary>
        /// Click and DblClick carry the same single short field, button, but are separate classes
        /// and cannot be passed to each other's handlers.
        /// </summary>
        public short button;

        public _DfpLongInteger_ClickEvent(short button)
        {
            this.button = button;
        }
    }

    public delegate void _DfpLongInteger_ClickEventHandler(object sender, _DfpLongInteger_ClickEvent e);

    public class _DfpLongInteger_DblClickEvent
    {
        public short button;

        public _DfpLongInteger_DblClickEvent(short button)
        {
            this.button = button;
        }
    }

    public delegate void _DfpLongInteger_DblClickEventHandler(object sender, _DfpLongInteger_DblClickEvent e);

    public class _DfpLongInteger_InvalidDataEvent
    {
        /// <summary>
        /// nextWnd is an int, unlike the short fields of most other events here, and is stored
        /// without checks.
        /// </summary>
        public int nextWnd;

        public _DfpLongInteger_InvalidDataEvent(int nextWnd)
        {
            this.nextWnd = nextWnd;
        }
    }

    public delegate void _DfpLongInteger_InvalidDataEventHandler(object sender, _DfpLongInteger_InvalidDataEvent e);

    public class _DfpLongInteger_UserErrorEvent
    {
        public short errorCode;
        /// <summary>
        /// errorCode and autoBeep are both shorts; since the object is shared, a handler that
        /// writes autoBeep leaves that value for whoever reads e after the handlers run.
        /// </summary>
        public short autoBeep;

        public _DfpLongInteger_UserErrorEvent(short errorCode, short autoBeep)
        {
            this.errorCode = errorCode;
            this.autoBeep = autoBeep;
        }
    }

    public delegate void _DfpLongInteger_UserErrorEventHandler(object sender, _DfpLongInteger_UserErrorEvent e);

    public class _DfpLongInteger_KeyDownEvent
    {
        /// <summary>
        /// keyCode and shift are shorts, not the Keys enum that Control's own key events use, so
        /// code mixing the two needs a cast.
        /// </summary>
        public short keyCode;
        public short shift;

        public _DfpLongInteger_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DfpLongInteger_KeyDownEventHandler(object sender, _DfpLongInteger_KeyDownEvent e);

    public class _DfpLongInteger_KeyPressEvent
    {
        /// <summary>
        /// keyAscii is a short, not a char; a handler that assigns it changes the instance the
        /// raiser still holds after RaiseOnKeyPressEvent returns.
        /// </summary>
        public short keyAscii;

        public _DfpLongInteger_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    public delegate void _DfpLongInteger_KeyPressEventHandler(object sender, _DfpLongInteger_KeyPressEvent e);

    public class _DfpLongInteger_KeyUpEvent
    {
        public short keyCode;
        public short shift;

        public _DfpLongInteger_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DfpLongInteger_KeyUpEventHandler(object sender, _DfpLongInteger_KeyUpEvent e);

    public class _DfpLongInteger_MouseDownEvent
    {
        public short button;
        public short shift;
        /// <summary>
        /// Mouse coordinates are int here, while the OLE drag events below use float for x and y,
        /// so values from the two groups need a conversion before they can be compared.
        /// </summary>
        public int x;
        public int y;

        public _DfpLongInteger_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DfpLongInteger_MouseDownEventHandler(object sender, _DfpLongInteger_MouseDownEvent e);

    public class _DfpLongInteger_MouseMoveEvent
    {
        public short button;
        public short shift;
        /// <summary>
        /// Same four fields in the same order as the MouseDown class; the constructor expects
        /// button, shift, x, y in that order.
        /// </summary>
        public int x;
        public int y;

        public _DfpLongInteger_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DfpLongInteger_MouseMoveEventHandler(object sender, _DfpLongInteger_MouseMoveEvent e);

    public class _DfpLongInteger_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DfpLongInteger_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DfpLongInteger_MouseUpEventHandler(object sender, _DfpLongInteger_MouseUpEvent e);

    public class _DfpLongInteger_OLECompleteDragEvent
    {
        public int effect;

        public _DfpLongInteger_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }
    }

    public delegate void _DfpLongInteger_OLECompleteDragEventHandler(object sender, _DfpLongInteger_OLECompleteDragEvent e);

    public class _DfpLongInteger_OLEDragDropEvent
    {
        /// <summary>
        /// data is stored as passed; the constructor has no null check, so a null fpDataObject
        /// reaches handlers as null.
        /// </summary>
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;

        public _DfpLongInteger_OLEDragDropEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DfpLongInteger_OLEDragDropEventHandler(object sender, _DfpLongInteger_OLEDragDropEvent e);

    public class _DfpLongInteger_OLEDragOverEvent
    {
        public EditLib.fpDataObject data;
        public int effect;
        public short button;
        public short shift;
        public float x;
        public float y;
        /// <summary>
        /// state is the one field DragOver has beyond DragDrop's six, and it comes last both in the
        /// field list and in the constructor.
        /// </summary>
        public short state;

        public _DfpLongInteger_OLEDragOverEvent(EditLib.fpDataObject data, int effect, short button, short shift, float x, float y, short state)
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

    public delegate void _DfpLongInteger_OLEDragOverEventHandler(object sender, _DfpLongInteger_OLEDragOverEvent e);

    public class _DfpLongInteger_OLEGiveFeedbackEvent
    {
        public int effect;
        /// <summary>
        /// defaultCursors is the only bool among these event fields; the rest are short, int, float
        /// or fpDataObject.
        /// </summary>
        public bool defaultCursors;

        public _DfpLongInteger_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }

    public delegate void _DfpLongInteger_OLEGiveFeedbackEventHandler(object sender, _DfpLongInteger_OLEGiveFeedbackEvent e);

    public class _DfpLongInteger_OLESetDataEvent
    {
        public EditLib.fpDataObject data;
        /// <summary>
        /// dataFormat is a short held beside data, which, as in the other OLE events, may arrive
        /// null.
        /// </summary>
        public short dataFormat;

        public _DfpLongInteger_OLESetDataEvent(EditLib.fpDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }

    public delegate void _DfpLongInteger_OLESetDataEventHandler(object sender, _DfpLongInteger_OLESetDataEvent e);

    public class _DfpLongInteger_OLEStartDragEvent
    {
        public EditLib.fpDataObject data;
        /// <summary>
        /// allowedEffects is an int like the effect fields of the other OLE events.
        /// </summary>
        public int allowedEffects;

        public _DfpLongInteger_OLEStartDragEvent(EditLib.fpDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }

    public delegate void _DfpLongInteger_OLEStartDragEventHandler(object sender, _DfpLongInteger_OLEStartDragEvent e);
}
