namespace Access
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(_CommandButtonEvents), typeof(_CommandButtonEvents_EventProvider))]
    [ComVisible(false)]
    public interface _CommandButtonEvents_Event
    {
        event _CommandButtonEvents_ClickEventHandler Click;

        event _CommandButtonEvents_EnterEventHandler Enter;

        event _CommandButtonEvents_ExitEventHandler Exit;

        event _CommandButtonEvents_GotFocusEventHandler GotFocus;

        event _CommandButtonEvents_LostFocusEventHandler LostFocus;

        event _CommandButtonEvents_DblClickEventHandler DblClick;

        event _CommandButtonEvents_MouseDownEventHandler MouseDown;

        event _CommandButtonEvents_MouseMoveEventHandler MouseMove;

        event _CommandButtonEvents_MouseUpEventHandler MouseUp;

        event _CommandButtonEvents_KeyDownEventHandler KeyDown;

        event _CommandButtonEvents_KeyPressEventHandler KeyPress;

        event _CommandButtonEvents_KeyUpEventHandler KeyUp;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _CommandButtonEvents_SinkHelper : _CommandButtonEvents
    {
        public int m_dwCookie;
        public _CommandButtonEvents_ClickEventHandler m_ClickDelegate;
        public _CommandButtonEvents_EnterEventHandler m_EnterDelegate;
        public _CommandButtonEvents_ExitEventHandler m_ExitDelegate;
        public _CommandButtonEvents_GotFocusEventHandler m_GotFocusDelegate;
        public _CommandButtonEvents_LostFocusEventHandler m_LostFocusDelegate;
        public _CommandButtonEvents_DblClickEventHandler m_DblClickDelegate;
        public _CommandButtonEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _CommandButtonEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _CommandButtonEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _CommandButtonEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _CommandButtonEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _CommandButtonEvents_KeyUpEventHandler m_KeyUpDelegate;

        internal _CommandButtonEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ClickDelegate = null;
            this.m_EnterDelegate = null;
            this.m_ExitDelegate = null;
            this.m_GotFocusDelegate = null;
            this.m_LostFocusDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyUpDelegate = null;
        }

        public void Click()
        {
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }

        public void Enter()
        {
            if (this.m_EnterDelegate != null)
            {
                this.m_EnterDelegate();
            }
        }

        public void Exit(out short Cancel)
        {
            if (this.m_ExitDelegate != null)
            {
                this.m_ExitDelegate(out Cancel);
            }
            else
            {
                // With no handler, the out argument still has to be assigned.
                Cancel = default;
            }
        }

        public void GotFocus()
        {
            if (this.m_GotFocusDelegate != null)
            {
                this.m_GotFocusDelegate();
            }
        }

        public void LostFocus()
        {
            if (this.m_LostFocusDelegate != null)
            {
                this.m_LostFocusDelegate();
            }
        }

        public void DblClick(out short Cancel)
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate(out Cancel);
            }
            else
            {
                // With no handler, the out argument still has to be assigned.
                Cancel = default;
            }
        }

        public void MouseDown(ref short Button, ref short Shift, ref float X, ref float Y)
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(ref Button, ref Shift, ref X, ref Y);
            }
        }

        public void MouseMove(ref short Button, ref short Shift, ref float X, ref float Y)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate(ref Button, ref Shift, ref X, ref Y);
            }
        }

        public void MouseUp(ref short Button, ref short Shift, ref float X, ref float Y)
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(ref Button, ref Shift, ref X, ref Y);
            }
        }

        public void KeyDown(ref short KeyCode, ref short Shift)
        {
            if (this.m_KeyDownDelegate != null)
            {
                this.m_KeyDownDelegate(ref KeyCode, ref Shift);
            }
        }

        public void KeyPress(ref short KeyAscii)
        {
            if (this.m_KeyPressDelegate != null)
            {
                this.m_KeyPressDelegate(ref KeyAscii);
            }
        }

        public void KeyUp(ref short KeyCode, ref short Shift)
        {
            if (this.m_KeyUpDelegate != null)
            {
                this.m_KeyUpDelegate(ref KeyCode, ref Shift);
            }
        }
    }

    internal sealed partial class _CommandButtonEvents_EventProvider : _CommandButtonEvents_Event, IDisposable
    {
        public void add_Click(_CommandButtonEvents_ClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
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

        public void remove_Click(_CommandButtonEvents_ClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_Enter(_CommandButtonEvents_EnterEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_EnterDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_Enter(_CommandButtonEvents_EnterEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_EnterDelegate != null) && helper.m_EnterDelegate.Equals(handler))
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

        public void add_Exit(_CommandButtonEvents_ExitEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ExitDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_Exit(_CommandButtonEvents_ExitEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_ExitDelegate != null) && helper.m_ExitDelegate.Equals(handler))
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

        public void add_GotFocus(_CommandButtonEvents_GotFocusEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_GotFocusDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_GotFocus(_CommandButtonEvents_GotFocusEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_GotFocusDelegate != null) && helper.m_GotFocusDelegate.Equals(handler))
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

        public void add_LostFocus(_CommandButtonEvents_LostFocusEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_LostFocusDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LostFocus(_CommandButtonEvents_LostFocusEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                        if ((helper.m_LostFocusDelegate != null) && helper.m_LostFocusDelegate.Equals(handler))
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

        public void add_DblClick(_CommandButtonEvents_DblClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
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

        public void remove_DblClick(_CommandButtonEvents_DblClickEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_MouseDown(_CommandButtonEvents_MouseDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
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

        public void remove_MouseDown(_CommandButtonEvents_MouseDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_MouseMove(_CommandButtonEvents_MouseMoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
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

        public void remove_MouseMove(_CommandButtonEvents_MouseMoveEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_MouseUp(_CommandButtonEvents_MouseUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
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

        public void remove_MouseUp(_CommandButtonEvents_MouseUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_KeyDown(_CommandButtonEvents_KeyDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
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

        public void remove_KeyDown(_CommandButtonEvents_KeyDownEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_KeyPress(_CommandButtonEvents_KeyPressEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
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

        public void remove_KeyPress(_CommandButtonEvents_KeyPressEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_KeyUp(_CommandButtonEvents_KeyUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                helper = new _CommandButtonEvents_SinkHelper();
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

        public void remove_KeyUp(_CommandButtonEvents_KeyUpEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                _CommandButtonEvents_SinkHelper helper;
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                int index = 0;
                if (0 < count)
                {
                    do
                    {
                        helper = (_CommandButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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
                0x45, 0x43, 0x9E, 0xBC, 0x37, 0xF0, 0xCD, 0x11,
                0x87, 0x01, 0x00, 0xAA, 0x00, 0x3F, 0x0F, 0x07
            });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public _CommandButtonEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
    }

    internal sealed partial class _CommandButtonEvents_EventProvider
    {
        event _CommandButtonEvents_ClickEventHandler _CommandButtonEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event _CommandButtonEvents_EnterEventHandler _CommandButtonEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event _CommandButtonEvents_ExitEventHandler _CommandButtonEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event _CommandButtonEvents_GotFocusEventHandler _CommandButtonEvents_Event.GotFocus
        {
            add { this.add_GotFocus(value); }
            remove { this.remove_GotFocus(value); }
        }

        event _CommandButtonEvents_LostFocusEventHandler _CommandButtonEvents_Event.LostFocus
        {
            add { this.add_LostFocus(value); }
            remove { this.remove_LostFocus(value); }
        }

        event _CommandButtonEvents_DblClickEventHandler _CommandButtonEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event _CommandButtonEvents_MouseDownEventHandler _CommandButtonEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event _CommandButtonEvents_MouseMoveEventHandler _CommandButtonEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event _CommandButtonEvents_MouseUpEventHandler _CommandButtonEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event _CommandButtonEvents_KeyDownEventHandler _CommandButtonEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event _CommandButtonEvents_KeyPressEventHandler _CommandButtonEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event _CommandButtonEvents_KeyUpEventHandler _CommandButtonEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_CommandButtonEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class CommandButtonClass
    {
        public virtual extern event _CommandButtonEvents_ClickEventHandler Click;
        public virtual extern event _CommandButtonEvents_EnterEventHandler Enter;
        public virtual extern event _CommandButtonEvents_ExitEventHandler Exit;
        public virtual extern event _CommandButtonEvents_GotFocusEventHandler GotFocus;
        public virtual extern event _CommandButtonEvents_LostFocusEventHandler LostFocus;
        public virtual extern event _CommandButtonEvents_DblClickEventHandler DblClick;
        public virtual extern event _CommandButtonEvents_MouseDownEventHandler MouseDown;
        public virtual extern event _CommandButtonEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event _CommandButtonEvents_MouseUpEventHandler MouseUp;
        public virtual extern event _CommandButtonEvents_KeyDownEventHandler KeyDown;
        public virtual extern event _CommandButtonEvents_KeyPressEventHandler KeyPress;
        public virtual extern event _CommandButtonEvents_KeyUpEventHandler KeyUp;
    }
}
