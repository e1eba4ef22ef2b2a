/*
 * Hosts the whole-number ActiveX control in a Windows Forms form and turns its COM events into
 * .NET events. The base constructor hands AxHost the CLSID; AttachInterfaces then casts the hosted
 * object to IfpLongInteger and keeps it in ocx, and CreateSink uses that ocx to connect a sink, so
 * it depends on AttachInterfaces having run first. An incoming event reaches one RaiseOn method,
 * which runs the subscribers of the matching public event with a single argument object.
 * DetachSink ends the connection. All three overrides swallow their exceptions, so a failure
 * leaves the wrapper without events instead of throwing.
 */
namespace AxEditLib
{
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;


    /// <summary>
    /// AxHost wrapper of the whole-number control (fpLongIntegerClass). The string given to the base
    /// constructor must stay identical to this CLSID. Its events come in through
    /// AxfpLongIntegerEventMulticaster, which calls the RaiseOn methods below.
    /// </summary>
    [AxHost.ClsidAttribute("{dd55d13f-ebf7-11d0-8810-0000c0e5948c}")]
    [DesignTimeVisibleAttribute(true)]
    public class AxfpLongInteger : AxHost
    {

        /// <summary>
        /// Null until AttachInterfaces succeeds.
        /// </summary>
        private EditLib.IfpLongInteger ocx;

        /// <summary>
        /// Sink built in CreateSink with this wrapper as its target; it is the object advised on
        /// the control's connection point.
        /// </summary>
        private AxfpLongIntegerEventMulticaster eventMulticaster;

        /// <summary>
        /// Holds the event connection made in CreateSink, and DetachSink releases it.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Does no work itself; AxHost creates the COM object from this CLSID string, and interface
        /// and sink setup happen later in the overrides below, not here.
        /// </summary>
        public AxfpLongInteger() :
                base("dd55d13f-ebf7-11d0-8810-0000c0e5948c")
        {
        }

        /// <summary>
        /// Change alone uses the plain EventHandler; the other events take a dedicated argument
        /// class from AxfpLongIntegerEvents.
        /// </summary>
        public event System.EventHandler Change;

        public event _DfpLongInteger_AdvanceEventHandler Advance;

        public event _DfpLongInteger_ButtonHitEventHandler ButtonHit;

        public event _DfpLongInteger_ChangeModeEventHandler ChangeMode;

        /// <summary>
        /// The Event suffix on this and the key and mouse events keeps the names apart from Click,
        /// KeyDown and the like that AxHost inherits from Control; those inherited members are
        /// separate events.
        /// </summary>
        public event _DfpLongInteger_ClickEventHandler ClickEvent;

        public event _DfpLongInteger_DblClickEventHandler DblClick;

        public event _DfpLongInteger_InvalidDataEventHandler InvalidData;

        public event _DfpLongInteger_UserErrorEventHandler UserError;

        public event _DfpLongInteger_KeyDownEventHandler KeyDownEvent;

        public event _DfpLongInteger_KeyPressEventHandler KeyPressEvent;

        public event _DfpLongInteger_KeyUpEventHandler KeyUpEvent;

        public event _DfpLongInteger_MouseDownEventHandler MouseDownEvent;

        public event _DfpLongInteger_MouseMoveEventHandler MouseMoveEvent;

        public event _DfpLongInteger_MouseUpEventHandler MouseUpEvent;

        public event _DfpLongInteger_OLECompleteDragEventHandler OLECompleteDrag;

        public event _DfpLongInteger_OLEDragDropEventHandler OLEDragDrop;

        public event _DfpLongInteger_OLEDragOverEventHandler OLEDragOver;

        public event _DfpLongInteger_OLEGiveFeedbackEventHandler OLEGiveFeedback;

        public event _DfpLongInteger_OLESetDataEventHandler OLESetData;

        public event _DfpLongInteger_OLEStartDragEventHandler OLEStartDrag;

        /// <summary>
        /// Every RaiseOn method has this shape: with no subscribers the call does nothing;
        /// otherwise the multicast delegate runs the handlers in subscription order with the same
        /// sender and argument, and an exception from one handler skips the rest and propagates to
        /// the caller.
        /// </summary>
        internal void RaiseOnChange(object sender, System.EventArgs e)
        {
            if ((this.Change != null))
            {
                this.Change(sender, e);
            }
        }

        /// <summary>
        /// One argument object goes to all handlers, so a value written into e by one handler is
        /// what later handlers, and the caller after this returns, will read.
        /// </summary>
        internal void RaiseOnAdvance(object sender, _DfpLongInteger_AdvanceEvent e)
        {
            if ((this.Advance != null))
            {
                this.Advance(sender, e);
            }
        }

        internal void RaiseOnButtonHit(object sender, _DfpLongInteger_ButtonHitEvent e)
        {
            if ((this.ButtonHit != null))
            {
                this.ButtonHit(sender, e);
            }
        }

        internal void RaiseOnChangeMode(object sender, _DfpLongInteger_ChangeModeEvent e)
        {
            if ((this.ChangeMode != null))
            {
                this.ChangeMode(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, _DfpLongInteger_ClickEvent e)
        {
            if ((this.ClickEvent != null))
            {
                this.ClickEvent(sender, e);
            }
        }

        internal void RaiseOnDblClick(object sender, _DfpLongInteger_DblClickEvent e)
        {
            if ((this.DblClick != null))
            {
                this.DblClick(sender, e);
            }
        }

        internal void RaiseOnInvalidData(object sender, _DfpLongInteger_InvalidDataEvent e)
        {
            if ((this.InvalidData != null))
            {
                this.InvalidData(sender, e);
            }
        }

        internal void RaiseOnUserError(object sender, _DfpLongInteger_UserErrorEvent e)
        {
            if ((this.UserError != null))
            {
                this.UserError(sender, e);
            }
        }

        internal void RaiseOnKeyDownEvent(object sender, _DfpLongInteger_KeyDownEvent e)
        {
            if ((this.KeyDownEvent != null))
            {
                this.KeyDownEvent(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, _DfpLongInteger_KeyPressEvent e)
        {
            if ((this.KeyPressEvent != null))
            {
                this.KeyPressEvent(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, _DfpLongInteger_KeyUpEvent e)
        {
            if ((this.KeyUpEvent != null))
            {
                this.KeyUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, _DfpLongInteger_MouseDownEvent e)
        {
            if ((this.MouseDownEvent != null))
            {
                this.MouseDownEvent(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, _DfpLongInteger_MouseMoveEvent e)
        {
            if ((this.MouseMoveEvent != null))
            {
                this.MouseMoveEvent(sender, e);
            }
        }

        internal void RaiseOnMouseUpEvent(object sender, _DfpLongInteger_MouseUpEvent e)
        {
            if ((this.MouseUpEvent != null))
            {
                this.MouseUpEvent(sender, e);
            }
        }

        internal void RaiseOnOLECompleteDrag(object sender, _DfpLongInteger_OLECompleteDragEvent e)
        {
            if ((this.OLECompleteDrag != null))
            {
                this.OLECompleteDrag(sender, e);
            }
        }

        internal void RaiseOnOLEDragDrop(object sender, _DfpLongInteger_OLEDragDropEvent e)
        {
            if ((this.OLEDragDrop != null))
            {
                this.OLEDragDrop(sender, e);
            }
        }

        internal void RaiseOnOLEDragOver(object sender, _DfpLongInteger_OLEDragOverEvent e)
        {
            if ((this.OLEDragOver != null))
            {
                this.OLEDragOver(sender, e);
            }
        }

        internal void RaiseOnOLEGiveFeedback(object sender, _DfpLongInteger_OLEGiveFeedbackEvent e)
        {
            if ((this.OLEGiveFeedback != null))
            {
                this.OLEGiveFeedback(sender, e);
            }
        }

        internal void RaiseOnOLESetData(object sender, _DfpLongInteger_OLESetDataEvent e)
        {
            if ((this.OLESetData != null))
            {
                this.OLESetData(sender, e);
            }
        }

        internal void RaiseOnOLEStartDrag(object sender, _DfpLongInteger_OLEStartDragEvent e)
        {
            if ((this.OLEStartDrag != null))
            {
                this.OLEStartDrag(sender, e);
            }
        }

        /// <summary>
        /// Called by AxHost once the control exists. A failure to connect the event interface is
        /// swallowed, so the control still runs without raising events and cookie may stay null.
        /// </summary>
        protected override void CreateSink()
        {
            // If ocx is still null because AttachInterfaces failed, the cookie constructor throws
            // and the empty catch absorbs it; eventMulticaster stays assigned even then.
            try
            {
                eventMulticaster = new AxfpLongIntegerEventMulticaster(this);
                // The cookie looks up the control's connection point for the _DfpLongInteger
                // interface and advises the multicaster on it, throwing when it cannot find or
                // advise that connection point.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(EditLib._DfpLongInteger));
            }
            catch (System.Exception)
            {
            }
        }

        protected override void DetachSink()
        {
            try
            {
                // With a null cookie, left by a failed CreateSink, this line throws and the catch
                // absorbs it, so detaching never lets an exception out of this override.
                cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }

        protected override void AttachInterfaces()
        {
            try
            {
                // GetOcx returns the hosted COM object and the cast queries it for IfpLongInteger;
                // if that fails the exception is dropped, ocx stays null, and CreateSink then
                // fails quietly in turn.
                ocx = ((EditLib.IfpLongInteger)(GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
    }
}
