/*
 * Bridges a COM connection point to .NET handlers for the deploy start, status, error and end
 * events. Each add method finds the connection point on the wrapped container on first use,
 * creates one sink helper per delegate, advises it, and keeps it with its cookie in a list shared
 * by all four events. Each remove method unadvises the first helper holding an equal delegate for
 * that event, and releases the connection point when that helper was the only one in the list. All
 * add and remove calls lock on the instance, so the list and the connection point change under one
 * monitor.
 */
namespace DeploymentLib 
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;

    [ClassInterface(ClassInterfaceType.None)]
    internal sealed partial class IVsdDeployableDeployEvent_EventProvider : IVsdDeployableDeployEvent_Event, IDisposable
    {
        /// <summary>
        /// Source object given to the constructor; it is only read in Init, to look up the
        /// connection point.
        /// </summary>
        private UCOMIConnectionPointContainer    m_ConnectionPointContainer;
        /// <summary>
        /// Holds the sink helpers for every event of this interface together; it is null before the
        /// first add and again after the last helper is removed.
        /// </summary>
        private ArrayList                        m_aEventSinkHelpers;
        /// <summary>
        /// Null means the connection point has not been found yet or was already released; the add
        /// methods test it to decide whether Init must run.
        /// </summary>
        private UCOMIConnectionPoint            m_ConnectionPoint;

        /// <summary>
        /// Asks the container for the connection point of the event interface named by the IID and
        /// starts an empty helper list; only the add methods call it, and always under the lock.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint    tmpConnectionPoint = null;
            Guid                    tmpIID = new Guid("{3947622C-B095-4B20-A8E4-8961E66786D3}");

            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Each call adds a separate subscription, so adding the same delegate twice advises two
        /// helpers, and two matching removes are needed to drop both.
        /// </summary>
        public void add_OnDeployEnd(IVsdDeployableDeployEvent_OnDeployEndEventHandler NewDelegate)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IVsdDeployableDeployEvent_SinkHelper tmp = new IVsdDeployableDeployEvent_SinkHelper();

                int cookie = 0;
                // Advise registers the helper as the sink, and the returned cookie is kept on the
                // helper because Unadvise needs it to end this one subscription.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                // Only the deploy-end field is set, so this helper's other delegate fields stay
                // null and the remove methods for other events skip it.
                tmp.m_OnDeployEndDelegate = NewDelegate;

                m_aEventSinkHelpers.Add(tmp);
            }
        }
        
        /// <summary>
        /// Matching uses Delegate.Equals, so a new delegate built on the same target and method
        /// removes the stored one. A null or empty list gives a count of zero, and the call does
        /// nothing.
        /// </summary>
        public void remove_OnDeployEnd(IVsdDeployableDeployEvent_OnDeployEndEventHandler NewDelegate)
        {
            lock(this)
            {
                // count is read once before the loop and keeps its old value after RemoveAt; this
                // holds only because every match ends in break.
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IVsdDeployableDeployEvent_SinkHelper SinkHelper = (IVsdDeployableDeployEvent_SinkHelper) m_aEventSinkHelpers[index];
                    if ((SinkHelper.m_OnDeployEndDelegate != null) && (SinkHelper.m_OnDeployEndDelegate.Equals(NewDelegate) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                        // count is the size before removal. With count 2, one helper remains and
                        // the connection point is kept. With count 1 the list is now empty, so the
                        // point is released.
                        if (count > 1)
                            break;

                        // Setting both fields to null lets the next add run Init again and get a
                        // fresh connection point.
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Uses the same subscribe path as the deploy-end add, but fills the status delegate field.
        /// </summary>
        public void add_OnDeployStatus(IVsdDeployableDeployEvent_OnDeployStatusEventHandler NewDelegate)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IVsdDeployableDeployEvent_SinkHelper tmp = new IVsdDeployableDeployEvent_SinkHelper();

                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_OnDeployStatusDelegate = NewDelegate;

                m_aEventSinkHelpers.Add(tmp);
            }
        }
        
        /// <summary>
        /// Removes only the first helper whose status delegate equals the argument; helpers for
        /// other events share the list and keep it alive.
        /// </summary>
        public void remove_OnDeployStatus(IVsdDeployableDeployEvent_OnDeployStatusEventHandler NewDelegate)
        {
            lock(this)
            {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IVsdDeployableDeployEvent_SinkHelper SinkHelper = (IVsdDeployableDeployEvent_SinkHelper) m_aEventSinkHelpers[index];
                    if ((SinkHelper.m_OnDeployStatusDelegate != null) && (SinkHelper.m_OnDeployStatusDelegate.Equals(NewDelegate) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                        if (count > 1)
                            break;

                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// Each error handler gets its own helper and cookie, even when other events are already
        /// subscribed.
        /// </summary>
        public void add_OnDeployError(IVsdDeployableDeployEvent_OnDeployErrorEventHandler NewDelegate)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IVsdDeployableDeployEvent_SinkHelper tmp = new IVsdDeployableDeployEvent_SinkHelper();

                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_OnDeployErrorDelegate = NewDelegate;

                m_aEventSinkHelpers.Add(tmp);
            }
        }
        
        public void remove_OnDeployError(IVsdDeployableDeployEvent_OnDeployErrorEventHandler NewDelegate)
        {
            lock(this)
            {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IVsdDeployableDeployEvent_SinkHelper SinkHelper = (IVsdDeployableDeployEvent_SinkHelper) m_aEventSinkHelpers[index];
                    if ((SinkHelper.m_OnDeployErrorDelegate != null) && (SinkHelper.m_OnDeployErrorDelegate.Equals(NewDelegate) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                        if (count > 1)
                            break;

                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        /// <summary>
        /// The start handler is stored only after Advise returns, and the helper joins the list
        /// only when Advise succeeds.
        /// </summary>
        public void add_OnDeployStart(IVsdDeployableDeployEvent_OnDeployStartEventHandler NewDelegate)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IVsdDeployableDeployEvent_SinkHelper tmp = new IVsdDeployableDeployEvent_SinkHelper();

                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_OnDeployStartDelegate = NewDelegate;

                m_aEventSinkHelpers.Add(tmp);
            }
        }
        
        public void remove_OnDeployStart(IVsdDeployableDeployEvent_OnDeployStartEventHandler NewDelegate)
        {
            lock(this)
            {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IVsdDeployableDeployEvent_SinkHelper SinkHelper = (IVsdDeployableDeployEvent_SinkHelper) m_aEventSinkHelpers[index];
                    if ((SinkHelper.m_OnDeployStartDelegate != null) && (SinkHelper.m_OnDeployStartDelegate.Equals(NewDelegate) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                        if (count > 1)
                            break;

                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }
        /// <summary>
        /// An object that does not implement the container interface makes this cast throw
        /// InvalidCastException; a null object passes the cast and fails only when Init first uses
        /// the container.
        /// </summary>
        public IVsdDeployableDeployEvent_EventProvider(Object obj)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer) obj;
        }

        /// <summary>
        /// Runs Finalize directly, then GC.SuppressFinalize keeps the garbage collector from
        /// running the finalizer again for this instance.
        /// </summary>
        public void Dispose() {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
