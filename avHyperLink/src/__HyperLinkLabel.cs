/*
 * Dispatch-only event interface the control calls: Click is ID 1, Error 2 and Hover 3. Sinks
 * implement it to receive those events.
 */
namespace avHyperLink
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// As a pure IDispatch interface, calls arrive by dispatch ID, so members declared out of ID
    /// order still bind correctly.
    /// </summary>
    [ComImport, Guid("49551498-3AF8-11D4-99CB-E0E24AC10000"), TypeLibType((short) 0x1090), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface __HyperLinkLabel
    {
        /// <summary>
        /// Both arguments are in/out, so changes a sink makes flow back to the control; PreserveSig
        /// returns without HRESULT translation.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Error([In, Out] ref int errNumber, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string errDescription);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        void Hover();
        [DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click();
    }
}
