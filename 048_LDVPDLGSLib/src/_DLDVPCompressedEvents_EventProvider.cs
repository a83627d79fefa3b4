/*
 * Holds a COM connection point container and, through Init, the connection point for one event
 * interface plus an empty list for sink helpers; the constructor only stores the container, so no
 * COM lookup happens until Init runs.
 */
namespace LDVPDLGSLib
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;
	using System.Runtime.CompilerServices;


	internal sealed partial class _DLDVPCompressedEvents_EventProvider : _DLDVPCompressedEvents_Event, IDisposable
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
			Guid g = new Guid(new byte[] { 0x36, 0x58, 0x36, 0x7F, 0x78, 0xF5, 0xD1, 0x11, 0xB7, 0xB2, 0x00, 0xA0, 0xC9, 0x9C, 0x71, 0x31 });
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmp);
			m_ConnectionPoint = tmp;
			m_aEventSinkHelpers = new ArrayList();
		}
		#endregion

		#region Constructor/Dispose
	
		public _DLDVPCompressedEvents_EventProvider(object container)
		{
			// A null container passes this cast, and Init would then fail on the
			// FindConnectionPoint call.
			m_ConnectionPointContainer= (UCOMIConnectionPointContainer)container;
		}

		public void Dispose()
		{
			this.Finalize();
			GC.SuppressFinalize(this);
		}

		#endregion
}
}
