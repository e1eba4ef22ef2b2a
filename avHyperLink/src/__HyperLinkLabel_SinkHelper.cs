/*
 * Receives the control's events as an implementer of __HyperLinkLabel and passes each to the
 * delegate stored for that event. A sink holds one delegate per event, and each event method
 * returns without doing anything when its delegate is null. Its constructor is internal, so only
 * code in this assembly creates sinks.
 */
namespace avHyperLink
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class __HyperLinkLabel_SinkHelper : __HyperLinkLabel
    {
        public __HyperLinkLabel_ClickEventHandler m_ClickDelegate;
        public __HyperLinkLabel_ErrorEventHandler m_ErrorDelegate;
        public __HyperLinkLabel_HoverEventHandler m_HoverDelegate;
        /// <summary>
        /// Set to 0 by the constructor; nothing in this class reads or changes it after that.
        /// </summary>
        public int m_dwCookie;

        internal __HyperLinkLabel_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ClickDelegate = null;
            this.m_ErrorDelegate = null;
            this.m_HoverDelegate = null;
        }

        public void Click()
        {
            // With no handler set, the event is dropped rather than raising a null reference
            // error.
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }

        /// <summary>
        /// The parameters pass by reference, so values the handler writes into errNumber and
        /// errDescription go back to the caller.
        /// </summary>
        public void Error([In, Out] ref int errNumber, [In, Out] ref string errDescription)
        {
            if (this.m_ErrorDelegate != null)
            {
                this.m_ErrorDelegate(ref errNumber, ref errDescription);
            }
        }

        public void Hover()
        {
            if (this.m_HoverDelegate != null)
            {
                this.m_HoverDelegate();
            }
        }
    }
}
