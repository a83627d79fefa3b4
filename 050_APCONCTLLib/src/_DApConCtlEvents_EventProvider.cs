/*
 * Connects the COM connection-point events of an ActiveX control to .NET delegates. Each add_
 * method looks up the connection point from the container on first use, creates a sink helper,
 * Advises it, then stores the returned cookie and the handler on that helper. Each remove_ method
 * finds the first helper holding an equal handler and Unadvises it by its cookie. When that helper
 * was the last one, the connection point is released and the state reset, so a later add starts
 * over. Every add and remove runs under a lock on the instance, because the connection point and
 * helper list are shared.
 */
namespace APCONCTLLib
{
    using System;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Collections;
    using System.Threading;

    internal sealed partial class _DApConCtlEvents_EventProvider : _DApConCtlEvents_Event, IDisposable
    {
        /// <summary>
        /// Set from the object given to the constructor; Init queries it, so it must be set before
        /// any add_ call.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per added handler, each Advised separately; null until the first
        /// add and again after the last helper is removed.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means no subscription is active, which is how the add_ methods decide whether Init
        /// must run.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Finds the connection point by the GUID built from the byte table and starts an empty
        /// helper list; only called from add_ methods while the lock is held.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] { 0x49, 0x3b, 0x6c, 0xfa, 0x78, 0x5d, 0xd3, 0x11, 0xae, 0xae, 0x00, 0x04, 0xac, 0xcf, 0x17, 0x91 });
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new ArrayList();
        }

        public void add_ICAPreference(_DApConCtlEvents_ICAPreferenceEventHandler handler)
        {
            // Locking on the instance keeps concurrent add and remove calls from rebuilding or
            // tearing down the connection point and list at the same time.
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DApConCtlEvents_SinkHelper helper = new _DApConCtlEvents_SinkHelper();
                int pdwCookie = 0;
                // Advise hands back a cookie for this sink; it is stored so remove can Unadvise
                // exactly this helper.
                m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_ICAPreferenceDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_ICAPreference(_DApConCtlEvents_ICAPreferenceEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // The list is null before any add or after the last removal, so count becomes 0
                // and the loop is skipped; a handler that is not found is ignored without error.
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DApConCtlEvents_SinkHelper helper = (_DApConCtlEvents_SinkHelper) m_aEventSinkHelpers[i];
                    // Only helpers carrying this event's delegate can match, and only the first
                    // equal one is removed, so a handler added twice needs two removes.
                    if ((helper.m_ICAPreferenceDelegate != null) && helper.m_ICAPreferenceDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // count was read before RemoveAt, so count <= 1 means the list is now
                        // empty; e.g. with one helper, count is 1, it is removed, and both fields
                        // are nulled so the next add calls Init again.
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same steps as add_ICAPreference, storing the handler in the helper's browser delegate
        /// field.
        /// </summary>
        public void add_ICABrowser(_DApConCtlEvents_ICABrowserEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DApConCtlEvents_SinkHelper helper = new _DApConCtlEvents_SinkHelper();
                int pdwCookie = 0;
                m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_ICABrowserDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Mirrors remove_ICAPreference, matching on the browser delegate field.
        /// </summary>
        public void remove_ICABrowser(_DApConCtlEvents_ICABrowserEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DApConCtlEvents_SinkHelper helper = (_DApConCtlEvents_SinkHelper) m_aEventSinkHelpers[i];
                    if ((helper.m_ICABrowserDelegate != null) && helper.m_ICABrowserDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same steps as add_ICAPreference, storing the handler in the button-click delegate field.
        /// </summary>
        public void add_HTMLButtonClick(_DApConCtlEvents_HTMLButtonClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _DApConCtlEvents_SinkHelper helper = new _DApConCtlEvents_SinkHelper();
                int pdwCookie = 0;
                m_ConnectionPoint.Advise(helper, out pdwCookie);
                helper.m_dwCookie = pdwCookie;
                helper.m_HTMLButtonClickDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Mirrors remove_ICAPreference, matching on the button-click delegate field.
        /// </summary>
        public void remove_HTMLButtonClick(_DApConCtlEvents_HTMLButtonClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _DApConCtlEvents_SinkHelper helper = (_DApConCtlEvents_SinkHelper) m_aEventSinkHelpers[i];
                    if ((helper.m_HTMLButtonClickDelegate != null) && helper.m_HTMLButtonClickDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Only keeps the container; no connection point is looked up until a handler is added.
        /// </summary>
        public _DApConCtlEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public void Dispose()
        {
            // Calls the type's nonpublic instance Finalize method through reflection, so disposing
            // runs the same cleanup as finalization; the finalizer is then suppressed so that
            // cleanup does not run twice.
            typeof(_DApConCtlEvents_EventProvider)
                .GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic)
                .Invoke(this, null);
            GC.SuppressFinalize(this);
        }
    }
}
