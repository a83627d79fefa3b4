namespace Access
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // Source interfaces that the control classes name in ComSourceInterfaces; the code gives them
    // no Guid and no events.
    public interface _ComboBoxEvents
    {
    }

    [ComEventInterface(typeof(_ComboBoxEvents), typeof(_ComboBoxEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ComboBoxEvents_Event
    {
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ComboBoxEvents_SinkHelper : _ComboBoxEvents
    {
        public int m_dwCookie;

        internal _ComboBoxEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }

    internal sealed partial class _ComboBoxEvents_EventProvider : _ComboBoxEvents_Event, IDisposable
    {
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(_ComboBoxEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public _ComboBoxEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
    }

    internal sealed partial class _ComboBoxEvents_EventProvider
    {

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ComboBoxEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    public interface _CustomControlInReportEvents
    {
    }

    [ComEventInterface(typeof(_CustomControlInReportEvents), typeof(_CustomControlInReportEvents_EventProvider))]
    [ComVisible(false)]
    public interface _CustomControlInReportEvents_Event
    {
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _CustomControlInReportEvents_SinkHelper : _CustomControlInReportEvents
    {
        public int m_dwCookie;

        internal _CustomControlInReportEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }

    internal sealed partial class _CustomControlInReportEvents_EventProvider : _CustomControlInReportEvents_Event, IDisposable
    {
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(_CustomControlInReportEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public _CustomControlInReportEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
    }

    internal sealed partial class _CustomControlInReportEvents_EventProvider
    {

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_CustomControlInReportEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    public interface __ControlInReportEvents
    {
    }

    [ComEventInterface(typeof(__ControlInReportEvents), typeof(__ControlInReportEvents_EventProvider))]
    [ComVisible(false)]
    public interface __ControlInReportEvents_Event
    {
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __ControlInReportEvents_SinkHelper : __ControlInReportEvents
    {
        public int m_dwCookie;

        internal __ControlInReportEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }

    internal sealed partial class __ControlInReportEvents_EventProvider : __ControlInReportEvents_Event, IDisposable
    {
        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(__ControlInReportEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public __ControlInReportEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
    }

    internal sealed partial class __ControlInReportEvents_EventProvider
    {

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (__ControlInReportEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
