/*
 * Receives the callbacks of the _DfpLongInteger interface and forwards each one to a matching
 * public delegate field. Every interface method checks its own field and, when it is non-null,
 * invokes it with the same arguments, including the ref ones. A null field turns that event into a
 * no-op. Code in the same assembly creates the object, assigns the delegates it wants called, and
 * may store an int in m_dwCookie.
 */
namespace EditLib
{
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// ClassInterfaceType.None stops COM from getting a generated class interface, so callers reach
    /// the object only through the interfaces it implements. FHidden marks the type as hidden in
    /// type-library browsers.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DfpLongInteger_SinkHelper : _DfpLongInteger
    {
        /// <summary>
        /// There is one field per event, and each starts as null. A multicast delegate runs its
        /// handlers in order. For ref parameters, each handler sees the value the previous one
        /// wrote, and the last value written is what the caller gets back.
        /// </summary>
        public _DfpLongInteger_ChangeEventHandler m_ChangeDelegate;
        public _DfpLongInteger_AdvanceEventHandler m_AdvanceDelegate;
        public _DfpLongInteger_ButtonHitEventHandler m_ButtonHitDelegate;
        public _DfpLongInteger_ChangeModeEventHandler m_ChangeModeDelegate;
        public _DfpLongInteger_ClickEventHandler m_ClickDelegate;
        public _DfpLongInteger_DblClickEventHandler m_DblClickDelegate;
        public _DfpLongInteger_InvalidDataEventHandler m_InvalidDataDelegate;
        public _DfpLongInteger_UserErrorEventHandler m_UserErrorDelegate;
        public _DfpLongInteger_KeyDownEventHandler m_KeyDownDelegate;
        public _DfpLongInteger_KeyPressEventHandler m_KeyPressDelegate;
        public _DfpLongInteger_KeyUpEventHandler m_KeyUpDelegate;
        public _DfpLongInteger_MouseDownEventHandler m_MouseDownDelegate;
        public _DfpLongInteger_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DfpLongInteger_MouseUpEventHandler m_MouseUpDelegate;
        public _DfpLongInteger_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
        public _DfpLongInteger_OLEDragDropEventHandler m_OLEDragDropDelegate;
        public _DfpLongInteger_OLEDragOverEventHandler m_OLEDragOverDelegate;
        public _DfpLongInteger_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
        public _DfpLongInteger_OLESetDataEventHandler m_OLESetDataDelegate;
        public _DfpLongInteger_OLEStartDragEventHandler m_OLEStartDragDelegate;

        /// <summary>
        /// The constructor sets this to 0, and nothing in this class reads it, so its meaning comes
        /// from the code that assigns it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// An exception thrown by a handler is not caught here; it leaves this method and reaches
        /// whatever invoked the interface method.
        /// </summary>
        public void Change()
        {
            if (this.m_ChangeDelegate != null)
            {
                this.m_ChangeDelegate();
                return;
            }
        }

        /// <summary>
        /// Because b is passed by ref, a handler can overwrite it and the caller sees the new
        /// value. Changes to a stay local. With no handler set, b returns unchanged.
        /// </summary>
        public void Advance(short a, ref short b)
        {
            if (this.m_AdvanceDelegate != null)
            {
                this.m_AdvanceDelegate(a, ref b);
                return;
            }
        }

        /// <summary>
        /// Both arguments go by ref, so a change a handler makes to either one is visible to the
        /// caller after the call.
        /// </summary>
        public void ButtonHit(ref short a, ref short b)
        {
            if (this.m_ButtonHitDelegate != null)
            {
                this.m_ButtonHitDelegate(ref a, ref b);
                return;
            }
        }

        public void ChangeMode(ref short a)
        {
            if (this.m_ChangeModeDelegate != null)
            {
                this.m_ChangeModeDelegate(ref a);
                return;
            }
        }

        public void Click(ref short a)
        {
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate(ref a);
                return;
            }
        }

        public void DblClick(ref short a)
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate(ref a);
                return;
            }
        }

        public void InvalidData(ref int a)
        {
            if (this.m_InvalidDataDelegate != null)
            {
                this.m_InvalidDataDelegate(ref a);
                return;
            }
        }

        public void UserError(short a, ref short b)
        {
            if (this.m_UserErrorDelegate != null)
            {
                this.m_UserErrorDelegate(a, ref b);
                return;
            }
        }

        /// <summary>
        /// a is ref and b is by value. If a handler sets a to 0, the caller reads 0 after the call,
        /// while a change to b is lost.
        /// </summary>
        public void KeyDown(ref short a, short b)
        {
            if (this.m_KeyDownDelegate != null)
            {
                this.m_KeyDownDelegate(ref a, b);
                return;
            }
        }

        public void KeyPress(ref short a)
        {
            if (this.m_KeyPressDelegate != null)
            {
                this.m_KeyPressDelegate(ref a);
                return;
            }
        }

        public void KeyUp(ref short a, short b)
        {
            if (this.m_KeyUpDelegate != null)
            {
                this.m_KeyUpDelegate(ref a, b);
                return;
            }
        }

        /// <summary>
        /// All four arguments are passed by value, so the mouse callbacks are one-way: nothing a
        /// handler does to them reaches the caller.
        /// </summary>
        public void MouseDown(short a, short b, int c, int d)
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(a, b, c, d);
                return;
            }
        }

        public void MouseMove(short a, short b, int c, int d)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate(a, b, c, d);
                return;
            }
        }

        public void MouseUp(short a, short b, int c, int d)
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(a, b, c, d);
                return;
            }
        }

        public void OLECompleteDrag(ref int a)
        {
            if (this.m_OLECompleteDragDelegate != null)
            {
                this.m_OLECompleteDragDelegate(ref a);
                return;
            }
        }

        /// <summary>
        /// All six arguments are ref, including the fpDataObject reference itself, so a handler can
        /// even replace the object the caller holds afterwards.
        /// </summary>
        public void OLEDragDrop(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f)
        {
            if (this.m_OLEDragDropDelegate != null)
            {
                this.m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
                return;
            }
        }

        public void OLEDragOver(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g)
        {
            if (this.m_OLEDragOverDelegate != null)
            {
                this.m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
                return;
            }
        }

        /// <summary>
        /// A handler can flip the ref bool b, and the caller reads the flipped value when the call
        /// returns.
        /// </summary>
        public void OLEGiveFeedback(ref int a, ref bool b)
        {
            if (this.m_OLEGiveFeedbackDelegate != null)
            {
                this.m_OLEGiveFeedbackDelegate(ref a, ref b);
                return;
            }
        }

        public void OLESetData(ref fpDataObject a, ref short b)
        {
            if (this.m_OLESetDataDelegate != null)
            {
                this.m_OLESetDataDelegate(ref a, ref b);
                return;
            }
        }

        public void OLEStartDrag(ref fpDataObject a, ref int b)
        {
            if (this.m_OLEStartDragDelegate != null)
            {
                this.m_OLEStartDragDelegate(ref a, ref b);
                return;
            }
        }

        /// <summary>
        /// The constructor is internal, so only code in this assembly can create a sink. A new sink
        /// has no handlers and a cookie of 0, so every event does nothing until a delegate field is
        /// assigned.
        /// </summary>
        internal _DfpLongInteger_SinkHelper()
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
