/*
 * Wraps a COM ActiveX progress-bar control so it can be hosted on a Windows Forms surface through
 * AxHost. AttachInterfaces must cast the running control to its typed interface before anything
 * else works, because every property and method forwards to that interface and throws
 * InvalidActiveXStateException while it is still null. Colour and font values arrive in OLE form
 * and are converted with AxHost helpers. CreateSink registers an event multicaster with the
 * control's connection point, and DetachSink drops that registration through the saved cookie.
 */
namespace AxARProgBarCtrl
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// The CLSID here matches the string passed to the base constructor; both identify the COM
    /// class AxHost instantiates.
    /// </summary>
    [AxHost.ClsidAttribute("{cadde844-c7ed-11d1-94d1-0000b43369d3}")]
    [DesignTimeVisibleAttribute(true)]
    public class AxARProgressBar : AxHost
    {
        
        /// <summary>
        /// Typed interface to the hosted control, null until AttachInterfaces succeeds; each member
        /// below checks it before forwarding.
        /// </summary>
        private ARProgBarCtrl._ARProgressBar ocx;
        
        /// <summary>
        /// Receives the control's outgoing events once CreateSink has connected it.
        /// </summary>
        private AxARProgressBarEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Handle for the connection-point registration, kept so DetachSink can disconnect the same
        /// sink.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        public AxARProgressBar() : 
                base("cadde844-c7ed-11d1-94d1-0000b43369d3")
        {
            // Registers About so AxHost's about-box request is routed to the control's own About
            // method.
            SetAboutBoxDelegate(new AboutBoxDelegate(About));
        }
        
        public virtual int Value
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_Value", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.get_Value();
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("set_Value", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                // The control takes the value by ref.
                int p = value;
                // Passing a local means anything the control writes back through the ref parameter
                // is discarded rather than reaching the caller.
                ocx.set_Value(ref p);
            }
        }
        
        /// <summary>
        /// Declared virtual instead of override, so it hides Control.ForeColor; code holding a
        /// Control or AxHost reference still reaches the base member.
        /// </summary>
        public virtual System.Drawing.Color ForeColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_ForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                // GetColorFromOleColor turns the OLE colour number returned by the control into a
                // System.Drawing.Color.
                return GetColorFromOleColor(ocx.get_ForeColor());
            }
        }
        
        public virtual int Min
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_Min", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.get_Min();
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("set_Min", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                // The control takes the value by ref.
                int p = value;
                // No check against Max happens here; the value goes straight to the control, which
                // decides how Min greater than Max behaves.
                ocx.set_Min(ref p);
            }
        }
        
        public virtual int Max
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_Max", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.get_Max();
            }
            set
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("set_Max", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                // The control takes the value by ref.
                int p = value;
                ocx.set_Max(ref p);
            }
        }
        
        public virtual System.Drawing.Color BackColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_BackColor", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return GetColorFromOleColor(ocx.get_BackColor());
            }
        }
        
        public virtual System.Drawing.Font Font
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_Font", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                // GetFontFromIFont builds a managed Font from the control's COM font object.
                return GetFontFromIFont(ocx.get_Font());
            }
        }
        
        /// <summary>
        /// Getter only, so the caption setting can be read but not changed through this wrapper.
        /// </summary>
        public virtual bool ShowCaption
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_ShowCaption", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.get_ShowCaption();
            }
        }
        
        public virtual System.Drawing.Color CaptionForeColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_CaptionForeColor", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return GetColorFromOleColor(ocx.get_CaptionForeColor());
            }
        }
        
        public virtual ARProgBarCtrl.enumBorder Border
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_Border", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.get_Border();
            }
        }
        
        public virtual void About()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.About();
        }
        
        public virtual bool UseGradient
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_UseGradient", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.get_UseGradient();
            }
        }
        
        public virtual System.Drawing.Color IniColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_IniColor", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return GetColorFromOleColor(ocx.get_IniColor());
            }
        }
        
        public virtual System.Drawing.Color EndColor
        {
            get
            {
                if ((ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("get_EndColor", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return GetColorFromOleColor(ocx.get_EndColor());
            }
        }
        
        /// <summary>
        /// Like ForeColor, this hides the inherited Refresh; calls through a Control reference run
        /// the base version instead of the control's.
        /// </summary>
        public virtual void Refresh()
        {
            if ((ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Refresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Refresh();
        }
        
        protected override void CreateSink()
        {
            try
            {
                eventMulticaster = new AxARProgressBarEventMulticaster(this);
                // The interface type names the event interface the connection point expects; any
                // failure, including a null ocx, is swallowed, leaving the control without events.
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(ARProgBarCtrl.__ARProgressBar));
            }
            catch (System.Exception)
            {
            }
        }
        
        protected override void DetachSink()
        {
            try
            {
                // If CreateSink failed, cookie is still null, and the resulting exception is
                // caught here as well.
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
                // A failed cast is swallowed and ocx stays null, so every later member throws
                // InvalidActiveXStateException instead.
                ocx = ((ARProgBarCtrl._ARProgressBar)(GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
    }
}
