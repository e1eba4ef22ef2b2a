/*
 * Handler signature for the control's parameterless Hover event.
 */
namespace avHyperLink
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void __HyperLinkLabel_HoverEventHandler();
}
