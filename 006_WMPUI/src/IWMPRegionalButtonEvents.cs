namespace WMPUI
{
    using System;
    using System.Runtime.InteropServices;

    // The source interface WMPRegionalButtonClass names in its ComSourceInterfaces; the code gives
    // no Guid and no events for it.
    public interface IWMPRegionalButtonEvents
    {
    }

    [ComEventInterface(typeof(IWMPRegionalButtonEvents), typeof(IWMPRegionalButtonEvents_EventProvider))]
    [ComVisible(false)]
    public interface IWMPRegionalButtonEvents_Event
    {
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IWMPRegionalButtonEvents_SinkHelper : IWMPRegionalButtonEvents
    {
        public int m_dwCookie;

        internal IWMPRegionalButtonEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }

    internal sealed class IWMPRegionalButtonEvents_EventProvider : IWMPRegionalButtonEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;

        public IWMPRegionalButtonEvents_EventProvider(object obj)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)obj;
        }

        public void Dispose()
        {
            GC.SuppressFinalize(this);
        }
    }
}
