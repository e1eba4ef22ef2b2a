using System;
using System.Runtime.InteropServices;
using System.Threading;

namespace ARProgBarCtrl
{
	internal sealed partial class __ARProgressBar_EventProvider
	{
		/// <summary>
		/// Cleanup that Dispose runs: unadvises every sink still attached and releases the
		/// connection point.
		/// </summary>
		private void ReleaseConnection()
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint != null)
				{
					foreach (__ARProgressBar_SinkHelper sinkHelper in m_aEventSinkHelpers)
					{
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
					}
					Marshal.ReleaseComObject(m_ConnectionPoint);
					m_ConnectionPoint = null;
					m_aEventSinkHelpers = null;
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
	}
}
