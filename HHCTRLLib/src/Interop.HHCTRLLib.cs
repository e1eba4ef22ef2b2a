/*
 * Gives managed code access to a COM control through its dispatch interface, the class types that
 * create it, and the _HHCtrlEvents interface that carries its single Click event. Event wiring
 * runs through the provider: the first add_Click looks up the connection point on the control's
 * container and each added delegate gets its own sink helper, which is advised and keeps its
 * cookie. When the control fires Click, COM calls the sink, which forwards the string to its
 * delegate. remove_Click and Dispose unadvise sinks and release the connection point once no sink
 * is left. A Monitor lock on the provider instance guards the connection point and the sink list,
 * which are set and cleared together.
 */
#pragma warning disable 108

using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace HHCTRLLib {

    /// <summary>
    /// COM sees one sink per registered delegate, and only through _HHCtrlEvents, because
    /// ClassInterfaceType.None gives it no class interface of its own.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _HHCtrlEvents_SinkHelper : _HHCtrlEvents {
        
        /// <summary>
        /// Stays null until add_Click assigns it after Advise has returned.
        /// </summary>
        public _HHCtrlEvents_ClickEventHandler m_ClickDelegate = null;

        /// <summary>
        /// Cookie returned by Advise; remove_Click and ReleaseConnection pass it to Unadvise to
        /// detach exactly this sink.
        /// </summary>
        public int m_dwCookie = 0;

        /// <summary>
        /// Internal, so only code in this assembly, namely the provider, creates sinks.
        /// </summary>
        internal _HHCtrlEvents_SinkHelper() {
        }

        /// <summary>
        /// Called by COM through the connection point, passing the event's string on unchanged.
        /// </summary>
        public void Click(string ParamString) {
            // Advise runs before the delegate is set, so an event arriving in that gap finds null
            // and is ignored rather than throwing.
            if ((m_ClickDelegate != null)) {
                m_ClickDelegate(ParamString);
            }
        }
    }
}

namespace HHCTRLLib
{
	#region EventProvider
	/// <summary>
	/// Provides the implementation of the connectionpoint pattern for 
	/// dispinterfaces
	/// </summary>
	internal sealed class _HHCtrlEvents_EventProvider : 
		HHCTRLLib._HHCtrlEvents_Event,
		System.IDisposable
	{
		/// <summary>
		/// Initialize event provider
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.ComTypes.IConnectionPoint cp = null;
			// The same IID as the Guid attribute on _HHCtrlEvents, so this finds the connection
			// point for that event interface; a failing HRESULT surfaces as an exception and
			// leaves m_ConnectionPoint null.
			System.Guid guid = new System.Guid( 0xADB880A3,0xD8FF,0x11CF,0x93,0x77,0x00,0xAA,0x00,0x3B,0x7A,0x11 );
			m_ConnectionPointContainer.FindConnectionPoint( ref guid,out cp );
			m_ConnectionPoint = cp;
			// Always a fresh list, because removing the last sink or disposing clears the list and
			// the connection point together, and the next add_Click calls Init again.
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// see <see cref="_HHCtrlEvents_Event.add_Click" />
		/// </summary>
		public void add_Click( HHCTRLLib._HHCtrlEvents_ClickEventHandler d ) 
		{
			// Serializes add, remove and release, which all read and replace the shared connection
			// point and list.
			System.Threading.Monitor.Enter( this );
			try{
				// check if connectionpoint is set
				if( m_ConnectionPoint == null ) 
				{	
					// Runs for the first handler, and again after the last handler was removed.
					Init();
				}
		
				// A new sink per call, even for a delegate already added; adding it twice gives
				// two cookies and two invocations per event.
				_HHCtrlEvents_SinkHelper eventSink = new _HHCtrlEvents_SinkHelper();
				int cookie;
				//attach sink
				m_ConnectionPoint.Advise( eventSink,out cookie );
				// Kept so removal can later Unadvise this exact sink.
				eventSink.m_dwCookie = cookie;

 				eventSink.m_ClickDelegate = d;
				// Added only after Advise succeeded; if Advise throws, the sink is never tracked.
				m_aEventSinkHelpers.Add( eventSink );
			}
			finally
			{
				System.Threading.Monitor.Exit( this );
			}
		}

		/// <summary>
		/// see <see cref="_HHCtrlEvents_Event.remove_Click" />
		/// </summary>
		public void remove_Click( HHCTRLLib._HHCtrlEvents_ClickEventHandler d ) 
		{
			System.Threading.Monitor.Enter( this );
			try{
				// Null when nothing was ever added or after the last removal or Dispose, in which
				// case removal does nothing.
				if( m_aEventSinkHelpers != null ) 
				{
					// Count before removal, so the len <= 1 test below means the list is now
					// empty.
					int len = m_aEventSinkHelpers.Count;
					for( int i = 0; i<len; i++ ) 
					{
						_HHCtrlEvents_SinkHelper helper = (_HHCtrlEvents_SinkHelper )  m_aEventSinkHelpers[i];
						// find matching sinkhelper 
						if( helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals( d ) ) 
						{
							// Delegate Equals compares target and method; only the first match is
							// removed, so a delegate added twice needs two removals.
							m_aEventSinkHelpers.RemoveAt( i );
							// Stops the control from calling this sink.
							m_ConnectionPoint.Unadvise( helper.m_dwCookie );
							// if this was the last registered event target release the reference to the connection point
							if ( len <= 1 ) 
							{
								// With one handler, len is 1: the sink is removed and unadvised,
								// then the connection point is released and both fields are
								// nulled, so a later add_Click starts over with Init.
								System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							// Ends the search after one match; the index would also be stale after
							// RemoveAt.
							break;
						}
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit( this );
			}
		}

		/// <summary>
		/// see <see cref="System.IDisposable" />
		/// </summary>
		public void Dispose()
		{
			// Shares the locked cleanup, so Dispose on a provider with no handlers, or a second
			// Dispose, finds a null connection point and does nothing.
			ReleaseConnection();
			// suppress finalization since we just did cleanup by calling ReleaseConnection()
			System.GC.SuppressFinalize(this);
		}
	
		/// <summary>
		/// Cleanup that Dispose runs: unadvises every sink still attached and releases the
		/// connection point.
		/// </summary>
		private void ReleaseConnection()
		{
			System.Threading.Monitor.Enter( this );
			try{
				if( m_ConnectionPoint != null ) 
				{
					// The list is non-null here, since Init sets it alongside the connection point
					// and both are cleared together.
					foreach( _HHCtrlEvents_SinkHelper helper in m_aEventSinkHelpers ) 
					{
						m_ConnectionPoint.Unadvise( helper.m_dwCookie );
					}
					// Released only after every remaining cookie has been unadvised.
					System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
					m_ConnectionPoint = null;
					m_aEventSinkHelpers = null;
				}
			}
			finally
			{
				System.Threading.Monitor.Exit( this );
			}
		}

		/// <summary>
		/// see <see cref="_HHCtrlEvents_EventProvider" />
		/// </summary>
		public _HHCtrlEvents_EventProvider( System.Object container ) 
		{
			// Throws InvalidCastException if the object is not a connection point container; no
			// connection point is looked up until the first add_Click.
			m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) container;
		}

		// the connection point container of the COM object
		private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer = null;
		
		/// <value> 
		/// the arraylist of event sinkhelpers used to track multiple event targets
		/// </value>
		private System.Collections.ArrayList m_aEventSinkHelpers = null;

		/// <value>
		/// This is the actual connectionpoint to the comobject 
		/// </value>
		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint = null;
	} //class
	
	#endregion

	/// <summary>
	///Used for the eventhandler event for the event
	///Click on the interface _HHCtrlEvents 
	/// <seealso cref="_HHCtrlEvents"/>
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void _HHCtrlEvents_ClickEventHandler([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]string ParamString) ;

	/// <summary>
	///The _HHCtrlEvents_Event interface exposes the event defined in the interface 
	///_HHCtrlEvents.
	/// </summary>
	public interface _HHCtrlEvents_Event
	{
	/// <summary>
	/// Adds an event handler.
	/// </summary>
	/// <param name="handler">The event handler.</param>
		void add_Click( _HHCtrlEvents_ClickEventHandler handler );

	/// <summary>
	/// Removes an event handler.
	/// </summary>
	/// <param name="handler">The event handler.</param>
		void remove_Click( _HHCtrlEvents_ClickEventHandler handler );
	}//end of definition


    /// <summary>
    /// Bound by IID to an existing COM interface; methods have no managed body, and each DispId
    /// fixes the dispatch number used for the call.
    /// </summary>
    [TypeLibType((short) 4160)]
    [Guid("adb880a1-d8ff-11cf-9377-00aa003b7a11")]
    [ComImport]
    public interface IHHCtrl
    {
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Click();

        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void HHClick();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        void Print();

        /// <summary>
        /// The URL string is marshalled as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        void syncURL([MarshalAs(UnmanagedType.BStr)] string pszUrl);

        /// <summary>
        /// Both arguments are passed as 32-bit managed values under the pointer-sized alias names.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TCard([ComAliasName("HHCTRLLib.UINT_PTR")] uint wParam, [ComAliasName("HHCTRLLib.LONG_PTR")] int lParam);

        /// <summary>
        /// Both strings go as BSTRs; margins are ints and colours are unsigned ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        void TextPopup([MarshalAs(UnmanagedType.BStr)] string pszText, [MarshalAs(UnmanagedType.BStr)] string pszFont, int horzMargins, int vertMargins, uint clrForeground, uint clrBackground);
    }

    /// <summary>
    /// The CoClass attribute lets new HHCtrl() create an HHCtrlClass, whose Guid this shares;
    /// callers get the methods and the Click event on one type.
    /// </summary>
    [TypeLibType((short) 2)]
    [CoClass(typeof(HHCtrlClass))]
    [Guid("52a2aaae-085d-4187-97ea-8c30db990436")]
    [ComImport]
    public interface HHCtrl : IHHCtrl, _HHCtrlEvents_Event
    {
    }

    /// <summary>
    /// Creating this type creates the COM object with this CLSID; the source-interface string lists
    /// _HHCtrlEvents, ended by two NUL characters.
    /// </summary>
    [ComSourceInterfaces("HHCTRLLib._HHCtrlEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    [TypeLibType((short) 2)]
    [Guid("52a2aaae-085d-4187-97ea-8c30db990436")]
    public class HHCtrlClass : IHHCtrl, HHCtrl, _HHCtrlEvents_Event
    {
        /// <summary>
        /// Extern and virtual: each call goes through COM to the member with the same DispId as on
        /// IHHCtrl.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Click();

        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void HHClick();

        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Print();

        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void syncURL([MarshalAs(UnmanagedType.BStr)] string pszUrl);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void TCard([ComAliasName("HHCTRLLib.UINT_PTR")] uint wParam, [ComAliasName("HHCTRLLib.LONG_PTR")] int lParam);

        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TextPopup([MarshalAs(UnmanagedType.BStr)] string pszText, [MarshalAs(UnmanagedType.BStr)] string pszFont, int horzMargins, int vertMargins, uint clrForeground, uint clrBackground);

        /// <summary>
        /// The runtime hands these to _HHCtrlEvents_EventProvider, which connects the handler to
        /// the control's _HHCtrlEvents connection point.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Click(_HHCtrlEvents_ClickEventHandler handler);

        /// <summary>
        /// Counterpart of add_Click, ending in the provider's remove_Click.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Click(_HHCtrlEvents_ClickEventHandler handler);
    }

    /// <summary>
    /// Same members and event as HHCtrlClass but bound to a different CLSID.
    /// </summary>
    [TypeLibType((short) 2)]
    [ComImport]
    [ComSourceInterfaces("HHCTRLLib._HHCtrlEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("adb880a6-d8ff-11cf-9377-00aa003b7a11")]
    public class OldHHCtrl1Class : IHHCtrl, OldHHCtrl1, _HHCtrlEvents_Event
    {
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Click();

        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void HHClick();

        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Print();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void syncURL([MarshalAs(UnmanagedType.BStr)] string pszUrl);

        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TCard([ComAliasName("HHCTRLLib.UINT_PTR")] uint wParam, [ComAliasName("HHCTRLLib.LONG_PTR")] int lParam);

        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TextPopup([MarshalAs(UnmanagedType.BStr)] string pszText, [MarshalAs(UnmanagedType.BStr)] string pszFont, int horzMargins, int vertMargins, uint clrForeground, uint clrBackground);

        /// <summary>
        /// The runtime hands these to _HHCtrlEvents_EventProvider, which connects the handler to
        /// the control's _HHCtrlEvents connection point.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Click(_HHCtrlEvents_ClickEventHandler handler);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Click(_HHCtrlEvents_ClickEventHandler handler);
    }

    /// <summary>
    /// Its Guid is the same as that of the OldHHCtrl2 interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    [ComSourceInterfaces("HHCTRLLib._HHCtrlEvents\0\0")]
    [TypeLibType((short) 2)]
    [Guid("41b23c28-488e-4e5c-ace2-bb0bbabe99e8")]
    public class OldHHCtrl2Class : IHHCtrl, OldHHCtrl2, _HHCtrlEvents_Event
    {
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Click();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void HHClick();

        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Print();

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void syncURL([MarshalAs(UnmanagedType.BStr)] string pszUrl);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void TCard([ComAliasName("HHCTRLLib.UINT_PTR")] uint wParam, [ComAliasName("HHCTRLLib.LONG_PTR")] int lParam);

        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void TextPopup([MarshalAs(UnmanagedType.BStr)] string pszText, [MarshalAs(UnmanagedType.BStr)] string pszFont, int horzMargins, int vertMargins, uint clrForeground, uint clrBackground);

        /// <summary>
        /// The runtime hands these to _HHCtrlEvents_EventProvider, which connects the handler to
        /// the control's _HHCtrlEvents connection point.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void add_Click(_HHCtrlEvents_ClickEventHandler handler);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void remove_Click(_HHCtrlEvents_ClickEventHandler handler);
    }

    /// <summary>
    /// Adds no members; anything cast to it exposes only the IHHCtrl methods.
    /// </summary>
    [TypeLibType((short) 4160)]
    [ComImport]
    [Guid("adb880a2-d8ff-11cf-9377-00aa003b7a11")]
    public interface OldHHCtrl1 : IHHCtrl
    {
    }

    /// <summary>
    /// Like OldHHCtrl1, it only inherits IHHCtrl.
    /// </summary>
    [TypeLibType((short) 4176)]
    [ComImport]
    [Guid("41b23c28-488e-4e5c-ace2-bb0bbabe99e8")]
    public interface OldHHCtrl2 : IHHCtrl
    {
    }

    /// <summary>
    /// Its IID is the one Init passes to FindConnectionPoint, and the sink helper implements it;
    /// DefaultMember makes Click the default member.
    /// </summary>
    [Guid("adb880a3-d8ff-11cf-9377-00aa003b7a11")]
    [TypeLibType((short) 4096)]
    [InterfaceType((short) 2)]
    [ComImport]
    [DefaultMember("Click")]
    public interface _HHCtrlEvents
    {
        /// <summary>
        /// PreserveSig keeps the call's signature as declared, so no HRESULT-to-exception
        /// translation is applied.
        /// </summary>
        [DispId(0)]
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void Click([MarshalAs(UnmanagedType.BStr)] string ParamString);
    }
}

#pragma warning restore 108
