namespace CRVIEWER9Lib
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class _ICRViewerEvents_EventProvider : _ICRViewerEvents_Event, IDisposable
    {
        public void add_OnLaunchHyperlink(_ICRViewerEvents_OnLaunchHyperlinkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnLaunchHyperlinkDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnLaunchHyperlink(_ICRViewerEvents_OnLaunchHyperlinkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_OnLaunchHyperlinkDelegate != null) && helper.m_OnLaunchHyperlinkDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_OnChangeObjectRect(_ICRViewerEvents_OnChangeObjectRectEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnChangeObjectRectDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnChangeObjectRect(_ICRViewerEvents_OnChangeObjectRectEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_OnChangeObjectRectDelegate != null) && helper.m_OnChangeObjectRectDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_OnContextMenu(_ICRViewerEvents_OnContextMenuEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnContextMenuDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnContextMenu(_ICRViewerEvents_OnContextMenuEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_OnContextMenuDelegate != null) && helper.m_OnContextMenuDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_FocusChanged(_ICRViewerEvents_FocusChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_FocusChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_FocusChanged(_ICRViewerEvents_FocusChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_FocusChangedDelegate != null) && helper.m_FocusChangedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_HelpButtonClicked(_ICRViewerEvents_HelpButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_HelpButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_HelpButtonClicked(_ICRViewerEvents_HelpButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_HelpButtonClickedDelegate != null) && helper.m_HelpButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_DrillOnSubreport(_ICRViewerEvents_DrillOnSubreportEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DrillOnSubreportDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DrillOnSubreport(_ICRViewerEvents_DrillOnSubreportEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DrillOnSubreportDelegate != null) && helper.m_DrillOnSubreportDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_DrillOnGraph(_ICRViewerEvents_DrillOnGraphEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DrillOnGraphDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DrillOnGraph(_ICRViewerEvents_DrillOnGraphEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DrillOnGraphDelegate != null) && helper.m_DrillOnGraphDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_SearchExpertButtonClicked(_ICRViewerEvents_SearchExpertButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SearchExpertButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_SearchExpertButtonClicked(_ICRViewerEvents_SearchExpertButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_SearchExpertButtonClickedDelegate != null) && helper.m_SearchExpertButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_ExportButtonClicked(_ICRViewerEvents_ExportButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ExportButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_ExportButtonClicked(_ICRViewerEvents_ExportButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_ExportButtonClickedDelegate != null) && helper.m_ExportButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_OnReportSourceError(_ICRViewerEvents_OnReportSourceErrorEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OnReportSourceErrorDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_OnReportSourceError(_ICRViewerEvents_OnReportSourceErrorEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_OnReportSourceErrorDelegate != null) && helper.m_OnReportSourceErrorDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_ViewChanged(_ICRViewerEvents_ViewChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ViewChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_ViewChanged(_ICRViewerEvents_ViewChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_ViewChangedDelegate != null) && helper.m_ViewChangedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_ViewChanging(_ICRViewerEvents_ViewChangingEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ViewChangingDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_ViewChanging(_ICRViewerEvents_ViewChangingEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_ViewChangingDelegate != null) && helper.m_ViewChangingDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_DownloadFinished(_ICRViewerEvents_DownloadFinishedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DownloadFinishedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DownloadFinished(_ICRViewerEvents_DownloadFinishedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DownloadFinishedDelegate != null) && helper.m_DownloadFinishedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_DownloadStarted(_ICRViewerEvents_DownloadStartedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DownloadStartedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DownloadStarted(_ICRViewerEvents_DownloadStartedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DownloadStartedDelegate != null) && helper.m_DownloadStartedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_DblClicked(_ICRViewerEvents_DblClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DblClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DblClicked(_ICRViewerEvents_DblClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DblClickedDelegate != null) && helper.m_DblClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_Clicked(_ICRViewerEvents_ClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_Clicked(_ICRViewerEvents_ClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_ClickedDelegate != null) && helper.m_ClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_SelectionFormulaBuilt(_ICRViewerEvents_SelectionFormulaBuiltEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SelectionFormulaBuiltDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_SelectionFormulaBuilt(_ICRViewerEvents_SelectionFormulaBuiltEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_SelectionFormulaBuiltDelegate != null) && helper.m_SelectionFormulaBuiltDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_SelectionFormulaButtonClicked(_ICRViewerEvents_SelectionFormulaButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SelectionFormulaButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_SelectionFormulaButtonClicked(_ICRViewerEvents_SelectionFormulaButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_SelectionFormulaButtonClickedDelegate != null) && helper.m_SelectionFormulaButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_ShowGroup(_ICRViewerEvents_ShowGroupEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ShowGroupDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_ShowGroup(_ICRViewerEvents_ShowGroupEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_ShowGroupDelegate != null) && helper.m_ShowGroupDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_DrillOnDetail(_ICRViewerEvents_DrillOnDetailEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DrillOnDetailDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DrillOnDetail(_ICRViewerEvents_DrillOnDetailEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DrillOnDetailDelegate != null) && helper.m_DrillOnDetailDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_DrillOnGroup(_ICRViewerEvents_DrillOnGroupEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DrillOnGroupDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DrillOnGroup(_ICRViewerEvents_DrillOnGroupEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DrillOnGroupDelegate != null) && helper.m_DrillOnGroupDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_SearchButtonClicked(_ICRViewerEvents_SearchButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SearchButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_SearchButtonClicked(_ICRViewerEvents_SearchButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_SearchButtonClickedDelegate != null) && helper.m_SearchButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_ZoomLevelChanged(_ICRViewerEvents_ZoomLevelChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ZoomLevelChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_ZoomLevelChanged(_ICRViewerEvents_ZoomLevelChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_ZoomLevelChangedDelegate != null) && helper.m_ZoomLevelChangedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_GroupTreeButtonClicked(_ICRViewerEvents_GroupTreeButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_GroupTreeButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_GroupTreeButtonClicked(_ICRViewerEvents_GroupTreeButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_GroupTreeButtonClickedDelegate != null) && helper.m_GroupTreeButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_PrintButtonClicked(_ICRViewerEvents_PrintButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_PrintButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_PrintButtonClicked(_ICRViewerEvents_PrintButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_PrintButtonClickedDelegate != null) && helper.m_PrintButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_RefreshButtonClicked(_ICRViewerEvents_RefreshButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RefreshButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_RefreshButtonClicked(_ICRViewerEvents_RefreshButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_RefreshButtonClickedDelegate != null) && helper.m_RefreshButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_StopButtonClicked(_ICRViewerEvents_StopButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_StopButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_StopButtonClicked(_ICRViewerEvents_StopButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_StopButtonClickedDelegate != null) && helper.m_StopButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_GoToPageNClicked(_ICRViewerEvents_GoToPageNClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_GoToPageNClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_GoToPageNClicked(_ICRViewerEvents_GoToPageNClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_GoToPageNClickedDelegate != null) && helper.m_GoToPageNClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_NextPageButtonClicked(_ICRViewerEvents_NextPageButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_NextPageButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_NextPageButtonClicked(_ICRViewerEvents_NextPageButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_NextPageButtonClickedDelegate != null) && helper.m_NextPageButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_PrevPageButtonClicked(_ICRViewerEvents_PrevPageButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_PrevPageButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_PrevPageButtonClicked(_ICRViewerEvents_PrevPageButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_PrevPageButtonClickedDelegate != null) && helper.m_PrevPageButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_LastPageButtonClicked(_ICRViewerEvents_LastPageButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_LastPageButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LastPageButtonClicked(_ICRViewerEvents_LastPageButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_LastPageButtonClickedDelegate != null) && helper.m_LastPageButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_FirstPageButtonClicked(_ICRViewerEvents_FirstPageButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_FirstPageButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_FirstPageButtonClicked(_ICRViewerEvents_FirstPageButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_FirstPageButtonClickedDelegate != null) && helper.m_FirstPageButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void add_CloseButtonClicked(_ICRViewerEvents_CloseButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ICRViewerEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CloseButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_CloseButtonClicked(_ICRViewerEvents_CloseButtonClickedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ICRViewerEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ICRViewerEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_CloseButtonClickedDelegate != null) && helper.m_CloseButtonClickedDelegate.Equals(handler))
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
                        index++;
                    }
                    while (index < count);
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void Dispose()
        {
            this.Finalize();
            GC.SuppressFinalize(this);
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(_ICRViewerEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public _ICRViewerEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
    }

    internal sealed partial class _ICRViewerEvents_EventProvider
    {
        event _ICRViewerEvents_OnLaunchHyperlinkEventHandler _ICRViewerEvents_Event.OnLaunchHyperlink
        {
            add { this.add_OnLaunchHyperlink(value); }
            remove { this.remove_OnLaunchHyperlink(value); }
        }

        event _ICRViewerEvents_OnChangeObjectRectEventHandler _ICRViewerEvents_Event.OnChangeObjectRect
        {
            add { this.add_OnChangeObjectRect(value); }
            remove { this.remove_OnChangeObjectRect(value); }
        }

        event _ICRViewerEvents_OnContextMenuEventHandler _ICRViewerEvents_Event.OnContextMenu
        {
            add { this.add_OnContextMenu(value); }
            remove { this.remove_OnContextMenu(value); }
        }

        event _ICRViewerEvents_FocusChangedEventHandler _ICRViewerEvents_Event.FocusChanged
        {
            add { this.add_FocusChanged(value); }
            remove { this.remove_FocusChanged(value); }
        }

        event _ICRViewerEvents_HelpButtonClickedEventHandler _ICRViewerEvents_Event.HelpButtonClicked
        {
            add { this.add_HelpButtonClicked(value); }
            remove { this.remove_HelpButtonClicked(value); }
        }

        event _ICRViewerEvents_DrillOnSubreportEventHandler _ICRViewerEvents_Event.DrillOnSubreport
        {
            add { this.add_DrillOnSubreport(value); }
            remove { this.remove_DrillOnSubreport(value); }
        }

        event _ICRViewerEvents_DrillOnGraphEventHandler _ICRViewerEvents_Event.DrillOnGraph
        {
            add { this.add_DrillOnGraph(value); }
            remove { this.remove_DrillOnGraph(value); }
        }

        event _ICRViewerEvents_SearchExpertButtonClickedEventHandler _ICRViewerEvents_Event.SearchExpertButtonClicked
        {
            add { this.add_SearchExpertButtonClicked(value); }
            remove { this.remove_SearchExpertButtonClicked(value); }
        }

        event _ICRViewerEvents_ExportButtonClickedEventHandler _ICRViewerEvents_Event.ExportButtonClicked
        {
            add { this.add_ExportButtonClicked(value); }
            remove { this.remove_ExportButtonClicked(value); }
        }

        event _ICRViewerEvents_OnReportSourceErrorEventHandler _ICRViewerEvents_Event.OnReportSourceError
        {
            add { this.add_OnReportSourceError(value); }
            remove { this.remove_OnReportSourceError(value); }
        }

        event _ICRViewerEvents_ViewChangedEventHandler _ICRViewerEvents_Event.ViewChanged
        {
            add { this.add_ViewChanged(value); }
            remove { this.remove_ViewChanged(value); }
        }

        event _ICRViewerEvents_ViewChangingEventHandler _ICRViewerEvents_Event.ViewChanging
        {
            add { this.add_ViewChanging(value); }
            remove { this.remove_ViewChanging(value); }
        }

        event _ICRViewerEvents_DownloadFinishedEventHandler _ICRViewerEvents_Event.DownloadFinished
        {
            add { this.add_DownloadFinished(value); }
            remove { this.remove_DownloadFinished(value); }
        }

        event _ICRViewerEvents_DownloadStartedEventHandler _ICRViewerEvents_Event.DownloadStarted
        {
            add { this.add_DownloadStarted(value); }
            remove { this.remove_DownloadStarted(value); }
        }

        event _ICRViewerEvents_DblClickedEventHandler _ICRViewerEvents_Event.DblClicked
        {
            add { this.add_DblClicked(value); }
            remove { this.remove_DblClicked(value); }
        }

        event _ICRViewerEvents_ClickedEventHandler _ICRViewerEvents_Event.Clicked
        {
            add { this.add_Clicked(value); }
            remove { this.remove_Clicked(value); }
        }

        event _ICRViewerEvents_SelectionFormulaBuiltEventHandler _ICRViewerEvents_Event.SelectionFormulaBuilt
        {
            add { this.add_SelectionFormulaBuilt(value); }
            remove { this.remove_SelectionFormulaBuilt(value); }
        }

        event _ICRViewerEvents_SelectionFormulaButtonClickedEventHandler _ICRViewerEvents_Event.SelectionFormulaButtonClicked
        {
            add { this.add_SelectionFormulaButtonClicked(value); }
            remove { this.remove_SelectionFormulaButtonClicked(value); }
        }

        event _ICRViewerEvents_ShowGroupEventHandler _ICRViewerEvents_Event.ShowGroup
        {
            add { this.add_ShowGroup(value); }
            remove { this.remove_ShowGroup(value); }
        }

        event _ICRViewerEvents_DrillOnDetailEventHandler _ICRViewerEvents_Event.DrillOnDetail
        {
            add { this.add_DrillOnDetail(value); }
            remove { this.remove_DrillOnDetail(value); }
        }

        event _ICRViewerEvents_DrillOnGroupEventHandler _ICRViewerEvents_Event.DrillOnGroup
        {
            add { this.add_DrillOnGroup(value); }
            remove { this.remove_DrillOnGroup(value); }
        }

        event _ICRViewerEvents_SearchButtonClickedEventHandler _ICRViewerEvents_Event.SearchButtonClicked
        {
            add { this.add_SearchButtonClicked(value); }
            remove { this.remove_SearchButtonClicked(value); }
        }

        event _ICRViewerEvents_ZoomLevelChangedEventHandler _ICRViewerEvents_Event.ZoomLevelChanged
        {
            add { this.add_ZoomLevelChanged(value); }
            remove { this.remove_ZoomLevelChanged(value); }
        }

        event _ICRViewerEvents_GroupTreeButtonClickedEventHandler _ICRViewerEvents_Event.GroupTreeButtonClicked
        {
            add { this.add_GroupTreeButtonClicked(value); }
            remove { this.remove_GroupTreeButtonClicked(value); }
        }

        event _ICRViewerEvents_PrintButtonClickedEventHandler _ICRViewerEvents_Event.PrintButtonClicked
        {
            add { this.add_PrintButtonClicked(value); }
            remove { this.remove_PrintButtonClicked(value); }
        }

        event _ICRViewerEvents_RefreshButtonClickedEventHandler _ICRViewerEvents_Event.RefreshButtonClicked
        {
            add { this.add_RefreshButtonClicked(value); }
            remove { this.remove_RefreshButtonClicked(value); }
        }

        event _ICRViewerEvents_StopButtonClickedEventHandler _ICRViewerEvents_Event.StopButtonClicked
        {
            add { this.add_StopButtonClicked(value); }
            remove { this.remove_StopButtonClicked(value); }
        }

        event _ICRViewerEvents_GoToPageNClickedEventHandler _ICRViewerEvents_Event.GoToPageNClicked
        {
            add { this.add_GoToPageNClicked(value); }
            remove { this.remove_GoToPageNClicked(value); }
        }

        event _ICRViewerEvents_NextPageButtonClickedEventHandler _ICRViewerEvents_Event.NextPageButtonClicked
        {
            add { this.add_NextPageButtonClicked(value); }
            remove { this.remove_NextPageButtonClicked(value); }
        }

        event _ICRViewerEvents_PrevPageButtonClickedEventHandler _ICRViewerEvents_Event.PrevPageButtonClicked
        {
            add { this.add_PrevPageButtonClicked(value); }
            remove { this.remove_PrevPageButtonClicked(value); }
        }

        event _ICRViewerEvents_LastPageButtonClickedEventHandler _ICRViewerEvents_Event.LastPageButtonClicked
        {
            add { this.add_LastPageButtonClicked(value); }
            remove { this.remove_LastPageButtonClicked(value); }
        }

        event _ICRViewerEvents_FirstPageButtonClickedEventHandler _ICRViewerEvents_Event.FirstPageButtonClicked
        {
            add { this.add_FirstPageButtonClicked(value); }
            remove { this.remove_FirstPageButtonClicked(value); }
        }

        event _ICRViewerEvents_CloseButtonClickedEventHandler _ICRViewerEvents_Event.CloseButtonClicked
        {
            add { this.add_CloseButtonClicked(value); }
            remove { this.remove_CloseButtonClicked(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ICRViewerEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
