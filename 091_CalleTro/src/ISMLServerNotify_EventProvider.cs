namespace CalleTro
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class ISMLServerNotify_EventProvider : ISMLServerNotify_Event, IDisposable
    {
        // Fields
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Set only by the constructor. Init asks it for the server connection point whenever the
        /// first subscriber arrives, including after a full release.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per subscription. Like m_ConnectionPoint, it is null before the
        /// first add and after the last remove.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        // Methods
        public void add_DataTransferredSrvNotify(ISMLServerNotify_DataTransferredSrvNotifyEventHandler handler)
        {
            // Locks on this instance, so all six server add and remove methods run one at a time,
            // including the COM Advise and Unadvise calls. This lock is separate from the client
            // provider's lock.
            Monitor.Enter(this);
            try
            {
                ISMLServerNotify_SinkHelper pSinkHelper;
                int cookie;
                // The connection point is looked up lazily, and looked up again after the last
                // removal released it.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLServerNotify_SinkHelper();
                // Each subscription gets its own Advise registration. If Advise throws, nothing is
                // added to the list.
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                // remove unregisters by this cookie, so it has to stay on the sink.
                pSinkHelper.m_dwCookie = cookie;
                // Only this event's delegate is set on the sink, so removers for the other server
                // events skip it.
                pSinkHelper.m_DataTransferredSrvNotifyDelegate = handler;
                // A handler added twice leaves two entries and needs two removes.
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_ErrorWithIncomingSrvNotify(ISMLServerNotify_ErrorWithIncomingSrvNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLServerNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLServerNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink holding only this error delegate, which only
                // remove_ErrorWithIncomingSrvNotify matches.
                pSinkHelper.m_ErrorWithIncomingSrvNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_ExchangeSrvPackageNotify(ISMLServerNotify_ExchangeSrvPackageNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLServerNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLServerNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink holding only the package delegate, which only
                // remove_ExchangeSrvPackageNotify matches.
                pSinkHelper.m_ExchangeSrvPackageNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_IncomingSrvConnectNotify(ISMLServerNotify_IncomingSrvConnectNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLServerNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLServerNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink holding only the connect delegate, which only
                // remove_IncomingSrvConnectNotify matches.
                pSinkHelper.m_IncomingSrvConnectNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_PasswordSrvNotify(ISMLServerNotify_PasswordSrvNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLServerNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLServerNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink holding only the password delegate, which only
                // remove_PasswordSrvNotify matches.
                pSinkHelper.m_PasswordSrvNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_StatusSrvNotify(ISMLServerNotify_StatusSrvNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLServerNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLServerNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink holding only the status delegate, which only
                // remove_StatusSrvNotify matches.
                pSinkHelper.m_StatusSrvNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public ISMLServerNotify_EventProvider(object pointContainer)
        {
            // The cast throws InvalidCastException if the object lacks the connection point
            // container interface. The lookup is deferred to the first add.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)pointContainer;
        }

        public void Dispose()
        {
            // Runs the finalizer's cleanup now, and SuppressFinalize prevents a second run by the
            // runtime.
            this.Finalize();
            GC.SuppressFinalize(this);
            return;
        }

        private void Init()
        {
            UCOMIConnectionPoint connectionPoint;
            // This interface ID differs from the client provider's, so server subscriptions go to
            // their own connection point.
            Guid guid = new Guid("39e7bb81-286a-4592-a157-5bf10acf4c8c");
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            // A new, empty list is created on every Init, which happens only when
            // m_ConnectionPoint is null.
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void remove_DataTransferredSrvNotify(ISMLServerNotify_DataTransferredSrvNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLServerNotify_SinkHelper item;
                // The size is taken before the loop. Breaking right after RemoveAt keeps the stale
                // count and the shifted indices from being used.
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLServerNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Delegate.Equals matches on target and method. A null handler never
                        // matches, so removing null has no effect.
                        if ((item.m_DataTransferredSrvNotifyDelegate != null) && item.m_DataTransferredSrvNotifyDelegate.Equals(handler))
                        {
                            // Only the first matching sink is removed.
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(item.m_dwCookie);
                            // count is the size before removal. For example, 1 means the list is
                            // now empty and the connection point is released, while 2 leaves one
                            // sink and keeps it.
                            if (count <= 1)
                            {
                                // Once released, the nulled fields make the next add call Init
                                // again.
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        i++;
                    }
                    while (i < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void remove_ErrorWithIncomingSrvNotify(ISMLServerNotify_ErrorWithIncomingSrvNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLServerNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLServerNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the error delegate field is checked here. The rules are the same as
                        // in remove_DataTransferredSrvNotify.
                        if ((item.m_ErrorWithIncomingSrvNotifyDelegate != null) && item.m_ErrorWithIncomingSrvNotifyDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(item.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        i++;
                    }
                    while (i < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void remove_ExchangeSrvPackageNotify(ISMLServerNotify_ExchangeSrvPackageNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLServerNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLServerNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the package delegate field is checked here. It removes the first
                        // match and releases the connection point when the list empties.
                        if ((item.m_ExchangeSrvPackageNotifyDelegate != null) && item.m_ExchangeSrvPackageNotifyDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(item.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        i++;
                    }
                    while (i < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void remove_IncomingSrvConnectNotify(ISMLServerNotify_IncomingSrvConnectNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLServerNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLServerNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the connect delegate field is checked here. It removes the first
                        // match and releases the connection point when the list empties.
                        if ((item.m_IncomingSrvConnectNotifyDelegate != null) && item.m_IncomingSrvConnectNotifyDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(item.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        i++;
                    }
                    while (i < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void remove_PasswordSrvNotify(ISMLServerNotify_PasswordSrvNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLServerNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLServerNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the password delegate field is checked here. It removes the first
                        // match and releases the connection point when the list empties.
                        if ((item.m_PasswordSrvNotifyDelegate != null) && item.m_PasswordSrvNotifyDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(item.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        i++;
                    }
                    while (i < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void remove_StatusSrvNotify(ISMLServerNotify_StatusSrvNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLServerNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLServerNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the status delegate field is checked here. It removes the first
                        // match and releases the connection point when the list empties.
                        if ((item.m_StatusSrvNotifyDelegate != null) && item.m_StatusSrvNotifyDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(item.m_dwCookie);
                            if (count <= 1)
                            {
                                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                        i++;
                    }
                    while (i < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }
    }
}
