/*
 * Default interface of the control, with Refresh and About bound to fixed dispatch IDs.
 */
namespace avHyperLink
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Carries the same GUID as HyperLinkLabel, so both types name one COM interface.
    /// </summary>
    [ComImport, TypeLibType((short) 0x10d0), Guid("49551495-3AF8-11D4-99CB-E0E24AC10000")]
    public interface _HyperLinkLabel
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003000B)]
        void Refresh();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-552)]
        void About();
    }
}
