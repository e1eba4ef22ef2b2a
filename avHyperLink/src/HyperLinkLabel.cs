/*
 * COM interface joining the control's methods and events; CoClass lets C# code write new
 * HyperLinkLabel() to create a HyperLinkLabelClass.
 */
namespace avHyperLink
{
    using System.Runtime.InteropServices;

    [ComImport]
    [CoClass(typeof(HyperLinkLabelClass))]
    [Guid("49551495-3AF8-11D4-99CB-E0E24AC10000")]
    public interface HyperLinkLabel : _HyperLinkLabel, __HyperLinkLabel_Event
    {
    }
}
