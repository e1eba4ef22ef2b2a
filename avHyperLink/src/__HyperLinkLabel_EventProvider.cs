/*
 * Connects .NET delegate subscriptions to a COM object's connection-point events. Adding a Click,
 * Error or Hover handler creates a sink object, advises it to a single connection point and keeps
 * the returned cookie with it. Removing a handler finds the matching sink, unadvises it and drops
 * it. The connection point is looked up on the first subscription from the container given to the
 * constructor, and is released when the last sink goes or on Dispose. Every add, remove and
 * release locks on the provider instance, so they run one at a time, and all sinks share the one
 * connection point and list.
 */
namespace avHyperLink
{
    internal sealed partial class __HyperLinkLabel_EventProvider : global::avHyperLink.__HyperLinkLabel_Event, global::System.IDisposable
    {
        /// <summary>
        /// Set once by the constructor and kept for the provider's lifetime, so the connection
        /// point can be looked up again after a release.
        /// </summary>
        private global::System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One sink per subscription, in subscription order. It is null before the first add and
        /// after a release, which is how the remove methods tell there is nothing to remove.
        /// </summary>
        private global::System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null doubles as the not-connected flag: the add methods call Init when it is null, and
        /// ReleaseConnection does nothing then.
        /// </summary>
        private global::System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Called only under the lock and only while no connection point is held. It fetches the
        /// connection point for the event interface and starts a fresh, empty sink list.
        /// </summary>
        private void Init()
        {
            global::System.Runtime.InteropServices.ComTypes.IConnectionPoint pCP = default(global::System.Runtime.InteropServices.ComTypes.IConnectionPoint);
            global::System.Guid riid = new global::System.Guid(new byte[] {152, 20, 85, 73, 248, 58, 212, 17, 153, 203, 224, 226, 74, 193, 0, 0});
            // If the lookup throws, the exception passes through the caller's finally, which still
            // releases the lock. m_ConnectionPoint stays null, so the next add retries Init.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new global::System.Collections.ArrayList();
        }
        
        public void add_Click(global::avHyperLink.__HyperLinkLabel_ClickEventHandler handler)
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                // Each subscription gets its own sink and its own advise, so adding the same
                // handler twice yields two sinks with two cookies.
                global::avHyperLink.__HyperLinkLabel_SinkHelper sinkHelper = new global::avHyperLink.__HyperLinkLabel_SinkHelper();
                int cookie = 0;
                // Advise runs before the sink is stored, so if it throws, the list never holds a
                // sink the connection point does not know about.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie is the only handle Unadvise accepts, so it has to travel with the
                // sink.
                sinkHelper.m_dwCookie = cookie;
                // Only the Click field is set and the other delegate fields stay null. This lets
                // each remove method match a sink to exactly one kind of handler.
                sinkHelper.m_ClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_Click(global::avHyperLink.__HyperLinkLabel_ClickEventHandler handler)
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    // cnt is captured before any removal. The loop stops at the first match, so
                    // shrinking the list never invalidates the index.
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (index < cnt)
                    {
                        do
                        {
                            global::avHyperLink.__HyperLinkLabel_SinkHelper sinkHelper = (global::avHyperLink.__HyperLinkLabel_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Uses delegate equality rather than reference identity, so a handler
                            // rebuilt from the same method and target matches. If one handler was
                            // added twice, each call removes only the earliest sink.
                            if ((sinkHelper.m_ClickDelegate != null) && sinkHelper.m_ClickDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // cnt counts sinks of every kind, so 1 means this was the only
                                // sink left. For example, with one Click and one Hover sink, cnt
                                // is 2, and removing Click keeps the connection for Hover.
                                // Releasing nulls both fields, so the next add calls Init again.
                                if (cnt == 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < cnt);
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        public void add_Error(global::avHyperLink.__HyperLinkLabel_ErrorEventHandler handler)
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                global::avHyperLink.__HyperLinkLabel_SinkHelper sinkHelper = new global::avHyperLink.__HyperLinkLabel_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Same steps as add_Click, with the handler stored in the Error field.
                sinkHelper.m_ErrorDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_Error(global::avHyperLink.__HyperLinkLabel_ErrorEventHandler handler)
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (index < cnt)
                    {
                        do
                        {
                            global::avHyperLink.__HyperLinkLabel_SinkHelper sinkHelper = (global::avHyperLink.__HyperLinkLabel_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Matches only sinks whose Error field is set, so a Click or Hover
                            // sink is never removed here.
                            if ((sinkHelper.m_ErrorDelegate != null) && sinkHelper.m_ErrorDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (cnt == 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < cnt);
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        public void add_Hover(global::avHyperLink.__HyperLinkLabel_HoverEventHandler handler)
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                global::avHyperLink.__HyperLinkLabel_SinkHelper sinkHelper = new global::avHyperLink.__HyperLinkLabel_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Same steps as add_Click, with the handler stored in the Hover field.
                sinkHelper.m_HoverDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_Hover(global::avHyperLink.__HyperLinkLabel_HoverEventHandler handler)
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers != null)
                {
                    int cnt = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if (index < cnt)
                    {
                        do
                        {
                            global::avHyperLink.__HyperLinkLabel_SinkHelper sinkHelper = (global::avHyperLink.__HyperLinkLabel_SinkHelper)this.m_aEventSinkHelpers[index];
                            // Matches only sinks whose Hover field is set. The release below still
                            // depends on the total count across all three kinds.
                            if ((sinkHelper.m_HoverDelegate != null) && sinkHelper.m_HoverDelegate.Equals(handler))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (cnt == 1)
                                {
                                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                    this.m_ConnectionPoint = null;
                                    this.m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            index++;
                        }
                        while (index < cnt);
                    }
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// No COM call is made here. The cast throws InvalidCastException if container lacks
        /// IConnectionPointContainer, and the connection point is fetched only on the first
        /// subscription.
        /// </summary>
        public __HyperLinkLabel_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (global::System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }
        
        private void ReleaseConnection()
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                // The null check makes repeated calls a no-op, for example Dispose after the last
                // remove has already released the connection.
                if (m_ConnectionPoint != null)
                {
                    // Unadvises every remaining sink whatever handler it carries, then releases
                    // the connection point and drops the list.
                    foreach (global::avHyperLink.__HyperLinkLabel_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    global::System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                global::System.Threading.Monitor.Exit(this);
            }
        }
        
        public void Dispose()
        {
            // Releases the connection directly, then stops the garbage collector from running
            // the finalizer as well.
            this.ReleaseConnection();
            global::System.GC.SuppressFinalize(this);
        }
    }
}
