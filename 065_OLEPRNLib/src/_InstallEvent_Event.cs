namespace OLEPRNLib
{
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(_InstallEvent), typeof(_InstallEvent_EventProvider))]
    [ComVisible(false)]
    public interface _InstallEvent_Event
    {
        event _InstallEvent_OnProgressEventHandler OnProgress;

        event _InstallEvent_InstallErrorEventHandler InstallError;
    }

    internal sealed partial class _InstallEvent_EventProvider
    {
        event _InstallEvent_OnProgressEventHandler _InstallEvent_Event.OnProgress
        {
            add { this.add_OnProgress(value); }
            remove { this.remove_OnProgress(value); }
        }

        event _InstallEvent_InstallErrorEventHandler _InstallEvent_Event.InstallError
        {
            add { this.add_InstallError(value); }
            remove { this.remove_InstallError(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_InstallEvent_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }

    // The coclass interface takes the Guid of its class's default interface, IAddPrint.
    [ComImport, Guid("B57467A5-50B5-11D1-BF97-0000F8773501"), CoClass(typeof(AddPrintClass))]
    public interface AddPrint : IAddPrint
    {
    }

    // The coclass interface takes the Guid of its class's default interface, IDSPrintQueue.
    [ComImport, Guid("435899C8-44AB-11D1-AF00-080036234103"), CoClass(typeof(DSPrintQueueClass))]
    public interface DSPrintQueue : IDSPrintQueue
    {
    }

    // The coclass interface takes the Guid of its class's default interface, IOleCvt.
    [ComImport, Guid("65303442-AD66-11D1-9D65-00C04FC30DF6"), CoClass(typeof(OleCvtClass))]
    public interface OleCvt : IOleCvt
    {
    }

    // The coclass interface takes the Guid of its class's default interface, IOleInstall.
    [ComImport, Guid("C3701883-B39B-11D1-9D68-00C04FC30DF6"), CoClass(typeof(OleInstallClass))]
    public interface OleInstall : IOleInstall, _InstallEvent_Event
    {
    }

    // The coclass interface takes the Guid of its class's default interface, ISNMP.
    [ComImport, Guid("4F664F90-FF01-11D0-8AED-00C04FD7B597"), CoClass(typeof(SNMPClass))]
    public interface SNMP : ISNMP
    {
    }

    // The coclass interface takes the Guid of its class's default interface, Iasphelp.
    [ComImport, Guid("3E4D4F1B-2AEE-11D1-9D3D-00C04FC30DF6"), CoClass(typeof(asphelpClass))]
    public interface asphelp : Iasphelp
    {
    }
}
