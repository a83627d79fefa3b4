namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(LabelControlEvents), typeof(LabelControlEvents_EventProvider))]
    [ComVisible(false)]
    public interface LabelControlEvents_Event
    {
        event LabelControlEvents_BeforeDragOverEventHandler BeforeDragOver;

        event LabelControlEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event LabelControlEvents_ClickEventHandler Click;

        event LabelControlEvents_DblClickEventHandler DblClick;

        event LabelControlEvents_ErrorEventHandler Error;

        event LabelControlEvents_MouseDownEventHandler MouseDown;

        event LabelControlEvents_MouseMoveEventHandler MouseMove;

        event LabelControlEvents_MouseUpEventHandler MouseUp;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class LabelControlEvents_SinkHelper : LabelControlEvents
    {
        public LabelControlEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;
        public LabelControlEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;
        public LabelControlEvents_ClickEventHandler m_ClickDelegate;
        public LabelControlEvents_DblClickEventHandler m_DblClickDelegate;
        public LabelControlEvents_ErrorEventHandler m_ErrorDelegate;
        public LabelControlEvents_MouseDownEventHandler m_MouseDownDelegate;
        public LabelControlEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public LabelControlEvents_MouseUpEventHandler m_MouseUpDelegate;
        public int m_dwCookie;

        internal LabelControlEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }

        public void BeforeDragOver([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] fmDragState DragState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift)
        {
            if (this.m_BeforeDragOverDelegate != null)
            {
                this.m_BeforeDragOverDelegate(Cancel, Data, X, Y, DragState, Effect, Shift);
            }
        }

        public void BeforeDropOrPaste([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] fmAction Action, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift)
        {
            if (this.m_BeforeDropOrPasteDelegate != null)
            {
                this.m_BeforeDropOrPasteDelegate(Cancel, Action, Data, X, Y, Effect, Shift);
            }
        }

        public void Click()
        {
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }

        public void DblClick([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel)
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate(Cancel);
            }
        }

        public void Error([System.Runtime.InteropServices.In()] System.Int16 Number, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnString Description, [System.Runtime.InteropServices.In()] int SCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Source, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string HelpFile, [System.Runtime.InteropServices.In()] int HelpContext, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean CancelDisplay)
        {
            if (this.m_ErrorDelegate != null)
            {
                this.m_ErrorDelegate(Number, Description, SCode, Source, HelpFile, HelpContext, CancelDisplay);
            }
        }

        public void MouseDown([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y)
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(Button, Shift, X, Y);
            }
        }

        public void MouseMove([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate(Button, Shift, X, Y);
            }
        }

        public void MouseUp([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y)
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(Button, Shift, X, Y);
            }
        }
    }

    // Advises a LabelControlEvents_SinkHelper on the container's connection point for each handler added,
    // and unadvises it when the handler is removed; the connection point is released with
    // the last handler.
    internal sealed class LabelControlEvents_EventProvider : LabelControlEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public LabelControlEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(LabelControlEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        private void Advise(LabelControlEvents_SinkHelper helper)
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        // Unadvises the first sink that carries the handler; a handler never added changes nothing.
        private void Unadvise(Predicate<LabelControlEvents_SinkHelper> carries)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    LabelControlEvents_SinkHelper helper = (LabelControlEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if (carries(helper))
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

        public void add_BeforeDragOver(LabelControlEvents_BeforeDragOverEventHandler handler)
        {
            this.Advise(new LabelControlEvents_SinkHelper { m_BeforeDragOverDelegate = handler });
        }

        public void remove_BeforeDragOver(LabelControlEvents_BeforeDragOverEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDragOverDelegate != null && helper.m_BeforeDragOverDelegate.Equals(handler));
        }

        public void add_BeforeDropOrPaste(LabelControlEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Advise(new LabelControlEvents_SinkHelper { m_BeforeDropOrPasteDelegate = handler });
        }

        public void remove_BeforeDropOrPaste(LabelControlEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDropOrPasteDelegate != null && helper.m_BeforeDropOrPasteDelegate.Equals(handler));
        }

        public void add_Click(LabelControlEvents_ClickEventHandler handler)
        {
            this.Advise(new LabelControlEvents_SinkHelper { m_ClickDelegate = handler });
        }

        public void remove_Click(LabelControlEvents_ClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler));
        }

        public void add_DblClick(LabelControlEvents_DblClickEventHandler handler)
        {
            this.Advise(new LabelControlEvents_SinkHelper { m_DblClickDelegate = handler });
        }

        public void remove_DblClick(LabelControlEvents_DblClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler));
        }

        public void add_Error(LabelControlEvents_ErrorEventHandler handler)
        {
            this.Advise(new LabelControlEvents_SinkHelper { m_ErrorDelegate = handler });
        }

        public void remove_Error(LabelControlEvents_ErrorEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler));
        }

        public void add_MouseDown(LabelControlEvents_MouseDownEventHandler handler)
        {
            this.Advise(new LabelControlEvents_SinkHelper { m_MouseDownDelegate = handler });
        }

        public void remove_MouseDown(LabelControlEvents_MouseDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler));
        }

        public void add_MouseMove(LabelControlEvents_MouseMoveEventHandler handler)
        {
            this.Advise(new LabelControlEvents_SinkHelper { m_MouseMoveDelegate = handler });
        }

        public void remove_MouseMove(LabelControlEvents_MouseMoveEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler));
        }

        public void add_MouseUp(LabelControlEvents_MouseUpEventHandler handler)
        {
            this.Advise(new LabelControlEvents_SinkHelper { m_MouseUpDelegate = handler });
        }

        public void remove_MouseUp(LabelControlEvents_MouseUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler));
        }

        event LabelControlEvents_BeforeDragOverEventHandler LabelControlEvents_Event.BeforeDragOver
        {
            add { this.add_BeforeDragOver(value); }
            remove { this.remove_BeforeDragOver(value); }
        }

        event LabelControlEvents_BeforeDropOrPasteEventHandler LabelControlEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event LabelControlEvents_ClickEventHandler LabelControlEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event LabelControlEvents_DblClickEventHandler LabelControlEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event LabelControlEvents_ErrorEventHandler LabelControlEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event LabelControlEvents_MouseDownEventHandler LabelControlEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event LabelControlEvents_MouseMoveEventHandler LabelControlEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event LabelControlEvents_MouseUpEventHandler LabelControlEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        public void Dispose()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (LabelControlEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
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

    public partial class LabelClass
    {
        public virtual extern event LabelControlEvents_BeforeDragOverEventHandler BeforeDragOver;
        public virtual extern event LabelControlEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;
        public virtual extern event LabelControlEvents_ClickEventHandler Click;
        public virtual extern event LabelControlEvents_DblClickEventHandler DblClick;
        public virtual extern event LabelControlEvents_ErrorEventHandler Error;
        public virtual extern event LabelControlEvents_MouseDownEventHandler MouseDown;
        public virtual extern event LabelControlEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event LabelControlEvents_MouseUpEventHandler MouseUp;
    }
}
