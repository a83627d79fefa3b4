/*
 * Connects .NET handlers for validate start, error and end to a COM connection point on the object
 * passed to the constructor. Subscribing looks up the connection point on first use, then advises
 * a fresh sink helper per delegate. It stores each helper, with its cookie, in one list for all
 * three events. Unsubscribing unadvises the first helper whose delegate for that event is equal.
 * When that helper was the list's only entry, it releases the connection point and clears both
 * fields, so a later subscribe starts over.
 */
namespace DeploymentLib 
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;

    [ClassInterface(ClassInterfaceType.None)]
    internal sealed partial class IVsdDeployableValidateEvent_EventProvider : IVsdDeployableValidateEvent_Event, IDisposable
    {
        /// <summary>
        /// Kept for the life of the provider, because Init may read it again after each full
        /// release.
        /// </summary>
        private UCOMIConnectionPointContainer    m_ConnectionPointContainer;
        /// <summary>
        /// Shared by the three events, so the connection point is released only when no helper for
        /// any of them remains.
        /// </summary>
        private ArrayList                        m_aEventSinkHelpers;
        /// <summary>
        /// A null value, checked under the lock, is the signal that Init has to run before
        /// advising.
        /// </summary>
        private UCOMIConnectionPoint            m_ConnectionPoint;

        /// <summary>
        /// Creates a new empty helper list each time it runs.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint    tmpConnectionPoint = null;
            Guid                    tmpIID = new Guid("{803A4601-9127-47A8-84D3-8D6A2BFF0CF5}");

            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Init runs inside the lock, so two threads subscribing at once cannot both look up the
        /// connection point.
        /// </summary>
        public void add_OnValidateEnd(IVsdDeployableValidateEvent_OnValidateEndEventHandler NewDelegate)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IVsdDeployableValidateEvent_SinkHelper tmp = new IVsdDeployableValidateEvent_SinkHelper();

                int cookie = 0;
                // If Advise throws, the exception propagates and the helper is never added, so the
                // list is unchanged.
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_OnValidateEndDelegate = NewDelegate;

                m_aEventSinkHelpers.Add(tmp);
            }
        }
        
        /// <summary>
        /// For example, with a start helper and an end helper in the list, removing the end handler
        /// sees count 2. It unadvises that helper and breaks, leaving the start subscription and
        /// the connection point in place.
        /// </summary>
        public void remove_OnValidateEnd(IVsdDeployableValidateEvent_OnValidateEndEventHandler NewDelegate)
        {
            lock(this)
            {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IVsdDeployableValidateEvent_SinkHelper SinkHelper = (IVsdDeployableValidateEvent_SinkHelper) m_aEventSinkHelpers[index];
                    if ((SinkHelper.m_OnValidateEndDelegate != null) && (SinkHelper.m_OnValidateEndDelegate.Equals(NewDelegate) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                        if (count > 1)
                            break;

                        // Reached only when count was 1: the removed helper was the last one, so
                        // the connection point is released and both fields reset.
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
        }

        public void add_OnValidateError(IVsdDeployableValidateEvent_OnValidateErrorEventHandler NewDelegate)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IVsdDeployableValidateEvent_SinkHelper tmp = new IVsdDeployableValidateEvent_SinkHelper();

                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_OnValidateErrorDelegate = NewDelegate;

                m_aEventSinkHelpers.Add(tmp);
            }
        }
        
        /// <summary>
        /// If no helper matches, the loop ends without any change and the connection point stays.
        /// </summary>
        public void remove_OnValidateError(IVsdDeployableValidateEvent_OnValidateErrorEventHandler NewDelegate)
        {
            lock(this)
            {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IVsdDeployableValidateEvent_SinkHelper SinkHelper = (IVsdDeployableValidateEvent_SinkHelper) m_aEventSinkHelpers[index];
                    if ((SinkHelper.m_OnValidateErrorDelegate != null) && (SinkHelper.m_OnValidateErrorDelegate.Equals(NewDelegate) == true))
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

        public void add_OnValidateStart(IVsdDeployableValidateEvent_OnValidateStartEventHandler NewDelegate)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IVsdDeployableValidateEvent_SinkHelper tmp = new IVsdDeployableValidateEvent_SinkHelper();

                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_OnValidateStartDelegate = NewDelegate;

                m_aEventSinkHelpers.Add(tmp);
            }
        }
        
        public void remove_OnValidateStart(IVsdDeployableValidateEvent_OnValidateStartEventHandler NewDelegate)
        {
            lock(this)
            {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IVsdDeployableValidateEvent_SinkHelper SinkHelper = (IVsdDeployableValidateEvent_SinkHelper) m_aEventSinkHelpers[index];
                    if ((SinkHelper.m_OnValidateStartDelegate != null) && (SinkHelper.m_OnValidateStartDelegate.Equals(NewDelegate) == true))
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
        /// Stores the container without querying it; the connection point is looked up on the first
        /// subscribe.
        /// </summary>
        public IVsdDeployableValidateEvent_EventProvider(Object obj)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer) obj;
        }

        /// <summary>
        /// Finalize is called directly before GC.SuppressFinalize, so its cleanup runs now rather
        /// than at collection.
        /// </summary>
        public void Dispose() {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
