namespace MMC20
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed class AppEvents_EventProvider : AppEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public AppEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0x52, 0x42, 0x7A, 0xFC, 0xAC, 0x78, 0x32, 0x45,
                0x8C, 0x5A, 0x56, 0x3C, 0xFE, 0x13, 0x88, 0x63
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void add_OnContextMenuExecuted(AppEvents_OnContextMenuExecutedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnContextMenuExecutedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnContextMenuExecuted(AppEvents_OnContextMenuExecutedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnContextMenuExecutedDelegate != null) && helper.m_OnContextMenuExecutedDelegate.Equals(handler))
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

        event AppEvents_OnContextMenuExecutedEventHandler AppEvents_Event.OnContextMenuExecuted
        {
            add { this.add_OnContextMenuExecuted(value); }
            remove { this.remove_OnContextMenuExecuted(value); }
        }

        public void add_OnDocumentClose(AppEvents_OnDocumentCloseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDocumentCloseDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnDocumentClose(AppEvents_OnDocumentCloseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnDocumentCloseDelegate != null) && helper.m_OnDocumentCloseDelegate.Equals(handler))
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

        event AppEvents_OnDocumentCloseEventHandler AppEvents_Event.OnDocumentClose
        {
            add { this.add_OnDocumentClose(value); }
            remove { this.remove_OnDocumentClose(value); }
        }

        public void add_OnDocumentOpen(AppEvents_OnDocumentOpenEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnDocumentOpenDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnDocumentOpen(AppEvents_OnDocumentOpenEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnDocumentOpenDelegate != null) && helper.m_OnDocumentOpenDelegate.Equals(handler))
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

        event AppEvents_OnDocumentOpenEventHandler AppEvents_Event.OnDocumentOpen
        {
            add { this.add_OnDocumentOpen(value); }
            remove { this.remove_OnDocumentOpen(value); }
        }

        public void add_OnListUpdated(AppEvents_OnListUpdatedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnListUpdatedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnListUpdated(AppEvents_OnListUpdatedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnListUpdatedDelegate != null) && helper.m_OnListUpdatedDelegate.Equals(handler))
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

        event AppEvents_OnListUpdatedEventHandler AppEvents_Event.OnListUpdated
        {
            add { this.add_OnListUpdated(value); }
            remove { this.remove_OnListUpdated(value); }
        }

        public void add_OnNewView(AppEvents_OnNewViewEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnNewViewDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnNewView(AppEvents_OnNewViewEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnNewViewDelegate != null) && helper.m_OnNewViewDelegate.Equals(handler))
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

        event AppEvents_OnNewViewEventHandler AppEvents_Event.OnNewView
        {
            add { this.add_OnNewView(value); }
            remove { this.remove_OnNewView(value); }
        }

        public void add_OnQuit(AppEvents_OnQuitEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnQuitDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnQuit(AppEvents_OnQuitEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnQuitDelegate != null) && helper.m_OnQuitDelegate.Equals(handler))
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

        event AppEvents_OnQuitEventHandler AppEvents_Event.OnQuit
        {
            add { this.add_OnQuit(value); }
            remove { this.remove_OnQuit(value); }
        }

        public void add_OnSelectionChange(AppEvents_OnSelectionChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSelectionChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnSelectionChange(AppEvents_OnSelectionChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnSelectionChangeDelegate != null) && helper.m_OnSelectionChangeDelegate.Equals(handler))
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

        event AppEvents_OnSelectionChangeEventHandler AppEvents_Event.OnSelectionChange
        {
            add { this.add_OnSelectionChange(value); }
            remove { this.remove_OnSelectionChange(value); }
        }

        public void add_OnSnapInAdded(AppEvents_OnSnapInAddedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSnapInAddedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnSnapInAdded(AppEvents_OnSnapInAddedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnSnapInAddedDelegate != null) && helper.m_OnSnapInAddedDelegate.Equals(handler))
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

        event AppEvents_OnSnapInAddedEventHandler AppEvents_Event.OnSnapInAdded
        {
            add { this.add_OnSnapInAdded(value); }
            remove { this.remove_OnSnapInAdded(value); }
        }

        public void add_OnSnapInRemoved(AppEvents_OnSnapInRemovedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnSnapInRemovedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnSnapInRemoved(AppEvents_OnSnapInRemovedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnSnapInRemovedDelegate != null) && helper.m_OnSnapInRemovedDelegate.Equals(handler))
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

        event AppEvents_OnSnapInRemovedEventHandler AppEvents_Event.OnSnapInRemoved
        {
            add { this.add_OnSnapInRemoved(value); }
            remove { this.remove_OnSnapInRemoved(value); }
        }

        public void add_OnToolbarButtonClicked(AppEvents_OnToolbarButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnToolbarButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnToolbarButtonClicked(AppEvents_OnToolbarButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnToolbarButtonClickedDelegate != null) && helper.m_OnToolbarButtonClickedDelegate.Equals(handler))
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

        event AppEvents_OnToolbarButtonClickedEventHandler AppEvents_Event.OnToolbarButtonClicked
        {
            add { this.add_OnToolbarButtonClicked(value); }
            remove { this.remove_OnToolbarButtonClicked(value); }
        }

        public void add_OnViewChange(AppEvents_OnViewChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnViewChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnViewChange(AppEvents_OnViewChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnViewChangeDelegate != null) && helper.m_OnViewChangeDelegate.Equals(handler))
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

        event AppEvents_OnViewChangeEventHandler AppEvents_Event.OnViewChange
        {
            add { this.add_OnViewChange(value); }
            remove { this.remove_OnViewChange(value); }
        }

        public void add_OnViewClose(AppEvents_OnViewCloseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                AppEvents_SinkHelper helper = new AppEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnViewCloseDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnViewClose(AppEvents_OnViewCloseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    AppEvents_SinkHelper helper = (AppEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if ((helper.m_OnViewCloseDelegate != null) && helper.m_OnViewCloseDelegate.Equals(handler))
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

        event AppEvents_OnViewCloseEventHandler AppEvents_Event.OnViewClose
        {
            add { this.add_OnViewClose(value); }
            remove { this.remove_OnViewClose(value); }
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
                    foreach (AppEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
}
