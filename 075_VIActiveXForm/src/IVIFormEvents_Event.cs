namespace VIActiveXForm {
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(IVIFormEvents), typeof(IVIFormEvents_EventProvider))]
    [ComVisible(false)]
    public interface IVIFormEvents_Event {
        event IVIFormEvents_OnActivateEventHandler OnActivate;

        event IVIFormEvents_OnClickEventHandler OnClick;

        event IVIFormEvents_OnCreateEventHandler OnCreate;

        event IVIFormEvents_OnDblClickEventHandler OnDblClick;

        event IVIFormEvents_OnDestroyEventHandler OnDestroy;

        event IVIFormEvents_OnDeactivateEventHandler OnDeactivate;

        event IVIFormEvents_OnKeyPressEventHandler OnKeyPress;

        event IVIFormEvents_OnPaintEventHandler OnPaint;
    }

    internal sealed class IVIFormEvents_EventProvider : IVIFormEvents_Event, IDisposable {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private UCOMIConnectionPoint m_ConnectionPoint;
        private ArrayList m_aEventSinkHelpers;

        public IVIFormEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public event IVIFormEvents_OnActivateEventHandler OnActivate {
            add { this.Add(new IVIFormEvents_SinkHelper { m_OnActivateDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnActivateDelegate != null) && helper.m_OnActivateDelegate.Equals(value)); }
        }

        public event IVIFormEvents_OnClickEventHandler OnClick {
            add { this.Add(new IVIFormEvents_SinkHelper { m_OnClickDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickDelegate != null) && helper.m_OnClickDelegate.Equals(value)); }
        }

        public event IVIFormEvents_OnCreateEventHandler OnCreate {
            add { this.Add(new IVIFormEvents_SinkHelper { m_OnCreateDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnCreateDelegate != null) && helper.m_OnCreateDelegate.Equals(value)); }
        }

        public event IVIFormEvents_OnDblClickEventHandler OnDblClick {
            add { this.Add(new IVIFormEvents_SinkHelper { m_OnDblClickDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickDelegate != null) && helper.m_OnDblClickDelegate.Equals(value)); }
        }

        public event IVIFormEvents_OnDestroyEventHandler OnDestroy {
            add { this.Add(new IVIFormEvents_SinkHelper { m_OnDestroyDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDestroyDelegate != null) && helper.m_OnDestroyDelegate.Equals(value)); }
        }

        public event IVIFormEvents_OnDeactivateEventHandler OnDeactivate {
            add { this.Add(new IVIFormEvents_SinkHelper { m_OnDeactivateDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDeactivateDelegate != null) && helper.m_OnDeactivateDelegate.Equals(value)); }
        }

        public event IVIFormEvents_OnKeyPressEventHandler OnKeyPress {
            add { this.Add(new IVIFormEvents_SinkHelper { m_OnKeyPressDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnKeyPressDelegate != null) && helper.m_OnKeyPressDelegate.Equals(value)); }
        }

        public event IVIFormEvents_OnPaintEventHandler OnPaint {
            add { this.Add(new IVIFormEvents_SinkHelper { m_OnPaintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPaintDelegate != null) && helper.m_OnPaintDelegate.Equals(value)); }
        }

        private void Init() {
            UCOMIConnectionPoint connectionPoint = null;
            Guid eventsGuid = new Guid(new byte[] { 221,33,7,132,197,127,223,66,169,210,178,35,40,41,254,101 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        // Advises a new sink that carries one handler; the cookie is kept for its Unadvise.
        private void Add(IVIFormEvents_SinkHelper helper) {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint == null) {
                    this.Init();
                }
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                Monitor.Exit(this);
            }
        }

        // Unadvises the first sink that holds the handler; the last one releases the connection point.
        private void Remove(Predicate<IVIFormEvents_SinkHelper> holdsHandler) {
            Monitor.Enter(this);
            try {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++) {
                    IVIFormEvents_SinkHelper helper = (IVIFormEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if (holdsHandler(helper)) {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1) {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                Monitor.Exit(this);
            }
        }

        public void Dispose() {
            Monitor.Enter(this);
            try {
                if (this.m_ConnectionPoint != null) {
                    foreach (IVIFormEvents_SinkHelper helper in this.m_aEventSinkHelpers) {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception) {
            }
            finally {
                Monitor.Exit(this);
            }
        }
    }

    // The coclass interface takes the Guid of its class's default interface, IVIForm.
    [ComImport, Guid("54343021-CFB8-4FBF-8CF2-35752B72B28D"), CoClass(typeof(VIFormClass))]
    public interface VIForm : IVIForm, IVIFormEvents_Event {
    }
}
