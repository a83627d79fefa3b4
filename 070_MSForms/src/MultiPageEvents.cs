namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The code gives no Guid or DispIds for this source interface; its methods are the ones
    // MultiPageEvents_SinkHelper implements.
    public interface MultiPageEvents
    {
        void Exit(ReturnBoolean a);

        void Enter();

        void Zoom(int a, ref short b);

        void Scroll(int a, fmScrollAction b, fmScrollAction c, float d, float e, ReturnSingle f, ReturnSingle g);

        void RemoveControl(int a, Control b);

        void MouseUp(int a, short b, short c, float d, float e);

        void MouseMove(int a, short b, short c, float d, float e);

        void MouseDown(int a, short b, short c, float d, float e);

        void Layout(int a);

        void KeyUp(ReturnInteger a, short b);

        void KeyPress(ReturnInteger a);

        void KeyDown(ReturnInteger a, short b);

        void Error(int a, short b, ReturnString c, int d, string e, string f, int g, ReturnBoolean h);

        void DblClick(int a, ReturnBoolean b);

        void Click(int a);

        void Change();

        void BeforeDropOrPaste(int a, ReturnBoolean b, Control c, fmAction d, DataObject e, float f, float g, ReturnEffect h, short i);

        void BeforeDragOver(int a, ReturnBoolean b, Control c, DataObject d, float e, float f, fmDragState g, ReturnEffect h, short i);

        void AddControl(int a, Control b);
    }

    public delegate void MultiPageEvents_ExitEventHandler(ReturnBoolean a);

    public delegate void MultiPageEvents_EnterEventHandler();

    public delegate void MultiPageEvents_ZoomEventHandler(int a, ref short b);

    public delegate void MultiPageEvents_ScrollEventHandler(int a, fmScrollAction b, fmScrollAction c, float d, float e, ReturnSingle f, ReturnSingle g);

    public delegate void MultiPageEvents_RemoveControlEventHandler(int a, Control b);

    public delegate void MultiPageEvents_MouseUpEventHandler(int a, short b, short c, float d, float e);

    public delegate void MultiPageEvents_MouseMoveEventHandler(int a, short b, short c, float d, float e);

    public delegate void MultiPageEvents_MouseDownEventHandler(int a, short b, short c, float d, float e);

    public delegate void MultiPageEvents_LayoutEventHandler(int a);

    public delegate void MultiPageEvents_KeyUpEventHandler(ReturnInteger a, short b);

    public delegate void MultiPageEvents_KeyPressEventHandler(ReturnInteger a);

    public delegate void MultiPageEvents_KeyDownEventHandler(ReturnInteger a, short b);

    public delegate void MultiPageEvents_ErrorEventHandler(int a, short b, ReturnString c, int d, string e, string f, int g, ReturnBoolean h);

    public delegate void MultiPageEvents_DblClickEventHandler(int a, ReturnBoolean b);

    public delegate void MultiPageEvents_ClickEventHandler(int a);

    public delegate void MultiPageEvents_ChangeEventHandler();

    public delegate void MultiPageEvents_BeforeDropOrPasteEventHandler(int a, ReturnBoolean b, Control c, fmAction d, DataObject e, float f, float g, ReturnEffect h, short i);

    public delegate void MultiPageEvents_BeforeDragOverEventHandler(int a, ReturnBoolean b, Control c, DataObject d, float e, float f, fmDragState g, ReturnEffect h, short i);

    public delegate void MultiPageEvents_AddControlEventHandler(int a, Control b);

    [ComEventInterface(typeof(MultiPageEvents), typeof(MultiPageEvents_EventProvider))]
    [ComVisible(false)]
    public interface MultiPageEvents_Event
    {
        event MultiPageEvents_ExitEventHandler Exit;

        event MultiPageEvents_EnterEventHandler Enter;

        event MultiPageEvents_ZoomEventHandler Zoom;

        event MultiPageEvents_ScrollEventHandler Scroll;

        event MultiPageEvents_RemoveControlEventHandler RemoveControl;

        event MultiPageEvents_MouseUpEventHandler MouseUp;

        event MultiPageEvents_MouseMoveEventHandler MouseMove;

        event MultiPageEvents_MouseDownEventHandler MouseDown;

        event MultiPageEvents_LayoutEventHandler Layout;

        event MultiPageEvents_KeyUpEventHandler KeyUp;

        event MultiPageEvents_KeyPressEventHandler KeyPress;

        event MultiPageEvents_KeyDownEventHandler KeyDown;

        event MultiPageEvents_ErrorEventHandler Error;

        event MultiPageEvents_DblClickEventHandler DblClick;

        event MultiPageEvents_ClickEventHandler Click;

        event MultiPageEvents_ChangeEventHandler Change;

        event MultiPageEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event MultiPageEvents_BeforeDragOverEventHandler BeforeDragOver;

        event MultiPageEvents_AddControlEventHandler AddControl;
    }

    // Advises a MultiPageEvents_SinkHelper on the container's connection point for each handler added,
    // and unadvises it when the handler is removed; the connection point is released with
    // the last handler.
    internal sealed class MultiPageEvents_EventProvider : MultiPageEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public MultiPageEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(MultiPageEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        private void Advise(MultiPageEvents_SinkHelper helper)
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
        private void Unadvise(Predicate<MultiPageEvents_SinkHelper> carries)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    MultiPageEvents_SinkHelper helper = (MultiPageEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_Exit(MultiPageEvents_ExitEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_ExitDelegate = handler });
        }

        public void remove_Exit(MultiPageEvents_ExitEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ExitDelegate != null && helper.m_ExitDelegate.Equals(handler));
        }

        public void add_Enter(MultiPageEvents_EnterEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_EnterDelegate = handler });
        }

        public void remove_Enter(MultiPageEvents_EnterEventHandler handler)
        {
            this.Unadvise(helper => helper.m_EnterDelegate != null && helper.m_EnterDelegate.Equals(handler));
        }

        public void add_Zoom(MultiPageEvents_ZoomEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_ZoomDelegate = handler });
        }

        public void remove_Zoom(MultiPageEvents_ZoomEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ZoomDelegate != null && helper.m_ZoomDelegate.Equals(handler));
        }

        public void add_Scroll(MultiPageEvents_ScrollEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_ScrollDelegate = handler });
        }

        public void remove_Scroll(MultiPageEvents_ScrollEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ScrollDelegate != null && helper.m_ScrollDelegate.Equals(handler));
        }

        public void add_RemoveControl(MultiPageEvents_RemoveControlEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_RemoveControlDelegate = handler });
        }

        public void remove_RemoveControl(MultiPageEvents_RemoveControlEventHandler handler)
        {
            this.Unadvise(helper => helper.m_RemoveControlDelegate != null && helper.m_RemoveControlDelegate.Equals(handler));
        }

        public void add_MouseUp(MultiPageEvents_MouseUpEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_MouseUpDelegate = handler });
        }

        public void remove_MouseUp(MultiPageEvents_MouseUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler));
        }

        public void add_MouseMove(MultiPageEvents_MouseMoveEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_MouseMoveDelegate = handler });
        }

        public void remove_MouseMove(MultiPageEvents_MouseMoveEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler));
        }

        public void add_MouseDown(MultiPageEvents_MouseDownEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_MouseDownDelegate = handler });
        }

        public void remove_MouseDown(MultiPageEvents_MouseDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler));
        }

        public void add_Layout(MultiPageEvents_LayoutEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_LayoutDelegate = handler });
        }

        public void remove_Layout(MultiPageEvents_LayoutEventHandler handler)
        {
            this.Unadvise(helper => helper.m_LayoutDelegate != null && helper.m_LayoutDelegate.Equals(handler));
        }

        public void add_KeyUp(MultiPageEvents_KeyUpEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_KeyUpDelegate = handler });
        }

        public void remove_KeyUp(MultiPageEvents_KeyUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler));
        }

        public void add_KeyPress(MultiPageEvents_KeyPressEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_KeyPressDelegate = handler });
        }

        public void remove_KeyPress(MultiPageEvents_KeyPressEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler));
        }

        public void add_KeyDown(MultiPageEvents_KeyDownEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_KeyDownDelegate = handler });
        }

        public void remove_KeyDown(MultiPageEvents_KeyDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler));
        }

        public void add_Error(MultiPageEvents_ErrorEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_ErrorDelegate = handler });
        }

        public void remove_Error(MultiPageEvents_ErrorEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler));
        }

        public void add_DblClick(MultiPageEvents_DblClickEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_DblClickDelegate = handler });
        }

        public void remove_DblClick(MultiPageEvents_DblClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler));
        }

        public void add_Click(MultiPageEvents_ClickEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_ClickDelegate = handler });
        }

        public void remove_Click(MultiPageEvents_ClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler));
        }

        public void add_Change(MultiPageEvents_ChangeEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_ChangeDelegate = handler });
        }

        public void remove_Change(MultiPageEvents_ChangeEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ChangeDelegate != null && helper.m_ChangeDelegate.Equals(handler));
        }

        public void add_BeforeDropOrPaste(MultiPageEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_BeforeDropOrPasteDelegate = handler });
        }

        public void remove_BeforeDropOrPaste(MultiPageEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDropOrPasteDelegate != null && helper.m_BeforeDropOrPasteDelegate.Equals(handler));
        }

        public void add_BeforeDragOver(MultiPageEvents_BeforeDragOverEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_BeforeDragOverDelegate = handler });
        }

        public void remove_BeforeDragOver(MultiPageEvents_BeforeDragOverEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDragOverDelegate != null && helper.m_BeforeDragOverDelegate.Equals(handler));
        }

        public void add_AddControl(MultiPageEvents_AddControlEventHandler handler)
        {
            this.Advise(new MultiPageEvents_SinkHelper { m_AddControlDelegate = handler });
        }

        public void remove_AddControl(MultiPageEvents_AddControlEventHandler handler)
        {
            this.Unadvise(helper => helper.m_AddControlDelegate != null && helper.m_AddControlDelegate.Equals(handler));
        }

        event MultiPageEvents_ExitEventHandler MultiPageEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event MultiPageEvents_EnterEventHandler MultiPageEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event MultiPageEvents_ZoomEventHandler MultiPageEvents_Event.Zoom
        {
            add { this.add_Zoom(value); }
            remove { this.remove_Zoom(value); }
        }

        event MultiPageEvents_ScrollEventHandler MultiPageEvents_Event.Scroll
        {
            add { this.add_Scroll(value); }
            remove { this.remove_Scroll(value); }
        }

        event MultiPageEvents_RemoveControlEventHandler MultiPageEvents_Event.RemoveControl
        {
            add { this.add_RemoveControl(value); }
            remove { this.remove_RemoveControl(value); }
        }

        event MultiPageEvents_MouseUpEventHandler MultiPageEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event MultiPageEvents_MouseMoveEventHandler MultiPageEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event MultiPageEvents_MouseDownEventHandler MultiPageEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event MultiPageEvents_LayoutEventHandler MultiPageEvents_Event.Layout
        {
            add { this.add_Layout(value); }
            remove { this.remove_Layout(value); }
        }

        event MultiPageEvents_KeyUpEventHandler MultiPageEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event MultiPageEvents_KeyPressEventHandler MultiPageEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event MultiPageEvents_KeyDownEventHandler MultiPageEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event MultiPageEvents_ErrorEventHandler MultiPageEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event MultiPageEvents_DblClickEventHandler MultiPageEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event MultiPageEvents_ClickEventHandler MultiPageEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event MultiPageEvents_ChangeEventHandler MultiPageEvents_Event.Change
        {
            add { this.add_Change(value); }
            remove { this.remove_Change(value); }
        }

        event MultiPageEvents_BeforeDropOrPasteEventHandler MultiPageEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event MultiPageEvents_BeforeDragOverEventHandler MultiPageEvents_Event.BeforeDragOver
        {
            add { this.add_BeforeDragOver(value); }
            remove { this.remove_BeforeDragOver(value); }
        }

        event MultiPageEvents_AddControlEventHandler MultiPageEvents_Event.AddControl
        {
            add { this.add_AddControl(value); }
            remove { this.remove_AddControl(value); }
        }

        public void Dispose()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (MultiPageEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
}
