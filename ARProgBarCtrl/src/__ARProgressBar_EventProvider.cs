/*
 * Attaches to the outgoing event interface of a COM object through its connection-point container.
 * The constructor only stores the container, and Init then looks up the connection point for one
 * fixed interface GUID and creates the sink list.
 */
using System;
using System.Collections;
using ComTypes = System.Runtime.InteropServices.ComTypes;

namespace ARProgBarCtrl
{
	internal sealed partial class __ARProgressBar_EventProvider : __ARProgressBar_Event, IDisposable
	{
		private ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private ComTypes.IConnectionPoint m_ConnectionPoint;

		private void Init()
		{
			ComTypes.IConnectionPoint ppCP = null;
			Guid riid = new Guid("{CADDE846-C7ED-11D1-94D1-0000B43369D3}");
			m_ConnectionPointContainer.FindConnectionPoint(ref riid, out ppCP);
			m_ConnectionPoint = ppCP;
			m_aEventSinkHelpers = new ArrayList();
		}

		public __ARProgressBar_EventProvider(object pContainer)
		{
			// The cast throws if the object lacks IConnectionPointContainer, but a null argument
			// passes.
			m_ConnectionPointContainer = (ComTypes.IConnectionPointContainer)pContainer;
		}

		public void Dispose()
		{
			ReleaseConnection();
			// Cleanup already ran through ReleaseConnection, so finalization is suppressed to keep it from
			// running twice.
			GC.SuppressFinalize(this);
		}
	}
}
