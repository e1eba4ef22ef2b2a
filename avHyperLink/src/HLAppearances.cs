/*
 * Two appearance values for a hyperlink label, flat (0) and 3D (1), exposed to COM under a fixed
 * GUID.
 */
namespace avHyperLink
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("49551497-3AF8-11D4-99CB-E0E24AC10000")]
    public enum HLAppearances
    {
        hlFlat = 0,
        hl3D = 1
    }
}
