/*
 * Handler signature for Error; the by-reference arguments let a handler change the number and text
 * the control sees.
 */
namespace avHyperLink
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void __HyperLinkLabel_ErrorEventHandler([In, Out] ref int errNumber, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string errDescription);
}
