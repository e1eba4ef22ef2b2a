namespace avHyperLink
{
    internal sealed partial class __HyperLinkLabel_EventProvider
    {
        /// <summary>
        /// Cleanup that Dispose runs: unadvises every sink still attached and releases the
        /// connection point.
        /// </summary>
        private void Finalize()
        {
            global::System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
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
    }
}
