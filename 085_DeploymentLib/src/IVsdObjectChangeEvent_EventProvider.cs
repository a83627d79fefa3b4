/*
 * Routes COM before-change and after-change notifications to .NET delegates through the connection
 * point of the object given to the constructor. The two add methods share one helper list and one
 * connection point, found on first use, and advise a new sink helper per delegate. The two remove
 * methods unadvise a matching helper and drop the connection point once no helpers are left.
 */
namespace DeploymentLib 
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;

    [ClassInterface(ClassInterfaceType.None)]
    internal sealed partial class IVsdObjectChangeEvent_EventProvider : IVsdObjectChangeEvent_Event, IDisposable
    {
        /// <summary>
        /// The COM object cast in the constructor, queried each time Init runs.
        /// </summary>
        private UCOMIConnectionPointContainer    m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per successful add, in add order.
        /// </summary>
        private ArrayList                        m_aEventSinkHelpers;
        private UCOMIConnectionPoint            m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point by IID through FindConnectionPoint.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint    tmpConnectionPoint = null;
            Guid                    tmpIID = new Guid("{F137BD39-DE07-4F21-AAF9-BF7A06408375}");

            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// An exception from Init or Advise propagates to the caller, and no helper is added.
        /// </summary>
        public void add_OnAfterObjectChange(IVsdObjectChangeEvent_OnAfterObjectChangeEventHandler NewDelegate)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IVsdObjectChangeEvent_SinkHelper tmp = new IVsdObjectChangeEvent_SinkHelper();

                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                // Marks the helper as after-change only, so the before-change remove tests its own
                // field and passes over it.
                tmp.m_OnAfterObjectChangeDelegate = NewDelegate;

                m_aEventSinkHelpers.Add(tmp);
            }
        }
        
        /// <summary>
        /// Scans from the front, so when the same delegate was added twice, the earlier helper is
        /// removed first.
        /// </summary>
        public void remove_OnAfterObjectChange(IVsdObjectChangeEvent_OnAfterObjectChangeEventHandler NewDelegate)
        {
            lock(this)
            {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IVsdObjectChangeEvent_SinkHelper SinkHelper = (IVsdObjectChangeEvent_SinkHelper) m_aEventSinkHelpers[index];
                    if ((SinkHelper.m_OnAfterObjectChangeDelegate != null) && (SinkHelper.m_OnAfterObjectChangeDelegate.Equals(NewDelegate) == true))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
                        // With one before-change and one after-change helper, removing either sees
                        // count 2 and keeps the connection point for the other.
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

        public void add_OnBeforeObjectChange(IVsdObjectChangeEvent_OnBeforeObjectChangeEventHandler NewDelegate)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                    Init();

                IVsdObjectChangeEvent_SinkHelper tmp = new IVsdObjectChangeEvent_SinkHelper();

                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_OnBeforeObjectChangeDelegate = NewDelegate;

                m_aEventSinkHelpers.Add(tmp);
            }
        }
        
        /// <summary>
        /// Mirrors the after-change remove, matching on the before-change delegate field.
        /// </summary>
        public void remove_OnBeforeObjectChange(IVsdObjectChangeEvent_OnBeforeObjectChangeEventHandler NewDelegate)
        {
            lock(this)
            {
                int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IVsdObjectChangeEvent_SinkHelper SinkHelper = (IVsdObjectChangeEvent_SinkHelper) m_aEventSinkHelpers[index];
                    if ((SinkHelper.m_OnBeforeObjectChangeDelegate != null) && (SinkHelper.m_OnBeforeObjectChangeDelegate.Equals(NewDelegate) == true))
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
        /// No COM calls are made here; the first add performs the lookup.
        /// </summary>
        public IVsdObjectChangeEvent_EventProvider(Object obj)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer) obj;
        }

        /// <summary>
        /// Suppressing finalization after the direct Finalize call keeps the collector from running
        /// it a second time.
        /// </summary>
        public void Dispose() {
            Finalize();
            GC.SuppressFinalize(this);
        }
    }
}
