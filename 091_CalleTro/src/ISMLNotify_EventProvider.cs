namespace CalleTro
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class ISMLNotify_EventProvider : ISMLNotify_Event, IDisposable
    {
        // Fields
        private UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Set only by the constructor. Init asks it for the connection point whenever the first
        /// subscriber arrives, including after the last one was removed.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per subscription, each with its own Advise cookie. It is null
        /// until the first add and is set back to null with m_ConnectionPoint when the last sink
        /// goes, so the two fields are either both null or both set.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        // Methods
        public void add_DataTransferredNotify(ISMLNotify_DataTransferredNotifyEventHandler handler)
        {
            // Locks on this instance, so adds and removes for all seven events run one at a time.
            // The lock is also held during the COM Advise call.
            Monitor.Enter(this);
            try
            {
                ISMLNotify_SinkHelper pSinkHelper;
                int cookie;
                // The connection point is looked up lazily: on the first subscription, and again
                // after removing the last subscription released it.
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLNotify_SinkHelper();
                // Advise registers the sink with the COM source and returns the cookie that
                // Unadvise needs later. If Advise throws, the sink never reaches the list.
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                // The cookie is kept on the sink because remove finds a sink by its handler and
                // then unregisters it by this cookie.
                pSinkHelper.m_dwCookie = cookie;
                // Only this event's delegate field is assigned, so removers for other events never
                // match this sink.
                pSinkHelper.m_DataTransferredNotifyDelegate = handler;
                // Adding the same handler twice creates two sinks with two cookies, and it takes
                // two removes to drop both.
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_ErrorInSMLProcessNotify(ISMLNotify_ErrorInSMLProcessNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink and sets only the error delegate. Only
                // remove_ErrorInSMLProcessNotify can match it.
                pSinkHelper.m_ErrorInSMLProcessNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_GeneralSMLNotify(ISMLNotify_GeneralSMLNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink and sets only the general delegate. Only
                // remove_GeneralSMLNotify can match it.
                pSinkHelper.m_GeneralSMLNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_IncomingPackageNotify(ISMLNotify_IncomingPackageNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink and sets only the incoming-package delegate.
                // Only remove_IncomingPackageNotify can match it.
                pSinkHelper.m_IncomingPackageNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_IncomingSMLNotify(ISMLNotify_IncomingSMLNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink and sets only the incoming SML delegate. Only
                // remove_IncomingSMLNotify can match it.
                pSinkHelper.m_IncomingSMLNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_PasswordNotify(ISMLNotify_PasswordNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink and sets only the password delegate. Only
                // remove_PasswordNotify can match it.
                pSinkHelper.m_PasswordNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public void add_StatusNotify(ISMLNotify_StatusNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                ISMLNotify_SinkHelper pSinkHelper;
                int cookie;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                pSinkHelper = new ISMLNotify_SinkHelper();
                this.m_ConnectionPoint.Advise(pSinkHelper, out cookie);
                pSinkHelper.m_dwCookie = cookie;
                // Each call advises a separate sink and sets only the status delegate. Only
                // remove_StatusNotify can match it.
                pSinkHelper.m_StatusNotifyDelegate = handler;
                this.m_aEventSinkHelpers.Add(pSinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
            return;
        }

        public ISMLNotify_EventProvider(object pointContainer)
        {
            // The cast throws InvalidCastException if the object lacks the connection point
            // container interface. No connection point is looked up until the first add.
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)pointContainer;
        }

        public void Dispose()
        {
            // Runs the finalizer's cleanup directly. SuppressFinalize then stops the runtime from
            // running it a second time.
            this.Finalize();
            GC.SuppressFinalize(this);
            return;
        }

        private void Init()
        {
            UCOMIConnectionPoint connectionPoint;
            // This is the interface ID requested from the container. It must be one the COM object
            // exposes as a connection point, or FindConnectionPoint fails and no sink is advised.
            Guid guid = new Guid("46298f52-006b-4017-82c2-f0fe9bfab51c");
            this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            // Init runs only while m_ConnectionPoint is null, so every run starts a fresh, empty
            // list.
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void remove_DataTransferredNotify(ISMLNotify_DataTransferredNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLNotify_SinkHelper item;
                // Count is read once. The loop breaks right after a removal, so it never reads the
                // indices that RemoveAt shifted.
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Delegate.Equals compares target and method, so a delegate built again
                        // from the same instance and method still matches. A null handler never
                        // matches, so removing null changes nothing.
                        if ((item.m_DataTransferredNotifyDelegate != null) && item.m_DataTransferredNotifyDelegate.Equals(handler))
                        {
                            // Only the first matching sink is removed per call.
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(item.m_dwCookie);
                            // count is the size before RemoveAt, so this is true only when the
                            // list is now empty. For example, count 1 leaves 0 and releases the
                            // connection point, while count 3 leaves 2 and keeps it.
                            if (count <= 1)
                            {
                                // This drops the wrapper's hold on the COM connection point.
                                // Nulling both fields makes the next add run Init again.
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

        public void remove_ErrorInSMLProcessNotify(ISMLNotify_ErrorInSMLProcessNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the error delegate field is checked here. The first-match and
                        // last-one-releases rules are the same as in remove_DataTransferredNotify.
                        if ((item.m_ErrorInSMLProcessNotifyDelegate != null) && item.m_ErrorInSMLProcessNotifyDelegate.Equals(handler))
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

        public void remove_GeneralSMLNotify(ISMLNotify_GeneralSMLNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the general delegate field is checked here. It removes the first
                        // match and releases the connection point once the list empties.
                        if ((item.m_GeneralSMLNotifyDelegate != null) && item.m_GeneralSMLNotifyDelegate.Equals(handler))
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

        public void remove_IncomingPackageNotify(ISMLNotify_IncomingPackageNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the incoming-package delegate field is checked here. It removes the
                        // first match and releases the connection point once the list empties.
                        if ((item.m_IncomingPackageNotifyDelegate != null) && item.m_IncomingPackageNotifyDelegate.Equals(handler))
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

        public void remove_IncomingSMLNotify(ISMLNotify_IncomingSMLNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the incoming SML delegate field is checked here. It removes the
                        // first match and releases the connection point once the list empties.
                        if ((item.m_IncomingSMLNotifyDelegate != null) && item.m_IncomingSMLNotifyDelegate.Equals(handler))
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

        public void remove_PasswordNotify(ISMLNotify_PasswordNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the password delegate field is checked here. It removes the first
                        // match and releases the connection point once the list empties.
                        if ((item.m_PasswordNotifyDelegate != null) && item.m_PasswordNotifyDelegate.Equals(handler))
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

        public void remove_StatusNotify(ISMLNotify_StatusNotifyEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count;
                int i;
                ISMLNotify_SinkHelper item;
                count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                i = 0;
                if (0 < count)
                {
                    do
                    {
                        item = (ISMLNotify_SinkHelper)this.m_aEventSinkHelpers[i];
                        // Only the status delegate field is checked here. It removes the first
                        // match and releases the connection point once the list empties.
                        if ((item.m_StatusNotifyDelegate != null) && item.m_StatusNotifyDelegate.Equals(handler))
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
