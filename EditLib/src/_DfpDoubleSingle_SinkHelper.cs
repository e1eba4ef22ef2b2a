namespace EditLib
{
    using System.Runtime.InteropServices;
    using System;

    /// <summary>
    /// Implements the control's event interface so the COM component can call back into managed
    /// code; ClassInterfaceType.None exposes only that interface, and FHidden keeps the helper out
    /// of type-library browsers.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DfpDoubleSingle_SinkHelper : _DfpDoubleSingle
    {
        /// <summary>
        /// Delegate to hold the dynamically added subscribers
        /// </summary>
        /// <remarks>This delegate is multicast so it can actually contain many listeners</remarks>
        public _DfpDoubleSingle_ChangeEventHandler m_ChangeDelegate;
        /// <summary>
        /// Each field below matches one event handler method and holds that event's multicast
        /// subscribers; public so code in this assembly that manages subscriptions can combine and
        /// remove delegates on it.
        /// </summary>
        public _DfpDoubleSingle_AdvanceEventHandler m_AdvanceDelegate;
        public _DfpDoubleSingle_ButtonHitEventHandler m_ButtonHitDelegate;
        public _DfpDoubleSingle_ChangeModeEventHandler m_ChangeModeDelegate;
        public _DfpDoubleSingle_ClickEventHandler m_ClickDelegate;
        public _DfpDoubleSingle_DblClickEventHandler m_DblClickDelegate;
        public _DfpDoubleSingle_InvalidDataEventHandler m_InvalidDataDelegate;
        public _DfpDoubleSingle_UserErrorEventHandler m_UserErrorDelegate;
        public _DfpDoubleSingle_KeyDownEventHandler m_KeyDownDelegate;
        public _DfpDoubleSingle_KeyPressEventHandler m_KeyPressDelegate;
        public _DfpDoubleSingle_KeyUpEventHandler m_KeyUpDelegate;
        public _DfpDoubleSingle_MouseDownEventHandler m_MouseDownDelegate;
        public _DfpDoubleSingle_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DfpDoubleSingle_MouseUpEventHandler m_MouseUpDelegate;
        public _DfpDoubleSingle_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
        public _DfpDoubleSingle_OLEDragDropEventHandler m_OLEDragDropDelegate;
        public _DfpDoubleSingle_OLEDragOverEventHandler m_OLEDragOverDelegate;
        public _DfpDoubleSingle_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
        public _DfpDoubleSingle_OLESetDataEventHandler m_OLESetDataDelegate;
        public _DfpDoubleSingle_OLEStartDragEventHandler m_OLEStartDragDelegate;

        /// <summary>Holds the cookie for the connection point.</summary>
        public int m_dwCookie;

        /// <summary>
        /// Handler called by the COM component for event Change
        /// </summary>
        public void Change()
        {
            // With no subscriber the event is dropped silently and no exception reaches the COM
            // caller.
            if((this.m_ChangeDelegate != null))
            {
               // Invoking a multicast delegate calls every subscriber in turn; with ref parameters
               // each later subscriber sees the value left by the one before it, and the last
               // value is what the COM caller receives.
               this.m_ChangeDelegate();
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event Advance
        /// </summary>
        public void Advance(short a, ref short b)
        {
            if((this.m_AdvanceDelegate != null))
            {
               // The first argument is passed by value and the second by reference, so only the
               // second can be changed by a subscriber and handed back to the control.
               this.m_AdvanceDelegate(a, ref b);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event ButtonHit
        /// </summary>
        public void ButtonHit(ref short a, ref short b)
        {
            if((this.m_ButtonHitDelegate != null))
            {
               // Both arguments are passed by reference, so any change a subscriber makes is
               // returned to the control once the call ends.
               this.m_ButtonHitDelegate(ref a, ref b);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event ChangeMode
        /// </summary>
        public void ChangeMode(ref short a)
        {
            if((this.m_ChangeModeDelegate != null))
            {
               this.m_ChangeModeDelegate(ref a);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event Click
        /// </summary>
        public void Click(ref short a)
        {
            if((this.m_ClickDelegate != null))
            {
               this.m_ClickDelegate(ref a);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event DblClick
        /// </summary>
        public void DblClick(ref short a)
        {
            if((this.m_DblClickDelegate != null))
            {
               this.m_DblClickDelegate(ref a);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event InvalidData
        /// </summary>
        public void InvalidData(ref int a)
        {
            if((this.m_InvalidDataDelegate != null))
            {
               // The int passed by reference lets a subscriber send a value back to the control
               // for this event.
               this.m_InvalidDataDelegate(ref a);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event UserError
        /// </summary>
        public void UserError(short a, ref short b)
        {
            if((this.m_UserErrorDelegate != null))
            {
               // As with Advance, only the second argument can be changed and returned to the
               // control.
               this.m_UserErrorDelegate(a, ref b);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event KeyDown
        /// </summary>
        public void KeyDown(ref short a, short b)
        {
            if((this.m_KeyDownDelegate != null))
            {
               // Only the first argument is by reference, so a subscriber can replace it, while
               // the second is a read-only copy.
               this.m_KeyDownDelegate(ref a, b);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event KeyPress
        /// </summary>
        public void KeyPress(ref short a)
        {
            if((this.m_KeyPressDelegate != null))
            {
               // The single short is by reference, so a subscriber may overwrite it before the
               // control goes on.
               this.m_KeyPressDelegate(ref a);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event KeyUp
        /// </summary>
        public void KeyUp(ref short a, short b)
        {
            if((this.m_KeyUpDelegate != null))
            {
               this.m_KeyUpDelegate(ref a, b);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event MouseDown
        /// </summary>
        public void MouseDown(short a, short b, int c, int d)
        {
            // All four values are copies; nothing a subscriber does to them reaches the control.
            if((this.m_MouseDownDelegate != null))
            {
               this.m_MouseDownDelegate(a, b, c, d);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event MouseMove
        /// </summary>
        public void MouseMove(short a, short b, int c, int d)
        {
            if((this.m_MouseMoveDelegate != null))
            {
               this.m_MouseMoveDelegate(a, b, c, d);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event MouseUp
        /// </summary>
        public void MouseUp(short a, short b, int c, int d)
        {
            if((this.m_MouseUpDelegate != null))
            {
               this.m_MouseUpDelegate(a, b, c, d);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event OLECompleteDrag
        /// </summary>
        public void OLECompleteDrag(ref int a)
        {
            if((this.m_OLECompleteDragDelegate != null))
            {
               this.m_OLECompleteDragDelegate(ref a);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event OLEDragDrop
        /// </summary>
        public void OLEDragDrop(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f)
        {
            if((this.m_OLEDragDropDelegate != null))
            {
               // Every argument, including the data object, is by reference, so a subscriber may
               // change any of them and the control reads them back after the call.
               this.m_OLEDragDropDelegate(ref a, ref b, ref c, ref d, ref e, ref f);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event OLEDragOver
        /// </summary>
        public void OLEDragOver(ref fpDataObject a, ref int b, ref short c, ref short d, ref float e, ref float f, ref short g)
        {
            if((this.m_OLEDragOverDelegate != null))
            {
               // Same by-reference contract as OLEDragDrop, with a seventh short that a subscriber
               // may also change.
               this.m_OLEDragOverDelegate(ref a, ref b, ref c, ref d, ref e, ref f, ref g);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event OLEGiveFeedback
        /// </summary>
        public void OLEGiveFeedback(ref int a, ref bool b)
        {
            if((this.m_OLEGiveFeedbackDelegate != null))
            {
               // The bool is by reference, so a subscriber can set it and the control reads it
               // back after the call.
               this.m_OLEGiveFeedbackDelegate(ref a, ref b);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event OLESetData
        /// </summary>
        public void OLESetData(ref fpDataObject a, ref short b)
        {
            if((this.m_OLESetDataDelegate != null))
            {
               this.m_OLESetDataDelegate(ref a, ref b);
               return;
            }
        }
        
        /// <summary>
        /// Handler called by the COM component for event OLEStartDrag
        /// </summary>
        public void OLEStartDrag(ref fpDataObject a, ref int b)
        {
            if((this.m_OLEStartDragDelegate != null))
            {
               this.m_OLEStartDragDelegate(ref a, ref b);
               return;
            }
        }
        
        /// <summary>
        /// Internal constructor: only code in this assembly can create the helper and attach it to
        /// the control.
        /// </summary>
        internal _DfpDoubleSingle_SinkHelper()
        {
            // Zero means the helper is not yet registered with a connection point; the cookie must
            // hold the value returned on registration so the connection can be ended later.
            this.m_dwCookie = 0;
            // Every delegate starts null, so each handler above does nothing until a subscriber is
            // added.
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
