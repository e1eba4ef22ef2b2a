/*
 * Receives each event callback declared by the _DfpBoolean interface and forwards it, with the
 * same arguments, to a matching public delegate field, or drops it when that field is null. Other
 * code in the assembly creates the helper through its internal constructor and then assigns the
 * delegate fields it wants served. The fields and the cookie are the only state, and every
 * callback reads its own field at the moment it fires. Because most parameters are passed by ref,
 * values a handler writes flow back through the interface call to whoever raised the event.
 */
using System.Runtime.InteropServices;

namespace EditLib
{
    /// <summary>
    /// ClassInterfaceType.None stops COM interop from generating a class interface, so COM clients
    /// reach this object only through the interfaces it implements. FHidden marks the type as
    /// hidden in the type library so browsers do not list it.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DfpBoolean_SinkHelper
        : _DfpBoolean
    {
        /// <summary>
        /// Public integer that starts at zero; nothing in this class reads or changes it after
        /// construction, so its value is managed by whoever holds the helper.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// One delegate field per interface callback. A null field means nobody is listening, and
        /// the matching method then returns without doing anything.
        /// </summary>
        public _DfpBoolean_ChangeEventHandler m_ChangeDelegate;
        public _DfpBoolean_AdvanceEventHandler m_AdvanceDelegate;
        public _DfpBoolean_ClickEventHandler m_ClickDelegate;
        public _DfpBoolean_DblClickEventHandler m_DblClickDelegate;
        public _DfpBoolean_UserErrorEventHandler m_UserErrorDelegate;
        public _DfpBoolean_KeyDownEventHandler m_KeyDownDelegate;
        public _DfpBoolean_KeyPressEventHandler m_KeyPressDelegate;
        public _DfpBoolean_KeyUpEventHandler m_KeyUpDelegate;
        public _DfpBoolean_MouseDownEventHandler m_MouseDownDelegate;
        public _DfpBoolean_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DfpBoolean_MouseUpEventHandler m_MouseUpDelegate;
        public _DfpBoolean_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
        public _DfpBoolean_OLEDragDropEventHandler m_OLEDragDropDelegate;
        public _DfpBoolean_OLEDragOverEventHandler m_OLEDragOverDelegate;
        public _DfpBoolean_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
        public _DfpBoolean_OLESetDataEventHandler m_OLESetDataDelegate;
        public _DfpBoolean_OLEStartDragEventHandler m_OLEStartDragDelegate;

        /// <summary>
        /// Each callback follows the same pattern: check its field for null, invoke it if set, then
        /// return. An unset handler is never an error, so the caller always gets a normal return.
        /// </summary>
        public void Change()
        {
            if (this.m_ChangeDelegate != null)
            {
                {
                    this.m_ChangeDelegate();
                }
                return;
            }
            return;
        }

        /// <summary>
        /// The first argument is passed by value, but b is passed by ref, so a handler that assigns
        /// b changes the caller's variable. If no handler is set, b keeps whatever value the caller
        /// passed in.
        /// </summary>
        public void Advance(short a, ref short b)
        {
            if (this.m_AdvanceDelegate != null)
            {
                {
                    this.m_AdvanceDelegate(a, ref b);
                }
                return;
            }
            return;
        }

        /// <summary>
        /// The single short is passed by ref both in and out, so a handler may read it and also
        /// overwrite it before the call returns.
        /// </summary>
        public void Click(ref short a)
        {
            if (this.m_ClickDelegate != null)
            {
                {
                    this.m_ClickDelegate(ref a);
                }
                return;
            }
            return;
        }

        public void DblClick(ref short a)
        {
            if (this.m_DblClickDelegate != null)
            {
                {
                    this.m_DblClickDelegate(ref a);
                }
                return;
            }
            return;
        }

        public void UserError(short a, ref short b)
        {
            if (this.m_UserErrorDelegate != null)
            {
                {
                    this.m_UserErrorDelegate(a, ref b);
                }
                return;
            }
            return;
        }

        /// <summary>
        /// Only a is by ref here; b is copied, so a handler's change to b is not seen by the
        /// caller.
        /// </summary>
        public void KeyDown(ref short a, short b)
        {
            if (this.m_KeyDownDelegate != null)
            {
                {
                    this.m_KeyDownDelegate(ref a, b);
                }
                return;
            }
            return;
        }

        public void KeyPress(ref short a)
        {
            if (this.m_KeyPressDelegate != null)
            {
                {
                    this.m_KeyPressDelegate(ref a);
                }
                return;
            }
            return;
        }

        public void KeyUp(ref short a, short b)
        {
            if (this.m_KeyUpDelegate != null)
            {
                {
                    this.m_KeyUpDelegate(ref a, b);
                }
                return;
            }
            return;
        }

        /// <summary>
        /// All four mouse arguments are passed by value, so nothing a handler does to them reaches
        /// the caller.
        /// </summary>
        public void MouseDown(short a, short b, int c, int d)
        {
            if (this.m_MouseDownDelegate != null)
            {
                {
                    this.m_MouseDownDelegate(a, b, c, d);
                }
                return;
            }
            return;
        }

        public void MouseMove(short a, short b, int c, int d)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                {
                    this.m_MouseMoveDelegate(a, b, c, d);
                }
                return;
            }
            return;
        }

        public void MouseUp(short a, short b, int c, int d)
        {
            if (this.m_MouseUpDelegate != null)
            {
                {
                    this.m_MouseUpDelegate(a, b, c, d);
                }
                return;
            }
            return;
        }

        public void OLECompleteDrag(ref int a)
        {
            if (this.m_OLECompleteDragDelegate != null)
            {
                {
                    this.m_OLECompleteDragDelegate(ref a);
                }
                return;
            }
            return;
        }

        /// <summary>
        /// Every argument, including the fpDataObject reference, is forwarded by ref. A handler can
        /// therefore replace the object reference itself, not just change its contents, and the
        /// caller sees the replacement.
        /// </summary>
        public void OLEDragDrop(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f)
        {
            if (this.m_OLEDragDropDelegate != null)
            {
                {
                    this.m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
                }
                return;
            }
            return;
        }

        /// <summary>
        /// Same argument list as OLEDragDrop plus one extra by-ref short g. It too is handed to the
        /// handler unchanged and copied back afterwards.
        /// </summary>
        public void OLEDragOver(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g)
        {
            if (this.m_OLEDragOverDelegate != null)
            {
                {
                    this.m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
                }
                return;
            }
            return;
        }

        /// <summary>
        /// The bool is passed by ref, so a handler may set it and the caller reads the new value
        /// after the call.
        /// </summary>
        public void OLEGiveFeedback(ref int a, ref bool b)
        {
            if (this.m_OLEGiveFeedbackDelegate != null)
            {
                {
                    this.m_OLEGiveFeedbackDelegate(ref a, ref b);
                }
                return;
            }
            return;
        }

        public void OLESetData(ref fpDataObject a, ref short b)
        {
            if (this.m_OLESetDataDelegate != null)
            {
                {
                    this.m_OLESetDataDelegate(ref a, ref b);
                }
                return;
            }
            return;
        }

        public void OLEStartDrag(ref fpDataObject a, ref int b)
        {
            if (this.m_OLEStartDragDelegate != null)
            {
                {
                    this.m_OLEStartDragDelegate(ref a, ref b);
                }
                return;
            }
            return;
        }

        /// <summary>
        /// Internal, so only code inside this assembly can create a helper. It zeroes the cookie
        /// and sets every handler to null explicitly, which matches the default field values, so a
        /// new helper ignores all events until fields are assigned.
        /// </summary>
        internal _DfpBoolean_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ChangeDelegate = null;
            this.m_AdvanceDelegate = null;
            this.m_ClickDelegate = null;
            this.m_DblClickDelegate = null;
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
