namespace VALLAVIK
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The code gives no Guid and no events for these two source interfaces.
    public interface _IDdsLibraryShapeEvents
    {
    }

    public interface _IDdsPictureShapeEvents
    {
    }

    [ComEventInterface(typeof(_IDdsGenericEvents), typeof(_IDdsGenericEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDdsGenericEvents_Event
    {
        event _IDdsGenericEvents_ClickEventHandler Click;

        event _IDdsGenericEvents_DblClickEventHandler DblClick;

        event _IDdsGenericEvents_CaptionChangedEventHandler CaptionChanged;
    }

    [ComEventInterface(typeof(_IDdsIconEvents), typeof(_IDdsIconEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDdsIconEvents_Event
    {
        event _IDdsIconEvents_ClickEventHandler Click;
    }

    [ComEventInterface(typeof(_IDdsTextEvents), typeof(_IDdsTextEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDdsTextEvents_Event
    {
        event _IDdsTextEvents_TextChangedByUserEventHandler TextChangedByUser;

        event _IDdsTextEvents_OnRightClickEventHandler OnRightClick;

        event _IDdsTextEvents_JustificationChangedEventHandler JustificationChanged;
    }

    [ComEventInterface(typeof(_IDdsLibraryShapeEvents), typeof(_IDdsLibraryShapeEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDdsLibraryShapeEvents_Event
    {
    }

    [ComEventInterface(typeof(_IDdsPictureShapeEvents), typeof(_IDdsPictureShapeEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDdsPictureShapeEvents_Event
    {
    }

    internal sealed class _IDdsGenericEvents_EventProvider : _IDdsGenericEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public _IDdsGenericEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0xA1, 0x25, 0xBB, 0x87, 0x94, 0x21, 0x0B, 0x4E,
                0xB3, 0x15, 0x99, 0x6C, 0x37, 0x6F, 0x94, 0xCF
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_Click(_IDdsGenericEvents_ClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IDdsGenericEvents_SinkHelper helper = new _IDdsGenericEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_Click(_IDdsGenericEvents_ClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _IDdsGenericEvents_SinkHelper helper = (_IDdsGenericEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_ClickDelegate != null) && helper.m_ClickDelegate.Equals(handler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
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

        event _IDdsGenericEvents_ClickEventHandler _IDdsGenericEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        public void add_DblClick(_IDdsGenericEvents_DblClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IDdsGenericEvents_SinkHelper helper = new _IDdsGenericEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DblClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DblClick(_IDdsGenericEvents_DblClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _IDdsGenericEvents_SinkHelper helper = (_IDdsGenericEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_DblClickDelegate != null) && helper.m_DblClickDelegate.Equals(handler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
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

        event _IDdsGenericEvents_DblClickEventHandler _IDdsGenericEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        public void add_CaptionChanged(_IDdsGenericEvents_CaptionChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IDdsGenericEvents_SinkHelper helper = new _IDdsGenericEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CaptionChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_CaptionChanged(_IDdsGenericEvents_CaptionChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _IDdsGenericEvents_SinkHelper helper = (_IDdsGenericEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_CaptionChangedDelegate != null) && helper.m_CaptionChangedDelegate.Equals(handler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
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

        event _IDdsGenericEvents_CaptionChangedEventHandler _IDdsGenericEvents_Event.CaptionChanged
        {
            add { this.add_CaptionChanged(value); }
            remove { this.remove_CaptionChanged(value); }
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDdsGenericEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed class _IDdsIconEvents_EventProvider : _IDdsIconEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public _IDdsIconEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0xB6, 0xBE, 0x05, 0xE2, 0x2D, 0x69, 0xD2, 0x11,
                0x8D, 0x1B, 0x00, 0x60, 0x08, 0x31, 0x97, 0x79
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_Click(_IDdsIconEvents_ClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IDdsIconEvents_SinkHelper helper = new _IDdsIconEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_Click(_IDdsIconEvents_ClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _IDdsIconEvents_SinkHelper helper = (_IDdsIconEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_ClickDelegate != null) && helper.m_ClickDelegate.Equals(handler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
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

        event _IDdsIconEvents_ClickEventHandler _IDdsIconEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDdsIconEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed class _IDdsTextEvents_EventProvider : _IDdsTextEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public _IDdsTextEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0xB9, 0xBE, 0x05, 0xE2, 0x2D, 0x69, 0xD2, 0x11,
                0x8D, 0x1B, 0x00, 0x60, 0x08, 0x31, 0x97, 0x79
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_TextChangedByUser(_IDdsTextEvents_TextChangedByUserEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IDdsTextEvents_SinkHelper helper = new _IDdsTextEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_TextChangedByUserDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_TextChangedByUser(_IDdsTextEvents_TextChangedByUserEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _IDdsTextEvents_SinkHelper helper = (_IDdsTextEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_TextChangedByUserDelegate != null) && helper.m_TextChangedByUserDelegate.Equals(handler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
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

        event _IDdsTextEvents_TextChangedByUserEventHandler _IDdsTextEvents_Event.TextChangedByUser
        {
            add { this.add_TextChangedByUser(value); }
            remove { this.remove_TextChangedByUser(value); }
        }

        public void add_OnRightClick(_IDdsTextEvents_OnRightClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IDdsTextEvents_SinkHelper helper = new _IDdsTextEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnRightClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnRightClick(_IDdsTextEvents_OnRightClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _IDdsTextEvents_SinkHelper helper = (_IDdsTextEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnRightClickDelegate != null) && helper.m_OnRightClickDelegate.Equals(handler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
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

        event _IDdsTextEvents_OnRightClickEventHandler _IDdsTextEvents_Event.OnRightClick
        {
            add { this.add_OnRightClick(value); }
            remove { this.remove_OnRightClick(value); }
        }

        public void add_JustificationChanged(_IDdsTextEvents_JustificationChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IDdsTextEvents_SinkHelper helper = new _IDdsTextEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_JustificationChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_JustificationChanged(_IDdsTextEvents_JustificationChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    _IDdsTextEvents_SinkHelper helper = (_IDdsTextEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_JustificationChangedDelegate != null) && helper.m_JustificationChangedDelegate.Equals(handler))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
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

        event _IDdsTextEvents_JustificationChangedEventHandler _IDdsTextEvents_Event.JustificationChanged
        {
            add { this.add_JustificationChanged(value); }
            remove { this.remove_JustificationChanged(value); }
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDdsTextEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed class _IDdsLibraryShapeEvents_EventProvider : _IDdsLibraryShapeEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public _IDdsLibraryShapeEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(_IDdsLibraryShapeEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDdsLibraryShapeEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed class _IDdsPictureShapeEvents_EventProvider : _IDdsPictureShapeEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public _IDdsPictureShapeEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(_IDdsPictureShapeEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDdsPictureShapeEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }


    public partial class DDSGenericClass
    {
        public virtual extern event _IDdsGenericEvents_ClickEventHandler Click;

        public virtual extern event _IDdsGenericEvents_DblClickEventHandler DblClick;

        public virtual extern event _IDdsGenericEvents_CaptionChangedEventHandler CaptionChanged;
    }

    public partial class DDSIconClass
    {
        public virtual extern event _IDdsIconEvents_ClickEventHandler Click;
    }

    // The coclass interfaces carry the Guid of their coclass's default interface.
    [ComImport]
    [CoClass(typeof(CombClass))]
    [Guid("E205BEB3-692D-11D2-8D1B-006008319779")]
    public interface Comb : IComb
    {
    }

    [ComImport]
    [CoClass(typeof(DDSGenericClass))]
    [Guid("EB9FB483-DFF9-49AE-9247-8FD35F9BBB1F")]
    public interface DDSGeneric : IDdsGeneric, _IDdsGenericEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(DDSIconClass))]
    [Guid("E205BEB5-692D-11D2-8D1B-006008319779")]
    public interface DDSIcon : IDdsIcon, _IDdsIconEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(DDSPolylineClass))]
    [Guid("E205BEB0-692D-11D2-8D1B-006008319779")]
    public interface DDSPolyline : IDdsPolyline
    {
    }

    // The diagram's coclass interface; the part holds no coclass for it.
    [ComImport]
    [Guid("E205BEA8-692D-11D2-8D1B-006008319779")]
    public interface Diagram : IDdsDiagram
    {
    }
}
