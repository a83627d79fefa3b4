/*
 * Binds to one outgoing event interface of a COM object: a new instance holds only the container,
 * and the connection point plus an empty sink-helper list appear when Init runs.
 */
namespace LDVPDLGSLib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System.Runtime.CompilerServices;


	internal sealed partial class _DLDVPScheduleEvents_EventProvider : _DLDVPScheduleEvents_Event, IDisposable
	{
		#region Private Data Members

		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		private ArrayList m_aEventSinkHelpers;
		private UCOMIConnectionPoint m_ConnectionPoint;
		#endregion

		#region Private/Internal Methods


		private void Init()
		{
			UCOMIConnectionPoint tmp = null;
			Guid g = new Guid(new byte[] { 0xC2, 0xB2, 0x76, 0x2E, 0x03, 0xC6, 0xD1, 0x11, 0x82, 0x6C, 0x00, 0xA0, 0xC9, 0x5C, 0x07, 0x56 });
			// tmp receives the connection point for the interface the GUID above names.
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmp);
			m_ConnectionPoint = tmp;
			m_aEventSinkHelpers = new ArrayList();
		}
		#endregion

		#region Constructor/Dispose
	
		public _DLDVPScheduleEvents_EventProvider(object container)
		{
			m_ConnectionPointContainer= (UCOMIConnectionPointContainer)container;
		}

		public void Dispose()
		{
			this.Finalize();
			// Finalize has just run, so the object is taken off the finalization queue.
			GC.SuppressFinalize(this);
		}

		#endregion
	}

}
