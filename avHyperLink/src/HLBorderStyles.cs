/*
 * Border style choices, none or solid; the implicit values are 0 and 1.
 */
namespace avHyperLink
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("49551496-3AF8-11D4-99CB-E0E24AC10000")]
    public enum HLBorderStyles
    {
        hlNone,
        hlSolid
    }
}
