namespace SourceView
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class _ISourceViewEvents_EventProvider : _ISourceViewEvents_Event, IDisposable
    {
        public void add_SelectionChanged(_ISourceViewEvents_SelectionChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_SelectionChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_SelectionChanged(_ISourceViewEvents_SelectionChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_SelectionChangedDelegate != null) && helper.m_SelectionChangedDelegate.Equals(handler))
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

        public void add_TextDeleted(_ISourceViewEvents_TextDeletedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_TextDeletedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_TextDeleted(_ISourceViewEvents_TextDeletedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_TextDeletedDelegate != null) && helper.m_TextDeletedDelegate.Equals(handler))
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

        public void add_TextInserted(_ISourceViewEvents_TextInsertedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_TextInsertedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_TextInserted(_ISourceViewEvents_TextInsertedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_TextInsertedDelegate != null) && helper.m_TextInsertedDelegate.Equals(handler))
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

        public void add_DragEnterVB(_ISourceViewEvents_DragEnterVBEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DragEnterVBDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DragEnterVB(_ISourceViewEvents_DragEnterVBEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DragEnterVBDelegate != null) && helper.m_DragEnterVBDelegate.Equals(handler))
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

        public void add_DocPathChange(_ISourceViewEvents_DocPathChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DocPathChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DocPathChange(_ISourceViewEvents_DocPathChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DocPathChangeDelegate != null) && helper.m_DocPathChangeDelegate.Equals(handler))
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

        public void add_DocModifiedChange(_ISourceViewEvents_DocModifiedChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DocModifiedChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DocModifiedChange(_ISourceViewEvents_DocModifiedChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DocModifiedChangeDelegate != null) && helper.m_DocModifiedChangeDelegate.Equals(handler))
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

        public void add_NumFramesChanged(_ISourceViewEvents_NumFramesChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_NumFramesChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_NumFramesChanged(_ISourceViewEvents_NumFramesChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_NumFramesChangedDelegate != null) && helper.m_NumFramesChangedDelegate.Equals(handler))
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

        public void add_ExecuteCommand(_ISourceViewEvents_ExecuteCommandEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ExecuteCommandDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_ExecuteCommand(_ISourceViewEvents_ExecuteCommandEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_ExecuteCommandDelegate != null) && helper.m_ExecuteCommandDelegate.Equals(handler))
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

        public void add_DragLeave(_ISourceViewEvents_DragLeaveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DragLeaveDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DragLeave(_ISourceViewEvents_DragLeaveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DragLeaveDelegate != null) && helper.m_DragLeaveDelegate.Equals(handler))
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

        public void add_DragEnter(_ISourceViewEvents_DragEnterEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DragEnterDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DragEnter(_ISourceViewEvents_DragEnterEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DragEnterDelegate != null) && helper.m_DragEnterDelegate.Equals(handler))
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

        public void add_LinesChanged(_ISourceViewEvents_LinesChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_LinesChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LinesChanged(_ISourceViewEvents_LinesChangedEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_LinesChangedDelegate != null) && helper.m_LinesChangedDelegate.Equals(handler))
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

        public void add_RequestScroll(_ISourceViewEvents_RequestScrollEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RequestScrollDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_RequestScroll(_ISourceViewEvents_RequestScrollEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_RequestScrollDelegate != null) && helper.m_RequestScrollDelegate.Equals(handler))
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

        public void add_DoTextNotFound(_ISourceViewEvents_DoTextNotFoundEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DoTextNotFoundDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DoTextNotFound(_ISourceViewEvents_DoTextNotFoundEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DoTextNotFoundDelegate != null) && helper.m_DoTextNotFoundDelegate.Equals(handler))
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

        public void add_CaretMove(_ISourceViewEvents_CaretMoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_CaretMoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_CaretMove(_ISourceViewEvents_CaretMoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_CaretMoveDelegate != null) && helper.m_CaretMoveDelegate.Equals(handler))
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

        public void add_KillFocus(_ISourceViewEvents_KillFocusEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KillFocusDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_KillFocus(_ISourceViewEvents_KillFocusEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_KillFocusDelegate != null) && helper.m_KillFocusDelegate.Equals(handler))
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

        public void add_DoCreateCaret(_ISourceViewEvents_DoCreateCaretEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DoCreateCaretDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_DoCreateCaret(_ISourceViewEvents_DoCreateCaretEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_DoCreateCaretDelegate != null) && helper.m_DoCreateCaretDelegate.Equals(handler))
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

        public void add_MouseUp(_ISourceViewEvents_MouseUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_MouseUp(_ISourceViewEvents_MouseUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_MouseUpDelegate != null) && helper.m_MouseUpDelegate.Equals(handler))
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

        public void add_MouseMove(_ISourceViewEvents_MouseMoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseMoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_MouseMove(_ISourceViewEvents_MouseMoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_MouseMoveDelegate != null) && helper.m_MouseMoveDelegate.Equals(handler))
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

        public void add_MouseDown(_ISourceViewEvents_MouseDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_MouseDown(_ISourceViewEvents_MouseDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_MouseDownDelegate != null) && helper.m_MouseDownDelegate.Equals(handler))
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

        public void add_KeyUp(_ISourceViewEvents_KeyUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_KeyUp(_ISourceViewEvents_KeyUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_KeyUpDelegate != null) && helper.m_KeyUpDelegate.Equals(handler))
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

        public void add_KeyPress(_ISourceViewEvents_KeyPressEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyPressDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_KeyPress(_ISourceViewEvents_KeyPressEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_KeyPressDelegate != null) && helper.m_KeyPressDelegate.Equals(handler))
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

        public void add_KeyDown(_ISourceViewEvents_KeyDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_KeyDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_KeyDown(_ISourceViewEvents_KeyDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_KeyDownDelegate != null) && helper.m_KeyDownDelegate.Equals(handler))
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

        public void add_DblClick(_ISourceViewEvents_DblClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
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

        public void remove_DblClick(_ISourceViewEvents_DblClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_Click(_ISourceViewEvents_ClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _ISourceViewEvents_SinkHelper();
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

        public void remove_Click(_ISourceViewEvents_ClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _ISourceViewEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_ISourceViewEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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
            Guid iIDEventsGuid = new Guid(new byte[]
            {
                0x21, 0x19, 0x21, 0xAE, 0xDF, 0x30, 0xD1, 0x11,
                0x8F, 0x93, 0xEC, 0x6D, 0x05, 0xC1, 0x00, 0x00
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public _ISourceViewEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
    }

    internal sealed partial class _ISourceViewEvents_EventProvider
    {
        event _ISourceViewEvents_SelectionChangedEventHandler _ISourceViewEvents_Event.SelectionChanged
        {
            add { this.add_SelectionChanged(value); }
            remove { this.remove_SelectionChanged(value); }
        }

        event _ISourceViewEvents_TextDeletedEventHandler _ISourceViewEvents_Event.TextDeleted
        {
            add { this.add_TextDeleted(value); }
            remove { this.remove_TextDeleted(value); }
        }

        event _ISourceViewEvents_TextInsertedEventHandler _ISourceViewEvents_Event.TextInserted
        {
            add { this.add_TextInserted(value); }
            remove { this.remove_TextInserted(value); }
        }

        event _ISourceViewEvents_DragEnterVBEventHandler _ISourceViewEvents_Event.DragEnterVB
        {
            add { this.add_DragEnterVB(value); }
            remove { this.remove_DragEnterVB(value); }
        }

        event _ISourceViewEvents_DocPathChangeEventHandler _ISourceViewEvents_Event.DocPathChange
        {
            add { this.add_DocPathChange(value); }
            remove { this.remove_DocPathChange(value); }
        }

        event _ISourceViewEvents_DocModifiedChangeEventHandler _ISourceViewEvents_Event.DocModifiedChange
        {
            add { this.add_DocModifiedChange(value); }
            remove { this.remove_DocModifiedChange(value); }
        }

        event _ISourceViewEvents_NumFramesChangedEventHandler _ISourceViewEvents_Event.NumFramesChanged
        {
            add { this.add_NumFramesChanged(value); }
            remove { this.remove_NumFramesChanged(value); }
        }

        event _ISourceViewEvents_ExecuteCommandEventHandler _ISourceViewEvents_Event.ExecuteCommand
        {
            add { this.add_ExecuteCommand(value); }
            remove { this.remove_ExecuteCommand(value); }
        }

        event _ISourceViewEvents_DragLeaveEventHandler _ISourceViewEvents_Event.DragLeave
        {
            add { this.add_DragLeave(value); }
            remove { this.remove_DragLeave(value); }
        }

        event _ISourceViewEvents_DragEnterEventHandler _ISourceViewEvents_Event.DragEnter
        {
            add { this.add_DragEnter(value); }
            remove { this.remove_DragEnter(value); }
        }

        event _ISourceViewEvents_LinesChangedEventHandler _ISourceViewEvents_Event.LinesChanged
        {
            add { this.add_LinesChanged(value); }
            remove { this.remove_LinesChanged(value); }
        }

        event _ISourceViewEvents_RequestScrollEventHandler _ISourceViewEvents_Event.RequestScroll
        {
            add { this.add_RequestScroll(value); }
            remove { this.remove_RequestScroll(value); }
        }

        event _ISourceViewEvents_DoTextNotFoundEventHandler _ISourceViewEvents_Event.DoTextNotFound
        {
            add { this.add_DoTextNotFound(value); }
            remove { this.remove_DoTextNotFound(value); }
        }

        event _ISourceViewEvents_CaretMoveEventHandler _ISourceViewEvents_Event.CaretMove
        {
            add { this.add_CaretMove(value); }
            remove { this.remove_CaretMove(value); }
        }

        event _ISourceViewEvents_KillFocusEventHandler _ISourceViewEvents_Event.KillFocus
        {
            add { this.add_KillFocus(value); }
            remove { this.remove_KillFocus(value); }
        }

        event _ISourceViewEvents_DoCreateCaretEventHandler _ISourceViewEvents_Event.DoCreateCaret
        {
            add { this.add_DoCreateCaret(value); }
            remove { this.remove_DoCreateCaret(value); }
        }

        event _ISourceViewEvents_MouseUpEventHandler _ISourceViewEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event _ISourceViewEvents_MouseMoveEventHandler _ISourceViewEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event _ISourceViewEvents_MouseDownEventHandler _ISourceViewEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event _ISourceViewEvents_KeyUpEventHandler _ISourceViewEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event _ISourceViewEvents_KeyPressEventHandler _ISourceViewEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event _ISourceViewEvents_KeyDownEventHandler _ISourceViewEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event _ISourceViewEvents_DblClickEventHandler _ISourceViewEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event _ISourceViewEvents_ClickEventHandler _ISourceViewEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ISourceViewEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
