namespace avHyperLink
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Managed face of the __HyperLinkLabel events. The runtime routes each add_/remove_ call to
    /// __HyperLinkLabel_EventProvider, which connects the handler to the control.
    /// </summary>
    [ComVisible(false)]
    [TypeLibType((short) 16)]
    [ComEventInterface(typeof(__HyperLinkLabel), typeof(__HyperLinkLabel_EventProvider))]
    public interface __HyperLinkLabel_Event
    {
        void add_Click(__HyperLinkLabel_ClickEventHandler handler);
        void remove_Click(__HyperLinkLabel_ClickEventHandler handler);
        void add_Error(__HyperLinkLabel_ErrorEventHandler handler);
        void remove_Error(__HyperLinkLabel_ErrorEventHandler handler);
        void add_Hover(__HyperLinkLabel_HoverEventHandler handler);
        void remove_Hover(__HyperLinkLabel_HoverEventHandler handler);
    }
}
