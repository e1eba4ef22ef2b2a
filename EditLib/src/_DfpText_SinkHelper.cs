/*
 * Receives event calls through the _DfpText interface and forwards each one to a matching public
 * delegate field, doing nothing for an event whose field is null. Other code assigns handlers to
 * the delegate fields, and the event source then calls the interface methods. Each method checks
 * only its own field and passes its arguments through unchanged. Arguments passed by ref let a
 * handler write values that the caller sees once the method returns.
 */
using System.Runtime.InteropServices;
namespace EditLib
{
    /// <summary>
    /// ClassInterfaceType.None keeps COM from generating a class interface, so COM clients reach
    /// this object only through the interfaces it implements. FHidden marks the type as hidden in
    /// type library browsers.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DfpText_SinkHelper : EditLib._DfpText
    {
        /// <summary>
        /// The delegate fields are public so that code elsewhere can combine or remove handlers
        /// directly. If a field holds a multicast delegate, its handlers run in order. With ref
        /// arguments, each handler sees the values written by the one before it.
        /// </summary>
        public EditLib._DfpText_ChangeEventHandler m_ChangeDelegate;

        public EditLib._DfpText_AdvanceEventHandler m_AdvanceDelegate;

        public EditLib._DfpText_ButtonHitEventHandler m_ButtonHitDelegate;

        public EditLib._DfpText_ChangeModeEventHandler m_ChangeModeDelegate;

        public EditLib._DfpText_ClickEventHandler m_ClickDelegate;

        public EditLib._DfpText_DblClickEventHandler m_DblClickDelegate;

        /// <summary>
        /// Unlike most of the other handlers, this one takes its argument as int rather than short.
        /// It is forwarded by ref, so a handler's change to it reaches the caller.
        /// </summary>
        public EditLib._DfpText_InvalidDataEventHandler m_InvalidDataDelegate;

        public EditLib._DfpText_UserErrorEventHandler m_UserErrorDelegate;

        public EditLib._DfpText_KeyDownEventHandler m_KeyDownDelegate;

        public EditLib._DfpText_KeyPressEventHandler m_KeyPressDelegate;

        public EditLib._DfpText_KeyUpEventHandler m_KeyUpDelegate;

        public EditLib._DfpText_MouseDownEventHandler m_MouseDownDelegate;

        public EditLib._DfpText_MouseMoveEventHandler m_MouseMoveDelegate;

        public EditLib._DfpText_MouseUpEventHandler m_MouseUpDelegate;

        /// <summary>
        /// The OLE drag fields take arguments of type fpDataObject, int, short, float and bool, all
        /// passed by ref in the methods below.
        /// </summary>
        public EditLib._DfpText_OLECompleteDragEventHandler m_OLECompleteDragDelegate;

        public EditLib._DfpText_OLEDragDropEventHandler m_OLEDragDropDelegate;

        public EditLib._DfpText_OLEDragOverEventHandler m_OLEDragOverDelegate;

        public EditLib._DfpText_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;

        public EditLib._DfpText_OLESetDataEventHandler m_OLESetDataDelegate;
        public EditLib._DfpText_OLEStartDragEventHandler m_OLEStartDragDelegate;

        /// <summary>
        /// Starts at zero in the constructor and is public so that other code can store a value in
        /// it. No method in this class reads it.
        /// </summary>
        public int m_dwCookie;

        //==========================================================================
        internal _DfpText_SinkHelper()
        {
            // C# already gives these fields zero and null by default, so these assignments state
            // the start state explicitly. Every event begins with no handler, and every forwarding
            // method is a no-op until a delegate is assigned.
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

        //==========================================================================
        public void Change()
        {
            // The null check keeps an event with no subscriber from throwing. Any exception a
            // handler throws is not caught here and reaches whoever raised the event.
            if (this.m_ChangeDelegate != null)
            {
                this.m_ChangeDelegate();
            }
        }

        //==========================================================================
        public void Advance(short a, ref short b)
        {

            // The first argument is copied in, so a handler's change to it is lost. The second is
            // by ref, so a value the handler assigns goes back to the caller. When no handler is
            // set, the second argument is left as the caller supplied it.
            if (this.m_AdvanceDelegate != null)
            {
                this.m_AdvanceDelegate(a, ref b);
            }
        }

        //==========================================================================
        public void ButtonHit(ref short a, ref short b)
        {

            // Both arguments are by ref, so a handler can change either of them for the caller.
            if (this.m_ButtonHitDelegate != null)
            {
                this.m_ButtonHitDelegate(ref a, ref b);
            }
        }

        //==========================================================================
        public void ChangeMode(ref short a)
        {

            if (this.m_ChangeModeDelegate != null)
            {
                this.m_ChangeModeDelegate(ref a);
            }
        }

        //==========================================================================
        public void Click(ref short a)
        {

            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate(ref a);
            }
        }

        //==========================================================================
        public void DblClick(ref short a)
        {

            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate(ref a);
            }
        }

        //==========================================================================
        public void InvalidData(ref int a)
        {

            // The argument is an int passed by ref. It keeps its incoming value when no handler is
            // attached.
            if (this.m_InvalidDataDelegate != null)
            {
                this.m_InvalidDataDelegate(ref a);
            }
        }

        //==========================================================================
        public void UserError(short a, ref short b)
        {

            // The first argument goes to the handler by value and the second by ref. That order
            // matches the Advance event's signature.
            if (this.m_UserErrorDelegate != null)
            {
                this.m_UserErrorDelegate(a, ref b);
            }
        }

        //==========================================================================
        public void KeyDown(ref short a, short b)
        {

            // The first argument is by ref and the second by value, the reverse of UserError.
            // Swapping the order in the delegate type would break the interface match.
            if (this.m_KeyDownDelegate != null)
            {
                this.m_KeyDownDelegate(ref  a, b);
            }
        }

        //==========================================================================
        public void KeyPress(ref short a)
        {

            if (this.m_KeyPressDelegate != null)
            {
                this.m_KeyPressDelegate(ref a);
            }
        }

        //==========================================================================
        public void KeyUp(ref short a, short b)
        {

            if (this.m_KeyUpDelegate != null)
            {
                this.m_KeyUpDelegate(ref a, b);
            }
        }

        //==========================================================================
        public void MouseDown(short a, short b, int c, int d)
        {

            // All four arguments are passed by value, so the handler cannot send anything back.
            // The mouse move and mouse up events follow the same pattern.
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(a, b, c, d);
            }
        }

        //==========================================================================
        public void MouseMove(short a, short b, int c, int d)
        {

            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate(a, b, c, d);
            }
        }

        //==========================================================================
        public void MouseUp(short a, short b, int c, int d)
        {

            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(a, b, c, d);
            }
        }

        //==========================================================================
        public void OLECompleteDrag(ref int a)
        {

            // The single int is by ref, so a handler can report a value back when the drag
            // finishes.
            if (this.m_OLECompleteDragDelegate != null)
            {
                this.m_OLECompleteDragDelegate(ref  a);
            }
        }

        //==========================================================================
        public void OLEDragDrop(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f)
        {

            // All six arguments are by ref, including the fpDataObject reference. A handler could
            // therefore replace the object the caller holds, not just change its contents.
            if (this.m_OLEDragDropDelegate != null)
            {
                this.m_OLEDragDropDelegate(ref  a, ref  b, ref  c, ref  d, ref  e, ref  f);
            }
        }

        //==========================================================================
        public void OLEDragOver(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g)
        {

            // This call carries the same six arguments as OLEDragDrop plus a seventh by-ref short.
            // A handler can change any of them before control returns to the source.
            if (this.m_OLEDragOverDelegate != null)
            {
                this.m_OLEDragOverDelegate(ref  a, ref  b, ref  c, ref  d, ref  e, ref  f, ref  g);
            }
        }

        //==========================================================================
        public void OLEGiveFeedback(ref int a, ref bool b)
        {

            // The bool is by ref, so a handler can set it for the caller to read after the call
            // returns.
            if (this.m_OLEGiveFeedbackDelegate != null)
            {
                this.m_OLEGiveFeedbackDelegate(ref  a, ref  b);
            }
        }

        //==========================================================================
        public void OLESetData(ref fpDataObject a, ref short b)
        {

            // Both the fpDataObject reference and the short are by ref. If no handler is set, both
            // keep the values the caller passed in.
            if (this.m_OLESetDataDelegate != null)
            {
                this.m_OLESetDataDelegate(ref  a, ref  b);
            }
        }

        //==========================================================================
        public void OLEStartDrag(ref fpDataObject a, ref int b)
        {

            // The object reference and the int are by ref, which lets a handler supply or replace
            // values as a drag starts.
            if (this.m_OLEStartDragDelegate != null)
            {
                this.m_OLEStartDragDelegate(ref  a, ref  b);
            }
        }
    }
}
