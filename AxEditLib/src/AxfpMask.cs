/*
 * Hosts the masked-input ActiveX control in a Windows Forms form and turns its COM events into
 * .NET events. AxHost creates the object from the CLSID given to the base constructor;
 * AttachInterfaces casts it to IfpMask and keeps it in ocx, and CreateSink connects a sink to that
 * ocx, so it relies on AttachInterfaces having run first. Each event arriving from the control
 * ends in one RaiseOn method, which runs the subscribers of the matching public event with a
 * single argument object. DetachSink closes the connection, and every override swallows its own
 * exceptions.
 */
namespace AxEditLib
{
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;


    /// <summary>
    /// AxHost wrapper of the masked-input control (fpMaskClass). The string given to the base
    /// constructor must stay identical to this CLSID. Its events come in through
    /// AxfpMaskEventMulticaster, which calls the RaiseOn methods below.
    /// </summary>
    [AxHost.ClsidAttribute("{9c40f053-0d27-11d2-8810-0000c0e5948c}")]
    [DesignTimeVisibleAttribute(true)]
    public class AxfpMask : AxHost
    {

        /// <summary>
        /// Null until AttachInterfaces succeeds.
        /// </summary>
        private EditLib.IfpMask ocx;

        /// <summary>
        /// Sink created in CreateSink with this wrapper as its target; it is the object the
        /// control's connection point is advised with.
        /// </summary>
        private AxfpMaskEventMulticaster eventMulticaster;

        /// <summary>
        /// Holds the event connection made in CreateSink, and DetachSink releases it.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Empty apart from the base call; the COM object and its interfaces are set up afterwards
        /// through AttachInterfaces and CreateSink, not in this constructor.
        /// </summary>
        public AxfpMask() :
                base("9c40f053-0d27-11d2-8810-0000c0e5948c")
        {
        }

        /// <summary>
        /// The only event typed as a plain EventHandler; all others take an argument class from
        /// AxfpMaskEvents.
        /// </summary>
        public event System.EventHandler Change;

        public event _DfpMask_AdvanceEventHandler Advance;

        public event _DfpMask_ButtonHitEventHandler ButtonHit;

        public event _DfpMask_ChangeModeEventHandler ChangeMode;

        /// <summary>
        /// Suffixed with Event, as are the key and mouse events, so the name stays apart from the
        /// inherited Control member of the same root; the two are different events.
        /// </summary>
        public event _DfpMask_ClickEventHandler ClickEvent;

        public event _DfpMask_DblClickEventHandler DblClick;

        public event _DfpMask_InvalidDataEventHandler InvalidData;

        public event _DfpMask_UserErrorEventHandler UserError;

        public event _DfpMask_KeyDownEventHandler KeyDownEvent;

        public event _DfpMask_KeyPressEventHandler KeyPressEvent;

        public event _DfpMask_KeyUpEventHandler KeyUpEvent;

        public event _DfpMask_MouseDownEventHandler MouseDownEvent;

        public event _DfpMask_MouseMoveEventHandler MouseMoveEvent;

        public event _DfpMask_MouseUpEventHandler MouseUpEvent;

        public event _DfpMask_OLECompleteDragEventHandler OLECompleteDrag;

        public event _DfpMask_OLEDragDropEventHandler OLEDragDrop;

        public event _DfpMask_OLEDragOverEventHandler OLEDragOver;

        public event _DfpMask_OLEGiveFeedbackEventHandler OLEGiveFeedback;

        public event _DfpMask_OLESetDataEventHandler OLESetData;

        public event _DfpMask_OLEStartDragEventHandler OLEStartDrag;

        /// <summary>
        /// Each RaiseOn method works alike: no subscribers means nothing happens; otherwise the
        /// delegate calls its handlers in subscription order, and a handler's exception stops the
        /// remaining ones and propagates to the caller.
        /// </summary>
        internal void RaiseOnChange(object sender, System.EventArgs e)
        {
            if ((this.Change != null))
            {
                this.Change(sender, e);
            }
        }

        /// <summary>
        /// The same e reaches all handlers, so edits made by one handler carry over to the next and
        /// to the caller once this returns.
        /// </summary>
        internal void RaiseOnAdvance(object sender, _DfpMask_AdvanceEvent e)
        {
            if ((this.Advance != null))
            {
                this.Advance(sender, e);
            }
        }

        internal void RaiseOnButtonHit(object sender, _DfpMask_ButtonHitEvent e)
        {
            if ((this.ButtonHit != null))
            {
                this.ButtonHit(sender, e);
            }
        }

        internal void RaiseOnChangeMode(object sender, _DfpMask_ChangeModeEvent e)
        {
            if ((this.ChangeMode != null))
            {
                this.ChangeMode(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, _DfpMask_ClickEvent e)
        {
            if ((this.ClickEvent != null))
            {
                this.ClickEvent(sender, e);
            }
        }

        internal void RaiseOnDblClick(object sender, _DfpMask_DblClickEvent e)
        {
            if ((this.DblClick != null))
            {
                this.DblClick(sender, e);
            }
        }

        internal void RaiseOnInvalidData(object sender, _DfpMask_InvalidDataEvent e)
        {
            if ((this.InvalidData != null))
            {
                this.InvalidData(sender, e);
            }
        }

        internal void RaiseOnUserError(object sender, _DfpMask_UserErrorEvent e)
        {
            if ((this.UserError != null))
            {
                this.UserError(sender, e);
            }
        }

        internal void RaiseOnKeyDownEvent(object sender, _DfpMask_KeyDownEvent e)
        {
            if ((this.KeyDownEvent != null))
            {
                this.KeyDownEvent(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, _DfpMask_KeyPressEvent e)
        {
            if ((this.KeyPressEvent != null))
            {
                this.KeyPressEvent(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, _DfpMask_KeyUpEvent e)
        {
            if ((this.KeyUpEvent != null))
            {
                this.KeyUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, _DfpMask_MouseDownEvent e)
        {
            if ((this.MouseDownEvent != null))
            {
                this.MouseDownEvent(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, _DfpMask_MouseMoveEvent e)
        {
            if ((this.MouseMoveEvent != null))
            {
                this.MouseMoveEvent(sender, e);
            }
        }

        internal void RaiseOnMouseUpEvent(object sender, _DfpMask_MouseUpEvent e)
        {
            if ((this.MouseUpEvent != null))
            {
                this.MouseUpEvent(sender, e);
            }
        }

        internal void RaiseOnOLECompleteDrag(object sender, _DfpMask_OLECompleteDragEvent e)
        {
            if ((this.OLECompleteDrag != null))
            {
                this.OLECompleteDrag(sender, e);
            }
        }

        internal void RaiseOnOLEDragDrop(object sender, _DfpMask_OLEDragDropEvent e)
        {
            if ((this.OLEDragDrop != null))
            {
                this.OLEDragDrop(sender, e);
            }
        }

        internal void RaiseOnOLEDragOver(object sender, _DfpMask_OLEDragOverEvent e)
        {
            if ((this.OLEDragOver != null))
            {
                this.OLEDragOver(sender, e);
            }
        }

        internal void RaiseOnOLEGiveFeedback(object sender, _DfpMask_OLEGiveFeedbackEvent e)
        {
            if ((this.OLEGiveFeedback != null))
            {
                this.OLEGiveFeedback(sender, e);
            }
        }

        internal void RaiseOnOLESetData(object sender, _DfpMask_OLESetDataEvent e)
        {
            if ((this.OLESetData != null))
            {
                this.OLESetData(sender, e);
            }
        }

        internal void RaiseOnOLEStartDrag(object sender, _DfpMask_OLEStartDragEvent e)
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
            // When ocx is null because AttachInterfaces failed, the cookie constructor throws and
            // the catch hides it; eventMulticaster has already been assigned by then.
            try
            {
                eventMulticaster = new AxfpMaskEventMulticaster(this);
                // The cookie looks up the connection point for the _DfpMask interface on the
                // control and advises the multicaster there, throwing if that cannot be done.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(EditLib._DfpMask));
            }
            catch (System.Exception)
            {
            }
        }

        protected override void DetachSink()
        {
            try
            {
                // A null cookie, left when CreateSink failed, makes this throw; the catch absorbs
                // it so this override never lets an exception out.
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
                // The cast asks the hosted COM object for IfpMask; on failure ocx stays null and
                // the later CreateSink then fails without a sign.
                ocx = ((EditLib.IfpMask)(GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
    }
}
