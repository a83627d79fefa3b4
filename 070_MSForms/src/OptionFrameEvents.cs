namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The code gives no Guid or DispIds for this source interface; its methods are the ones
    // OptionFrameEvents_SinkHelper implements.
    public interface OptionFrameEvents
    {
        void Exit(ReturnBoolean cancel);

        void Enter();

        void Zoom(ref short percent);

        void Scroll(fmScrollAction actionX, fmScrollAction actionY, float requestDx, float requestDy, ReturnSingle actualDx, ReturnSingle actualDy);

        void RemoveControl(Control control);

        void MouseUp(short button, short shift, float x, float y);

        void MouseMove(short button, short shift, float x, float y);

        void MouseDown(short button, short shift, float x, float y);

        void Layout();

        void KeyUp(ReturnInteger keyCode, short shift);

        void KeyPress(ReturnInteger keyAscii);

        void KeyDown(ReturnInteger keyCode, short shift);

        void Error(short number, ReturnString description, int scode, string source, string helpFile, int helpContext, ReturnBoolean cancelDisplay);

        void DblClick(ReturnBoolean cancel);

        void Click();

        void BeforeDropOrPaste(ReturnBoolean cancel, Control control, fmAction action, DataObject data, float x, float y, ReturnEffect effect, short shift);

        void BeforeDragOver(ReturnBoolean cancel, Control control, DataObject data, float x, float y, fmDragState dragState, ReturnEffect effect, short shift);

        void AddControl(Control control);
    }

    public delegate void OptionFrameEvents_ExitEventHandler(ReturnBoolean cancel);

    public delegate void OptionFrameEvents_EnterEventHandler();

    public delegate void OptionFrameEvents_LayoutEventHandler();

    public delegate void OptionFrameEvents_KeyUpEventHandler(ReturnInteger keyCode, short shift);

    public delegate void OptionFrameEvents_KeyPressEventHandler(ReturnInteger keyAscii);

    public delegate void OptionFrameEvents_KeyDownEventHandler(ReturnInteger keyCode, short shift);

    public delegate void OptionFrameEvents_ErrorEventHandler(short number, ReturnString description, int scode, string source, string helpFile, int helpContext, ReturnBoolean cancelDisplay);

    public delegate void OptionFrameEvents_DblClickEventHandler(ReturnBoolean cancel);

    public delegate void OptionFrameEvents_ClickEventHandler();

    public delegate void OptionFrameEvents_BeforeDropOrPasteEventHandler(ReturnBoolean cancel, Control control, fmAction action, DataObject data, float x, float y, ReturnEffect effect, short shift);

    public delegate void OptionFrameEvents_BeforeDragOverEventHandler(ReturnBoolean cancel, Control control, DataObject data, float x, float y, fmDragState dragState, ReturnEffect effect, short shift);

    public delegate void OptionFrameEvents_AddControlEventHandler(Control control);

    [ComEventInterface(typeof(OptionFrameEvents), typeof(OptionFrameEvents_EventProvider))]
    [ComVisible(false)]
    public interface OptionFrameEvents_Event
    {
        event OptionFrameEvents_ExitEventHandler Exit;

        event OptionFrameEvents_EnterEventHandler Enter;

        event OptionFrameEvents_ZoomEventHandler Zoom;

        // The class's Scroll method holds the name Scroll, so the event the class declares for
        // this interface takes this name.
        event OptionFrameEvents_ScrollEventHandler OptionFrameEvents_Event_Scroll;

        event OptionFrameEvents_RemoveControlEventHandler RemoveControl;

        event OptionFrameEvents_MouseUpEventHandler MouseUp;

        event OptionFrameEvents_MouseMoveEventHandler MouseMove;

        event OptionFrameEvents_MouseDownEventHandler MouseDown;

        event OptionFrameEvents_LayoutEventHandler Layout;

        event OptionFrameEvents_KeyUpEventHandler KeyUp;

        event OptionFrameEvents_KeyPressEventHandler KeyPress;

        event OptionFrameEvents_KeyDownEventHandler KeyDown;

        event OptionFrameEvents_ErrorEventHandler Error;

        event OptionFrameEvents_DblClickEventHandler DblClick;

        event OptionFrameEvents_ClickEventHandler Click;

        event OptionFrameEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event OptionFrameEvents_BeforeDragOverEventHandler BeforeDragOver;

        event OptionFrameEvents_AddControlEventHandler AddControl;
    }

    // Advises a OptionFrameEvents_SinkHelper on the container's connection point for each handler added,
    // and unadvises it when the handler is removed; the connection point is released with
    // the last handler.
    internal sealed class OptionFrameEvents_EventProvider : OptionFrameEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public OptionFrameEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(OptionFrameEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        private void Advise(OptionFrameEvents_SinkHelper helper)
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
        private void Unadvise(Predicate<OptionFrameEvents_SinkHelper> carries)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    OptionFrameEvents_SinkHelper helper = (OptionFrameEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_Exit(OptionFrameEvents_ExitEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_ExitDelegate = handler });
        }

        public void remove_Exit(OptionFrameEvents_ExitEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ExitDelegate != null && helper.m_ExitDelegate.Equals(handler));
        }

        public void add_Enter(OptionFrameEvents_EnterEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_EnterDelegate = handler });
        }

        public void remove_Enter(OptionFrameEvents_EnterEventHandler handler)
        {
            this.Unadvise(helper => helper.m_EnterDelegate != null && helper.m_EnterDelegate.Equals(handler));
        }

        public void add_Zoom(OptionFrameEvents_ZoomEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_ZoomDelegate = handler });
        }

        public void remove_Zoom(OptionFrameEvents_ZoomEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ZoomDelegate != null && helper.m_ZoomDelegate.Equals(handler));
        }

        public void add_Scroll(OptionFrameEvents_ScrollEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_ScrollDelegate = handler });
        }

        public void remove_Scroll(OptionFrameEvents_ScrollEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ScrollDelegate != null && helper.m_ScrollDelegate.Equals(handler));
        }

        public void add_RemoveControl(OptionFrameEvents_RemoveControlEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_RemoveControlDelegate = handler });
        }

        public void remove_RemoveControl(OptionFrameEvents_RemoveControlEventHandler handler)
        {
            this.Unadvise(helper => helper.m_RemoveControlDelegate != null && helper.m_RemoveControlDelegate.Equals(handler));
        }

        public void add_MouseUp(OptionFrameEvents_MouseUpEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_MouseUpDelegate = handler });
        }

        public void remove_MouseUp(OptionFrameEvents_MouseUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler));
        }

        public void add_MouseMove(OptionFrameEvents_MouseMoveEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_MouseMoveDelegate = handler });
        }

        public void remove_MouseMove(OptionFrameEvents_MouseMoveEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler));
        }

        public void add_MouseDown(OptionFrameEvents_MouseDownEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_MouseDownDelegate = handler });
        }

        public void remove_MouseDown(OptionFrameEvents_MouseDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler));
        }

        public void add_Layout(OptionFrameEvents_LayoutEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_LayoutDelegate = handler });
        }

        public void remove_Layout(OptionFrameEvents_LayoutEventHandler handler)
        {
            this.Unadvise(helper => helper.m_LayoutDelegate != null && helper.m_LayoutDelegate.Equals(handler));
        }

        public void add_KeyUp(OptionFrameEvents_KeyUpEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_KeyUpDelegate = handler });
        }

        public void remove_KeyUp(OptionFrameEvents_KeyUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler));
        }

        public void add_KeyPress(OptionFrameEvents_KeyPressEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_KeyPressDelegate = handler });
        }

        public void remove_KeyPress(OptionFrameEvents_KeyPressEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler));
        }

        public void add_KeyDown(OptionFrameEvents_KeyDownEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_KeyDownDelegate = handler });
        }

        public void remove_KeyDown(OptionFrameEvents_KeyDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler));
        }

        public void add_Error(OptionFrameEvents_ErrorEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_ErrorDelegate = handler });
        }

        public void remove_Error(OptionFrameEvents_ErrorEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler));
        }

        public void add_DblClick(OptionFrameEvents_DblClickEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_DblClickDelegate = handler });
        }

        public void remove_DblClick(OptionFrameEvents_DblClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler));
        }

        public void add_Click(OptionFrameEvents_ClickEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_ClickDelegate = handler });
        }

        public void remove_Click(OptionFrameEvents_ClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler));
        }

        public void add_BeforeDropOrPaste(OptionFrameEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_BeforeDropOrPasteDelegate = handler });
        }

        public void remove_BeforeDropOrPaste(OptionFrameEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDropOrPasteDelegate != null && helper.m_BeforeDropOrPasteDelegate.Equals(handler));
        }

        public void add_BeforeDragOver(OptionFrameEvents_BeforeDragOverEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_BeforeDragOverDelegate = handler });
        }

        public void remove_BeforeDragOver(OptionFrameEvents_BeforeDragOverEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDragOverDelegate != null && helper.m_BeforeDragOverDelegate.Equals(handler));
        }

        public void add_AddControl(OptionFrameEvents_AddControlEventHandler handler)
        {
            this.Advise(new OptionFrameEvents_SinkHelper { m_AddControlDelegate = handler });
        }

        public void remove_AddControl(OptionFrameEvents_AddControlEventHandler handler)
        {
            this.Unadvise(helper => helper.m_AddControlDelegate != null && helper.m_AddControlDelegate.Equals(handler));
        }

        event OptionFrameEvents_ExitEventHandler OptionFrameEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event OptionFrameEvents_EnterEventHandler OptionFrameEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event OptionFrameEvents_ZoomEventHandler OptionFrameEvents_Event.Zoom
        {
            add { this.add_Zoom(value); }
            remove { this.remove_Zoom(value); }
        }

        event OptionFrameEvents_ScrollEventHandler OptionFrameEvents_Event.OptionFrameEvents_Event_Scroll
        {
            add { this.add_Scroll(value); }
            remove { this.remove_Scroll(value); }
        }

        event OptionFrameEvents_RemoveControlEventHandler OptionFrameEvents_Event.RemoveControl
        {
            add { this.add_RemoveControl(value); }
            remove { this.remove_RemoveControl(value); }
        }

        event OptionFrameEvents_MouseUpEventHandler OptionFrameEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event OptionFrameEvents_MouseMoveEventHandler OptionFrameEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event OptionFrameEvents_MouseDownEventHandler OptionFrameEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event OptionFrameEvents_LayoutEventHandler OptionFrameEvents_Event.Layout
        {
            add { this.add_Layout(value); }
            remove { this.remove_Layout(value); }
        }

        event OptionFrameEvents_KeyUpEventHandler OptionFrameEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event OptionFrameEvents_KeyPressEventHandler OptionFrameEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event OptionFrameEvents_KeyDownEventHandler OptionFrameEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event OptionFrameEvents_ErrorEventHandler OptionFrameEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event OptionFrameEvents_DblClickEventHandler OptionFrameEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event OptionFrameEvents_ClickEventHandler OptionFrameEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event OptionFrameEvents_BeforeDropOrPasteEventHandler OptionFrameEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event OptionFrameEvents_BeforeDragOverEventHandler OptionFrameEvents_Event.BeforeDragOver
        {
            add { this.add_BeforeDragOver(value); }
            remove { this.remove_BeforeDragOver(value); }
        }

        event OptionFrameEvents_AddControlEventHandler OptionFrameEvents_Event.AddControl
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
                    foreach (OptionFrameEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class FrameClass
    {
        public virtual extern event OptionFrameEvents_ExitEventHandler Exit;
        public virtual extern event OptionFrameEvents_EnterEventHandler Enter;
        public virtual extern event OptionFrameEvents_ZoomEventHandler Zoom;
        public virtual extern event OptionFrameEvents_ScrollEventHandler OptionFrameEvents_Event_Scroll;
        public virtual extern event OptionFrameEvents_RemoveControlEventHandler RemoveControl;
        public virtual extern event OptionFrameEvents_MouseUpEventHandler MouseUp;
        public virtual extern event OptionFrameEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event OptionFrameEvents_MouseDownEventHandler MouseDown;
        public virtual extern event OptionFrameEvents_LayoutEventHandler Layout;
        public virtual extern event OptionFrameEvents_KeyUpEventHandler KeyUp;
        public virtual extern event OptionFrameEvents_KeyPressEventHandler KeyPress;
        public virtual extern event OptionFrameEvents_KeyDownEventHandler KeyDown;
        public virtual extern event OptionFrameEvents_ErrorEventHandler Error;
        public virtual extern event OptionFrameEvents_DblClickEventHandler DblClick;
        public virtual extern event OptionFrameEvents_ClickEventHandler Click;
        public virtual extern event OptionFrameEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;
        public virtual extern event OptionFrameEvents_BeforeDragOverEventHandler BeforeDragOver;
        public virtual extern event OptionFrameEvents_AddControlEventHandler AddControl;
    }
}
