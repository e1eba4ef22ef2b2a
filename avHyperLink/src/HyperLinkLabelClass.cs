/*
 * Managed face of a COM control whose members have no C# bodies: the runtime runs About and
 * Refresh on the COM object by dispatch ID. The add_/remove_ pairs attach and detach handlers for
 * the Click, Error and Hover events, which the control raises through the __HyperLinkLabel source
 * interface. Callers reach the same members through either HyperLinkLabel or _HyperLinkLabel.
 */
namespace avHyperLink
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("avHyperLink.__HyperLinkLabel\0\0")]
    [Guid("D1098D87-3ADB-11D4-99CB-E0E24AC10000")]
    [TypeLibType(TypeLibTypeFlags.FControl)]
    public class HyperLinkLabelClass : _HyperLinkLabel, HyperLinkLabel, __HyperLinkLabel_Event
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void About();

        /// <summary>
        /// Same dispatch ID as _HyperLinkLabel.Refresh, so calls through the class or the interface
        /// reach one member.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003000B)]
        public virtual extern void Refresh();

        /// <summary>
        /// The runtime hands these to __HyperLinkLabel_EventProvider (see __HyperLinkLabel_Event).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Click(__HyperLinkLabel_ClickEventHandler handler);

        /// <summary>
        /// Detaches a Click handler; call it with the handler that was attached through add_Click.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Click(__HyperLinkLabel_ClickEventHandler handler);

        /// <summary>
        /// Error handlers get the error number and description by reference, so a handler can
        /// rewrite them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Error(__HyperLinkLabel_ErrorEventHandler handler);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Error(__HyperLinkLabel_ErrorEventHandler handler);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Hover(__HyperLinkLabel_HoverEventHandler handler);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Hover(__HyperLinkLabel_HoverEventHandler handler);
    }
}
