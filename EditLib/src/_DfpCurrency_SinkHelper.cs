/*
 * Receives the events of the _DfpCurrency interface and hands each one to a matching delegate
 * field, one field per event method. Every event method follows the same path: it checks its own
 * delegate field and, if that field holds a delegate, calls it with the same arguments in the same
 * order; otherwise it returns without doing anything. Parameters passed by ref reach the handler
 * by reference, so any value the handler writes flows back to whoever raised the event. The
 * constructor sets every delegate field to null and the integer field to 0, so nothing is
 * forwarded until a handler is assigned.
 */
using System.Runtime.InteropServices;
using EditLib;

#pragma warning disable 1591

namespace EditLib
{
    #region Wrapper Class (Sink Helper)

    /// <summary>
    /// ClassInterfaceType.None stops COM interop from generating a class interface, so COM clients
    /// reach this object only through the interfaces it implements. FHidden marks the type as
    /// hidden in the type library.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DfpCurrency_SinkHelper : _DfpCurrency
    {
        /// <summary>
        /// A null value means the Change event is dropped. If a combined multicast delegate is
        /// stored here, each of its targets is invoked in turn.
        /// </summary>
        public _DfpCurrency_ChangeEventHandler m_ChangeDelegate;
        /// <summary>
        /// Takes no arguments, so the handler receives nothing and can pass nothing back to the
        /// event source.
        /// </summary>
        public void Change()
        {
            if (m_ChangeDelegate != null)
            {
                m_ChangeDelegate();
                return;
            }
        }

        public _DfpCurrency_AdvanceEventHandler m_AdvanceDelegate;
        /// <summary>
        /// Only b is passed by ref, so a handler may change b and the new value reaches the caller,
        /// while changes to a stay local.
        /// </summary>
        public void Advance(System.Int16 a, ref System.Int16 b)
        {
            if (m_AdvanceDelegate != null)
            {
                m_AdvanceDelegate(a, ref b);
                return;
            }
        }

        public _DfpCurrency_ButtonHitEventHandler m_ButtonHitDelegate;
        /// <summary>
        /// Both arguments go by ref. When no handler is set, both return exactly as they came in.
        /// </summary>
        public void ButtonHit(ref System.Int16 a, ref System.Int16 b)
        {
            if (m_ButtonHitDelegate != null)
            {
                m_ButtonHitDelegate(ref a, ref b);
                return;
            }
        }

        public _DfpCurrency_ChangeModeEventHandler m_ChangeModeDelegate;
        public void ChangeMode(ref System.Int16 a)
        {
            if (m_ChangeModeDelegate != null)
            {
                m_ChangeModeDelegate(ref a);
                return;
            }
        }

        public _DfpCurrency_ClickEventHandler m_ClickDelegate;
        public void Click(ref System.Int16 a)
        {
            if (m_ClickDelegate != null)
            {
                m_ClickDelegate(ref a);
                return;
            }
        }

        public _DfpCurrency_DblClickEventHandler m_DblClickDelegate;
        public void DblClick(ref System.Int16 a)
        {
            if (m_DblClickDelegate != null)
            {
                m_DblClickDelegate(ref a);
                return;
            }
        }

        public _DfpCurrency_InvalidDataEventHandler m_InvalidDataDelegate;
        /// <summary>
        /// Carries a 32-bit value by ref, where Click, DblClick and KeyPress carry 16-bit values.
        /// </summary>
        public void InvalidData(ref System.Int32 a)
        {
            if (m_InvalidDataDelegate != null)
            {
                m_InvalidDataDelegate(ref a);
                return;
            }
        }

        public _DfpCurrency_UserErrorEventHandler m_UserErrorDelegate;
        public void UserError(System.Int16 a, ref System.Int16 b)
        {
            if (m_UserErrorDelegate != null)
            {
                m_UserErrorDelegate(a, ref b);
                return;
            }
        }

        public _DfpCurrency_KeyDownEventHandler m_KeyDownDelegate;
        /// <summary>
        /// The first argument is by ref and the second by value, so only a change to the first
        /// reaches the event source. KeyUp has the same shape.
        /// </summary>
        public void KeyDown(ref System.Int16 a, System.Int16 b)
        {
            if (m_KeyDownDelegate != null)
            {
                m_KeyDownDelegate(ref a, b);
                return;
            }
        }

        public _DfpCurrency_KeyPressEventHandler m_KeyPressDelegate;
        public void KeyPress(ref System.Int16 a)
        {
            if (m_KeyPressDelegate != null)
            {
                m_KeyPressDelegate(ref a);
                return;
            }
        }

        public _DfpCurrency_KeyUpEventHandler m_KeyUpDelegate;
        public void KeyUp(ref System.Int16 a, System.Int16 b)
        {
            if (m_KeyUpDelegate != null)
            {
                m_KeyUpDelegate(ref a, b);
                return;
            }
        }

        public _DfpCurrency_MouseDownEventHandler m_MouseDownDelegate;
        /// <summary>
        /// All four arguments are by value, so a mouse handler can read them but cannot send a
        /// changed value back. MouseMove and MouseUp have the same shape.
        /// </summary>
        public void MouseDown(System.Int16 a, System.Int16 b, System.Int32 c, System.Int32 d)
        {
            if (m_MouseDownDelegate != null)
            {
                m_MouseDownDelegate(a, b, c, d);
                return;
            }
        }

        public _DfpCurrency_MouseMoveEventHandler m_MouseMoveDelegate;
        public void MouseMove(System.Int16 a, System.Int16 b, System.Int32 c, System.Int32 d)
        {
            if (m_MouseMoveDelegate != null)
            {
                m_MouseMoveDelegate(a, b, c, d);
                return;
            }
        }

        public _DfpCurrency_MouseUpEventHandler m_MouseUpDelegate;
        public void MouseUp(System.Int16 a, System.Int16 b, System.Int32 c, System.Int32 d)
        {
            if (m_MouseUpDelegate != null)
            {
                m_MouseUpDelegate(a, b, c, d);
                return;
            }
        }

        public _DfpCurrency_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
        public void OLECompleteDrag(ref System.Int32 a)
        {
            if (m_OLECompleteDragDelegate != null)
            {
                m_OLECompleteDragDelegate(ref a);
                return;
            }
        }

        public _DfpCurrency_OLEDragDropEventHandler m_OLEDragDropDelegate;
        /// <summary>
        /// All six arguments go by ref, including the fpDataObject reference itself. A handler may
        /// therefore replace the object the caller holds, as well as change the numeric and
        /// single-precision values.
        /// </summary>
        public void OLEDragDrop(ref fpDataObject a, ref System.Int32 b, ref System.Int16 c, ref System.Int16 d, ref System.Single e, ref System.Single f)
        {
            if (m_OLEDragDropDelegate != null)
            {
                m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
                return;
            }
        }

        public _DfpCurrency_OLEDragOverEventHandler m_OLEDragOverDelegate;
        /// <summary>
        /// Takes the same six arguments as OLEDragDrop plus a seventh by-ref 16-bit value, and
        /// forwards all seven in the same order.
        /// </summary>
        public void OLEDragOver(ref fpDataObject a, ref System.Int32 b, ref System.Int16 c, ref System.Int16 d, ref System.Single e, ref System.Single f, ref System.Int16 g)
        {
            if (m_OLEDragOverDelegate != null)
            {
                m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
                return;
            }
        }

        public _DfpCurrency_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
        /// <summary>
        /// The bool b is passed by ref, so a handler can set it and the caller sees the new value
        /// after the call.
        /// </summary>
        public void OLEGiveFeedback(ref System.Int32 a, ref bool b)
        {
            if (m_OLEGiveFeedbackDelegate != null)
            {
                m_OLEGiveFeedbackDelegate(ref a, ref b);
                return;
            }
        }

        public _DfpCurrency_OLESetDataEventHandler m_OLESetDataDelegate;
        public void OLESetData(ref fpDataObject a, ref System.Int16 b)
        {
            if (m_OLESetDataDelegate != null)
            {
                m_OLESetDataDelegate(ref a, ref b);
                return;
            }
        }

        public _DfpCurrency_OLEStartDragEventHandler m_OLEStartDragDelegate;
        public void OLEStartDrag(ref fpDataObject a, ref System.Int32 b)
        {
            if (m_OLEStartDragDelegate != null)
            {
                m_OLEStartDragDelegate(ref a, ref b);
                return;
            }
        }

        /// <summary>
        /// Public, and set to 0 by the constructor; any other value has to be written from outside
        /// this class.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Internal, so only code in the same assembly can create a sink. Because the class is
        /// sealed, no subclass can add events to it.
        /// </summary>
        internal _DfpCurrency_SinkHelper()
        {
            m_dwCookie = 0;

            // Each null here matches the default value of a reference-type field. While all of
            // them are null, every event method returns at once.
            m_ChangeDelegate = null;
            m_AdvanceDelegate = null;
            m_ButtonHitDelegate = null;
            m_ChangeModeDelegate = null;
            m_ClickDelegate = null;
            m_DblClickDelegate = null;
            m_InvalidDataDelegate = null;
            m_UserErrorDelegate = null;
            m_KeyDownDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyUpDelegate = null;
            m_MouseDownDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseUpDelegate = null;
            m_OLECompleteDragDelegate = null;
            m_OLEDragDropDelegate = null;
            m_OLEDragOverDelegate = null;
            m_OLEGiveFeedbackDelegate = null;
            m_OLESetDataDelegate = null;
            m_OLEStartDragDelegate = null;
        }
    }
    #endregion

}
#pragma warning restore 1591
