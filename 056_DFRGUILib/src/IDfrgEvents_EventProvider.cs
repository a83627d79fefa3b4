/*
 * Connects .NET event handlers to a COM connection point: each handler added for IsOkToRun or
 * StatusChanged is wrapped in its own sink helper and advised on the connection point that the
 * constructor's container returns for the event GUID. The connection point and the list of helpers
 * are created on the first add and torn down when the last helper is removed, so a later add
 * starts over through Init. All add and remove calls lock on this instance, which guards the
 * shared list and connection point.
 */
namespace DFRGUILib {
    internal sealed partial class IDfrgEvents_EventProvider : IDfrgEvents_Event, System.IDisposable {
        /// <summary>
        /// Looks up the connection point for the event interface GUID and starts an empty helper
        /// list; the add methods call it only while m_ConnectionPoint is null.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint pConnectionPoint;
            System.Guid g = new System.Guid("{57BC50BF-780B-11D1-8C44-0060083E866C}");
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out pConnectionPoint);
            this.m_ConnectionPoint=pConnectionPoint;
            m_aEventSinkHelpers= new System.Collections.ArrayList();
        }

        public void add_IsOkToRun(IDfrgEvents_IsOkToRunEventHandler eventSink) {
            lock(this) {
                if(m_ConnectionPoint==null)
                    Init();
                IDfrgEvents_SinkHelper eventSinkHelper=new IDfrgEvents_SinkHelper();
                int cookie;
                // Advise returns the cookie that Unadvise needs later, so the cookie is kept on
                // the helper alongside the delegate.
                m_ConnectionPoint.Advise(eventSinkHelper,out cookie);
                eventSinkHelper.m_dwCookie=cookie;
                eventSinkHelper.m_IsOkToRunDelegate=eventSink;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        public void remove_IsOkToRun(IDfrgEvents_IsOkToRunEventHandler eventSink) {
            lock(this) {
                if(m_aEventSinkHelpers==null)
                    return;
                // count is read before RemoveAt, so count==1 below means the removed helper was
                // the only one; for example, after two adds, the connection point is released only
                // on the second remove.
                int count=m_aEventSinkHelpers.Count;
                for (int index = 0;index < count;index++) {
                    IDfrgEvents_SinkHelper eventSinkHelper;
                    eventSinkHelper=(DFRGUILib.IDfrgEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                    // Only the first helper whose delegate equals the handler is removed, so a
                    // handler added twice needs two removes.
                    if(eventSinkHelper.m_IsOkToRunDelegate!=null && eventSinkHelper.m_IsOkToRunDelegate.Equals(eventSink)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if(count==1) {
                            // Releasing and nulling both fields lets the next add call Init again.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint=null;
                            m_aEventSinkHelpers=null;
                        }
                        break;
                    }
                }
            }
        }

        public void add_StatusChanged(IDfrgEvents_StatusChangedEventHandler eventSink) {
            lock(this) {
                if(m_ConnectionPoint==null)
                    Init();
                IDfrgEvents_SinkHelper eventSinkHelper=new IDfrgEvents_SinkHelper();
                int cookie;
                m_ConnectionPoint.Advise(eventSinkHelper,out cookie);
                eventSinkHelper.m_dwCookie=cookie;
                eventSinkHelper.m_StatusChangedDelegate=eventSink;
                m_aEventSinkHelpers.Add(eventSinkHelper);
            }
        }
        public void remove_StatusChanged(IDfrgEvents_StatusChangedEventHandler eventSink) {
            lock(this) {
                if(m_aEventSinkHelpers==null)
                    return;
                // The list holds helpers for both events, so the connection point stays while any
                // IsOkToRun helper remains.
                int count=m_aEventSinkHelpers.Count;
                for (int index = 0;index < count;index++) {
                    IDfrgEvents_SinkHelper eventSinkHelper;
                    eventSinkHelper=(DFRGUILib.IDfrgEvents_SinkHelper)(m_aEventSinkHelpers[index]);
                    if(eventSinkHelper.m_StatusChangedDelegate!=null && eventSinkHelper.m_StatusChangedDelegate.Equals(eventSink)) {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                        if(count==1) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint=null;
                            m_aEventSinkHelpers=null;
                        }
                        break;
                    }
                }
            }
        }

        private System.Runtime.InteropServices.UCOMIConnectionPointContainer  m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
              /// <summary>
              /// The argument must implement UCOMIConnectionPointContainer or the cast throws;
              /// nothing is connected until the first add.
              /// </summary>
              public IDfrgEvents_EventProvider(object connectionPointContainer) {
                  m_ConnectionPointContainer=(System.Runtime.InteropServices.UCOMIConnectionPointContainer)connectionPointContainer;
              }
        /// <summary>
        /// SuppressFinalize after the explicit Finalize call keeps the garbage collector from
        /// running the finalizer a second time.
        /// </summary>
        public void Dispose() {
           this.Finalize();
           System.GC.SuppressFinalize(this);
        }
    }
}
