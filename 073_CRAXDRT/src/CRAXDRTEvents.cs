namespace CRAXDRT
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guid is the one that ICrystalReportExportEvents_EventProvider asks for; the
    // code gives no DispIds for its methods.
    [ComImport]
    [Guid("4D773761-0AD4-11D2-BF01-00A0C95A6A5C")]
    public interface ICrystalReportExportEvents
    {
        void ExportComplete(string FileName, string ServerName);

        void ExportFailed();

        void ExportCancelled();
    }

    [ComVisible(false)]
    public delegate void ICrystalReportExportEvents_ExportCompleteEventHandler(string FileName, string ServerName);

    [ComVisible(false)]
    public delegate void ICrystalReportExportEvents_ExportFailedEventHandler();

    [ComVisible(false)]
    public delegate void ICrystalReportExportEvents_ExportCancelledEventHandler();

    [ComEventInterface(typeof(ICrystalReportExportEvents), typeof(ICrystalReportExportEvents_EventProvider))]
    [ComVisible(false)]
    public interface ICrystalReportExportEvents_Event
    {
        event ICrystalReportExportEvents_ExportCompleteEventHandler ExportComplete;

        event ICrystalReportExportEvents_ExportFailedEventHandler ExportFailed;

        event ICrystalReportExportEvents_ExportCancelledEventHandler ExportCancelled;
    }

    // The Guid is the one that ICrystalReportSourceEvents_EventProvider asks for; the
    // code gives no DispIds for its methods.
    [ComImport]
    [Guid("3DCC8FB3-C434-11D1-A817-00A0C92784CD")]
    public interface ICrystalReportSourceEvents
    {
        void OnProgress(int percentDone, int Status, int ValueType, string bstrDescription);

        void OnDataAvailable(object oCrvtStream, object oBindCtx, object oMoniker);

        void OnStopBinding(int HRESULT, string bstrErrorDescription);

        void OnStartBinding(int Options);
    }

    [ComVisible(false)]
    public delegate void ICrystalReportSourceEvents_OnProgressEventHandler(int percentDone, int Status, int ValueType, string bstrDescription);

    [ComVisible(false)]
    public delegate void ICrystalReportSourceEvents_OnDataAvailableEventHandler(object oCrvtStream, object oBindCtx, object oMoniker);

    [ComVisible(false)]
    public delegate void ICrystalReportSourceEvents_OnStopBindingEventHandler(int HRESULT, string bstrErrorDescription);

    [ComVisible(false)]
    public delegate void ICrystalReportSourceEvents_OnStartBindingEventHandler(int Options);

    [ComEventInterface(typeof(ICrystalReportSourceEvents), typeof(ICrystalReportSourceEvents_EventProvider))]
    [ComVisible(false)]
    public interface ICrystalReportSourceEvents_Event
    {
        event ICrystalReportSourceEvents_OnProgressEventHandler OnProgress;

        event ICrystalReportSourceEvents_OnDataAvailableEventHandler OnDataAvailable;

        event ICrystalReportSourceEvents_OnStopBindingEventHandler OnStopBinding;

        event ICrystalReportSourceEvents_OnStartBindingEventHandler OnStartBinding;
    }

    [ComEventInterface(typeof(IReportEvent), typeof(IReportEvent_EventProvider))]
    [ComVisible(false)]
    public interface IReportEvent_Event
    {
        event IReportEvent_NoDataEventHandler NoData;

        event IReportEvent_BeforeFormatPageEventHandler BeforeFormatPage;

        event IReportEvent_AfterFormatPageEventHandler AfterFormatPage;

        event IReportEvent_FieldMappingEventHandler FieldMapping;
    }

    [ComEventInterface(typeof(ISectionEvent), typeof(ISectionEvent_EventProvider))]
    [ComVisible(false)]
    public interface ISectionEvent_Event
    {
        event ISectionEvent_formatEventHandler format;
    }

    internal sealed partial class ICrystalReportExportEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ICrystalReportExportEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    internal sealed partial class ICrystalReportSourceEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ICrystalReportSourceEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    internal sealed partial class IReportEvent_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IReportEvent_SinkHelper helper in this.m_aEventSinkHelpers)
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

    internal sealed partial class ISectionEvent_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ISectionEvent_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class SectionClass
    {
        public virtual extern event ISectionEvent_formatEventHandler format;
    }
}
