namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The code gives no Guid or DispIds for this source interface; its methods are the ones
    // FormEvents_SinkHelper implements.
    public interface FormEvents
    {
        void Exit(ReturnBoolean Cancel);

        void Enter();

        void Zoom(ref short Percent);

        void Scroll(fmScrollAction ActionX, fmScrollAction ActionY, float RequestDx, float RequestDy, ReturnSingle ActualDx, ReturnSingle ActualDy);

        void RemoveControl(Control Control);

        void MouseUp(short Button, short Shift, float X, float Y);

        void MouseMove(short Button, short Shift, float X, float Y);

        void MouseDown(short Button, short Shift, float X, float Y);

        void Layout();

        void KeyUp(ReturnInteger KeyCode, short Shift);

        void KeyPress(ReturnInteger KeyAscii);

        void KeyDown(ReturnInteger KeyCode, short Shift);

        void Error(short Number, ReturnString Description, int SCode, string Source, string HelpFile, int HelpContext, ReturnBoolean CancelDisplay);

        void DblClick(ReturnBoolean Cancel);

        void Click();

        void BeforeDropOrPaste(ReturnBoolean Cancel, Control Source, fmAction Action, DataObject Data, float X, float Y, ReturnEffect Effect, short Shift);

        void BeforeDragOver(ReturnBoolean Cancel, Control Source, DataObject Data, float X, float Y, fmDragState State, ReturnEffect Effect, short Shift);

        void AddControl(Control Control);
    }

    public delegate void FormEvents_ExitEventHandler(ReturnBoolean Cancel);

    public delegate void FormEvents_EnterEventHandler();

    public delegate void FormEvents_ZoomEventHandler(ref short Percent);

    public delegate void FormEvents_ScrollEventHandler(fmScrollAction ActionX, fmScrollAction ActionY, float RequestDx, float RequestDy, ReturnSingle ActualDx, ReturnSingle ActualDy);

    public delegate void FormEvents_RemoveControlEventHandler(Control Control);

    public delegate void FormEvents_MouseUpEventHandler(short Button, short Shift, float X, float Y);

    public delegate void FormEvents_MouseMoveEventHandler(short Button, short Shift, float X, float Y);

    public delegate void FormEvents_MouseDownEventHandler(short Button, short Shift, float X, float Y);

    public delegate void FormEvents_LayoutEventHandler();

    public delegate void FormEvents_KeyUpEventHandler(ReturnInteger KeyCode, short Shift);

    public delegate void FormEvents_KeyPressEventHandler(ReturnInteger KeyAscii);

    public delegate void FormEvents_KeyDownEventHandler(ReturnInteger KeyCode, short Shift);

    public delegate void FormEvents_ErrorEventHandler(short Number, ReturnString Description, int SCode, string Source, string HelpFile, int HelpContext, ReturnBoolean CancelDisplay);

    public delegate void FormEvents_DblClickEventHandler(ReturnBoolean Cancel);

    public delegate void FormEvents_ClickEventHandler();

    public delegate void FormEvents_BeforeDropOrPasteEventHandler(ReturnBoolean Cancel, Control Source, fmAction Action, DataObject Data, float X, float Y, ReturnEffect Effect, short Shift);

    public delegate void FormEvents_BeforeDragOverEventHandler(ReturnBoolean Cancel, Control Source, DataObject Data, float X, float Y, fmDragState State, ReturnEffect Effect, short Shift);

    public delegate void FormEvents_AddControlEventHandler(Control Control);

    [ComEventInterface(typeof(FormEvents), typeof(FormEvents_EventProvider))]
    [ComVisible(false)]
    public interface FormEvents_Event
    {
        event FormEvents_ExitEventHandler Exit;

        event FormEvents_EnterEventHandler Enter;

        event FormEvents_ZoomEventHandler Zoom;

        // The class's Scroll method holds the name Scroll, so the event the class declares for
        // this interface takes this name.
        event FormEvents_ScrollEventHandler FormEvents_Event_Scroll;

        event FormEvents_RemoveControlEventHandler RemoveControl;

        event FormEvents_MouseUpEventHandler MouseUp;

        event FormEvents_MouseMoveEventHandler MouseMove;

        event FormEvents_MouseDownEventHandler MouseDown;

        event FormEvents_LayoutEventHandler Layout;

        event FormEvents_KeyUpEventHandler KeyUp;

        event FormEvents_KeyPressEventHandler KeyPress;

        event FormEvents_KeyDownEventHandler KeyDown;

        event FormEvents_ErrorEventHandler Error;

        event FormEvents_DblClickEventHandler DblClick;

        event FormEvents_ClickEventHandler Click;

        event FormEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event FormEvents_BeforeDragOverEventHandler BeforeDragOver;

        event FormEvents_AddControlEventHandler AddControl;
    }

    // Advises a FormEvents_SinkHelper on the container's connection point for each handler added,
    // and unadvises it when the handler is removed; the connection point is released with
    // the last handler.
    internal sealed class FormEvents_EventProvider : FormEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public FormEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(FormEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        private void Advise(FormEvents_SinkHelper helper)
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
        private void Unadvise(Predicate<FormEvents_SinkHelper> carries)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    FormEvents_SinkHelper helper = (FormEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_Exit(FormEvents_ExitEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_ExitDelegate = handler });
        }

        public void remove_Exit(FormEvents_ExitEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ExitDelegate != null && helper.m_ExitDelegate.Equals(handler));
        }

        public void add_Enter(FormEvents_EnterEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_EnterDelegate = handler });
        }

        public void remove_Enter(FormEvents_EnterEventHandler handler)
        {
            this.Unadvise(helper => helper.m_EnterDelegate != null && helper.m_EnterDelegate.Equals(handler));
        }

        public void add_Zoom(FormEvents_ZoomEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_ZoomDelegate = handler });
        }

        public void remove_Zoom(FormEvents_ZoomEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ZoomDelegate != null && helper.m_ZoomDelegate.Equals(handler));
        }

        public void add_Scroll(FormEvents_ScrollEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_ScrollDelegate = handler });
        }

        public void remove_Scroll(FormEvents_ScrollEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ScrollDelegate != null && helper.m_ScrollDelegate.Equals(handler));
        }

        public void add_RemoveControl(FormEvents_RemoveControlEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_RemoveControlDelegate = handler });
        }

        public void remove_RemoveControl(FormEvents_RemoveControlEventHandler handler)
        {
            this.Unadvise(helper => helper.m_RemoveControlDelegate != null && helper.m_RemoveControlDelegate.Equals(handler));
        }

        public void add_MouseUp(FormEvents_MouseUpEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_MouseUpDelegate = handler });
        }

        public void remove_MouseUp(FormEvents_MouseUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler));
        }

        public void add_MouseMove(FormEvents_MouseMoveEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_MouseMoveDelegate = handler });
        }

        public void remove_MouseMove(FormEvents_MouseMoveEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler));
        }

        public void add_MouseDown(FormEvents_MouseDownEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_MouseDownDelegate = handler });
        }

        public void remove_MouseDown(FormEvents_MouseDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler));
        }

        public void add_Layout(FormEvents_LayoutEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_LayoutDelegate = handler });
        }

        public void remove_Layout(FormEvents_LayoutEventHandler handler)
        {
            this.Unadvise(helper => helper.m_LayoutDelegate != null && helper.m_LayoutDelegate.Equals(handler));
        }

        public void add_KeyUp(FormEvents_KeyUpEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_KeyUpDelegate = handler });
        }

        public void remove_KeyUp(FormEvents_KeyUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler));
        }

        public void add_KeyPress(FormEvents_KeyPressEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_KeyPressDelegate = handler });
        }

        public void remove_KeyPress(FormEvents_KeyPressEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler));
        }

        public void add_KeyDown(FormEvents_KeyDownEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_KeyDownDelegate = handler });
        }

        public void remove_KeyDown(FormEvents_KeyDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler));
        }

        public void add_Error(FormEvents_ErrorEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_ErrorDelegate = handler });
        }

        public void remove_Error(FormEvents_ErrorEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler));
        }

        public void add_DblClick(FormEvents_DblClickEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_DblClickDelegate = handler });
        }

        public void remove_DblClick(FormEvents_DblClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler));
        }

        public void add_Click(FormEvents_ClickEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_ClickDelegate = handler });
        }

        public void remove_Click(FormEvents_ClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler));
        }

        public void add_BeforeDropOrPaste(FormEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_BeforeDropOrPasteDelegate = handler });
        }

        public void remove_BeforeDropOrPaste(FormEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDropOrPasteDelegate != null && helper.m_BeforeDropOrPasteDelegate.Equals(handler));
        }

        public void add_BeforeDragOver(FormEvents_BeforeDragOverEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_BeforeDragOverDelegate = handler });
        }

        public void remove_BeforeDragOver(FormEvents_BeforeDragOverEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDragOverDelegate != null && helper.m_BeforeDragOverDelegate.Equals(handler));
        }

        public void add_AddControl(FormEvents_AddControlEventHandler handler)
        {
            this.Advise(new FormEvents_SinkHelper { m_AddControlDelegate = handler });
        }

        public void remove_AddControl(FormEvents_AddControlEventHandler handler)
        {
            this.Unadvise(helper => helper.m_AddControlDelegate != null && helper.m_AddControlDelegate.Equals(handler));
        }

        event FormEvents_ExitEventHandler FormEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event FormEvents_EnterEventHandler FormEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event FormEvents_ZoomEventHandler FormEvents_Event.Zoom
        {
            add { this.add_Zoom(value); }
            remove { this.remove_Zoom(value); }
        }

        event FormEvents_ScrollEventHandler FormEvents_Event.FormEvents_Event_Scroll
        {
            add { this.add_Scroll(value); }
            remove { this.remove_Scroll(value); }
        }

        event FormEvents_RemoveControlEventHandler FormEvents_Event.RemoveControl
        {
            add { this.add_RemoveControl(value); }
            remove { this.remove_RemoveControl(value); }
        }

        event FormEvents_MouseUpEventHandler FormEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event FormEvents_MouseMoveEventHandler FormEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event FormEvents_MouseDownEventHandler FormEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event FormEvents_LayoutEventHandler FormEvents_Event.Layout
        {
            add { this.add_Layout(value); }
            remove { this.remove_Layout(value); }
        }

        event FormEvents_KeyUpEventHandler FormEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event FormEvents_KeyPressEventHandler FormEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event FormEvents_KeyDownEventHandler FormEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event FormEvents_ErrorEventHandler FormEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event FormEvents_DblClickEventHandler FormEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event FormEvents_ClickEventHandler FormEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event FormEvents_BeforeDropOrPasteEventHandler FormEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event FormEvents_BeforeDragOverEventHandler FormEvents_Event.BeforeDragOver
        {
            add { this.add_BeforeDragOver(value); }
            remove { this.remove_BeforeDragOver(value); }
        }

        event FormEvents_AddControlEventHandler FormEvents_Event.AddControl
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
                    foreach (FormEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class UserFormClass
    {
        public virtual extern event FormEvents_ExitEventHandler Exit;
        public virtual extern event FormEvents_EnterEventHandler Enter;
        public virtual extern event FormEvents_ZoomEventHandler Zoom;
        public virtual extern event FormEvents_ScrollEventHandler FormEvents_Event_Scroll;
        public virtual extern event FormEvents_RemoveControlEventHandler RemoveControl;
        public virtual extern event FormEvents_MouseUpEventHandler MouseUp;
        public virtual extern event FormEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event FormEvents_MouseDownEventHandler MouseDown;
        public virtual extern event FormEvents_LayoutEventHandler Layout;
        public virtual extern event FormEvents_KeyUpEventHandler KeyUp;
        public virtual extern event FormEvents_KeyPressEventHandler KeyPress;
        public virtual extern event FormEvents_KeyDownEventHandler KeyDown;
        public virtual extern event FormEvents_ErrorEventHandler Error;
        public virtual extern event FormEvents_DblClickEventHandler DblClick;
        public virtual extern event FormEvents_ClickEventHandler Click;
        public virtual extern event FormEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;
        public virtual extern event FormEvents_BeforeDragOverEventHandler BeforeDragOver;
        public virtual extern event FormEvents_AddControlEventHandler AddControl;
    }
}
