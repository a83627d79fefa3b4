/*
 * Wraps a COM connection point container. The constructor only stores it, and Init must run
 * afterwards to find the connection point for the event interface id and create the sink helper
 * list.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Runtime.InteropServices;

namespace PDFILELib
{
    internal sealed partial class _DPDFileEvents_EventProvider : _DPDFileEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        private void Init()
        {
            UCOMIConnectionPoint tmpConnectionPoint = null;
            Guid tmpIID = new Guid(new byte[] { 3, 63, 184, 248, 215, 90, 209, 17, 159, 72, 0, 96, 151, 44, 228, 19 });
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public _DPDFileEvents_EventProvider(Object container)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        public void Dispose()
        {
            // Invoking Finalize through reflection dispatches virtually, so this type's Finalize
            // override runs now; SuppressFinalize then keeps the collector from running it again.
            typeof(object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            System.GC.SuppressFinalize(this);
        }
    }
}
