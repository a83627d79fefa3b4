namespace CalleTro
{
    using System.Runtime.InteropServices;
    using System.Threading;

    // The delegates the providers and sink helpers use, with the parameters of their interface
    // methods.
    [ComVisible(false)]
    public delegate void ISMLNotify_GeneralSMLNotifyEventHandler([In, MarshalAs(UnmanagedType.BStr)] string sTeksti);

    [ComVisible(false)]
    public delegate void ISMLNotify_IncomingSMLNotifyEventHandler([In] SMLCommandType CommType, [In, MarshalAs(UnmanagedType.Interface)] SMLInstance pISMLI);

    [ComVisible(false)]
    public delegate void ISMLNotify_PasswordNotifyEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string psPassword);

    [ComVisible(false)]
    public delegate void ISMLServerNotify_IncomingSrvConnectNotifyEventHandler([In] int iDevID, [In, MarshalAs(UnmanagedType.BStr)] string bstrDevName, [In] SMLMediaType MediaType, [In, MarshalAs(UnmanagedType.BStr)] string bstrTarget, out bool pbAcceptConn);

    [ComVisible(false)]
    public delegate void ISMLServerNotify_PasswordSrvNotifyEventHandler([In, Out, MarshalAs(UnmanagedType.BStr)] ref string psUserName, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string psPassword);

    // Coclass interfaces: each carries the Guid of its class's default interface.
    [ComImport]
    [Guid("B28A51CA-2E83-4DCA-8827-5D2EA232970E")]
    [CoClass(typeof(SMLDevInfoClass))]
    public interface SMLDevInfo : ISMLDevInfo
    {
    }

    [ComImport]
    [Guid("20E77271-A959-433B-AE3C-0E46FC00B2BB")]
    [CoClass(typeof(SMLInstanceClass))]
    public interface SMLInstance : ISMLInstance
    {
    }

    [ComImport]
    [Guid("05AB2301-FD1A-4081-A506-910983DD5356")]
    [CoClass(typeof(SMLMainClass))]
    public interface SMLMain : ISMLMain, ISMLNotify_Event
    {
    }

    [ComImport]
    [Guid("C48F927D-8400-41E4-8523-4BCD296B2EF2")]
    [CoClass(typeof(SMLMetaClass))]
    public interface SMLMeta : ISMLMeta
    {
    }

    [ComEventInterface(typeof(ISMLNotify), typeof(ISMLNotify_EventProvider))]
    [ComVisible(false)]
    public interface ISMLNotify_Event
    {
        event ISMLNotify_IncomingPackageNotifyEventHandler IncomingPackageNotify;

        event ISMLNotify_DataTransferredNotifyEventHandler DataTransferredNotify;

        event ISMLNotify_IncomingSMLNotifyEventHandler IncomingSMLNotify;

        event ISMLNotify_GeneralSMLNotifyEventHandler GeneralSMLNotify;

        event ISMLNotify_ErrorInSMLProcessNotifyEventHandler ErrorInSMLProcessNotify;

        event ISMLNotify_StatusNotifyEventHandler StatusNotify;

        event ISMLNotify_PasswordNotifyEventHandler PasswordNotify;
    }

    [ComEventInterface(typeof(ISMLServerNotify), typeof(ISMLServerNotify_EventProvider))]
    [ComVisible(false)]
    public interface ISMLServerNotify_Event
    {
        event ISMLServerNotify_PasswordSrvNotifyEventHandler PasswordSrvNotify;

        event ISMLServerNotify_IncomingSrvConnectNotifyEventHandler IncomingSrvConnectNotify;

        event ISMLServerNotify_ExchangeSrvPackageNotifyEventHandler ExchangeSrvPackageNotify;

        event ISMLServerNotify_DataTransferredSrvNotifyEventHandler DataTransferredSrvNotify;

        event ISMLServerNotify_ErrorWithIncomingSrvNotifyEventHandler ErrorWithIncomingSrvNotify;

        event ISMLServerNotify_StatusSrvNotifyEventHandler StatusSrvNotify;
    }

    // The events the class raises through its two source interfaces, bound by the runtime.
    public partial class SMLMainClass
    {
        public virtual extern event ISMLNotify_IncomingPackageNotifyEventHandler IncomingPackageNotify;

        public virtual extern event ISMLNotify_DataTransferredNotifyEventHandler DataTransferredNotify;

        public virtual extern event ISMLNotify_IncomingSMLNotifyEventHandler IncomingSMLNotify;

        public virtual extern event ISMLNotify_GeneralSMLNotifyEventHandler GeneralSMLNotify;

        public virtual extern event ISMLNotify_ErrorInSMLProcessNotifyEventHandler ErrorInSMLProcessNotify;

        public virtual extern event ISMLNotify_StatusNotifyEventHandler StatusNotify;

        public virtual extern event ISMLNotify_PasswordNotifyEventHandler PasswordNotify;

        public virtual extern event ISMLServerNotify_PasswordSrvNotifyEventHandler PasswordSrvNotify;

        public virtual extern event ISMLServerNotify_IncomingSrvConnectNotifyEventHandler IncomingSrvConnectNotify;

        public virtual extern event ISMLServerNotify_ExchangeSrvPackageNotifyEventHandler ExchangeSrvPackageNotify;

        public virtual extern event ISMLServerNotify_DataTransferredSrvNotifyEventHandler DataTransferredSrvNotify;

        public virtual extern event ISMLServerNotify_ErrorWithIncomingSrvNotifyEventHandler ErrorWithIncomingSrvNotify;

        public virtual extern event ISMLServerNotify_StatusSrvNotifyEventHandler StatusSrvNotify;
    }

    internal sealed partial class ISMLNotify_EventProvider
    {
        event ISMLNotify_IncomingPackageNotifyEventHandler ISMLNotify_Event.IncomingPackageNotify
        {
            add { this.add_IncomingPackageNotify(value); }
            remove { this.remove_IncomingPackageNotify(value); }
        }

        event ISMLNotify_DataTransferredNotifyEventHandler ISMLNotify_Event.DataTransferredNotify
        {
            add { this.add_DataTransferredNotify(value); }
            remove { this.remove_DataTransferredNotify(value); }
        }

        event ISMLNotify_IncomingSMLNotifyEventHandler ISMLNotify_Event.IncomingSMLNotify
        {
            add { this.add_IncomingSMLNotify(value); }
            remove { this.remove_IncomingSMLNotify(value); }
        }

        event ISMLNotify_GeneralSMLNotifyEventHandler ISMLNotify_Event.GeneralSMLNotify
        {
            add { this.add_GeneralSMLNotify(value); }
            remove { this.remove_GeneralSMLNotify(value); }
        }

        event ISMLNotify_ErrorInSMLProcessNotifyEventHandler ISMLNotify_Event.ErrorInSMLProcessNotify
        {
            add { this.add_ErrorInSMLProcessNotify(value); }
            remove { this.remove_ErrorInSMLProcessNotify(value); }
        }

        event ISMLNotify_StatusNotifyEventHandler ISMLNotify_Event.StatusNotify
        {
            add { this.add_StatusNotify(value); }
            remove { this.remove_StatusNotify(value); }
        }

        event ISMLNotify_PasswordNotifyEventHandler ISMLNotify_Event.PasswordNotify
        {
            add { this.add_PasswordNotify(value); }
            remove { this.remove_PasswordNotify(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ISMLNotify_SinkHelper helper in this.m_aEventSinkHelpers)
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

    internal sealed partial class ISMLServerNotify_EventProvider
    {
        event ISMLServerNotify_PasswordSrvNotifyEventHandler ISMLServerNotify_Event.PasswordSrvNotify
        {
            add { this.add_PasswordSrvNotify(value); }
            remove { this.remove_PasswordSrvNotify(value); }
        }

        event ISMLServerNotify_IncomingSrvConnectNotifyEventHandler ISMLServerNotify_Event.IncomingSrvConnectNotify
        {
            add { this.add_IncomingSrvConnectNotify(value); }
            remove { this.remove_IncomingSrvConnectNotify(value); }
        }

        event ISMLServerNotify_ExchangeSrvPackageNotifyEventHandler ISMLServerNotify_Event.ExchangeSrvPackageNotify
        {
            add { this.add_ExchangeSrvPackageNotify(value); }
            remove { this.remove_ExchangeSrvPackageNotify(value); }
        }

        event ISMLServerNotify_DataTransferredSrvNotifyEventHandler ISMLServerNotify_Event.DataTransferredSrvNotify
        {
            add { this.add_DataTransferredSrvNotify(value); }
            remove { this.remove_DataTransferredSrvNotify(value); }
        }

        event ISMLServerNotify_ErrorWithIncomingSrvNotifyEventHandler ISMLServerNotify_Event.ErrorWithIncomingSrvNotify
        {
            add { this.add_ErrorWithIncomingSrvNotify(value); }
            remove { this.remove_ErrorWithIncomingSrvNotify(value); }
        }

        event ISMLServerNotify_StatusSrvNotifyEventHandler ISMLServerNotify_Event.StatusSrvNotify
        {
            add { this.add_StatusSrvNotify(value); }
            remove { this.remove_StatusSrvNotify(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ISMLServerNotify_SinkHelper helper in this.m_aEventSinkHelpers)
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
