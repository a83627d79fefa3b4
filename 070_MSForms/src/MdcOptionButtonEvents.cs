namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The code gives no Guid or DispIds for this source interface; its methods are the ones
    // MdcOptionButtonEvents_SinkHelper implements.
    public interface MdcOptionButtonEvents
    {
        void AfterUpdate();

        void BeforeUpdate(ReturnBoolean a);

        void Exit(ReturnBoolean a);

        void Enter();

        void MouseUp(short a, short b, float c, float d);

        void MouseMove(short a, short b, float c, float d);

        void MouseDown(short a, short b, float c, float d);

        void KeyUp(ReturnInteger a, short b);

        void KeyPress(ReturnInteger a);

        void KeyDown(ReturnInteger a, short b);

        void Error(short a, ReturnString b, int c, string d, string e, int f, ReturnBoolean g);

        void DblClick(ReturnBoolean a);

        void Click();

        void Change();

        void BeforeDropOrPaste(ReturnBoolean a, fmAction b, DataObject c, float d, float e, ReturnEffect f, short g);

        void BeforeDragOver(ReturnBoolean a, DataObject b, float c, float d, fmDragState e, ReturnEffect f, short g);
    }

    public delegate void MdcOptionButtonEvents_AfterUpdateEventHandler();

    public delegate void MdcOptionButtonEvents_BeforeUpdateEventHandler(ReturnBoolean a);

    public delegate void MdcOptionButtonEvents_ExitEventHandler(ReturnBoolean a);

    public delegate void MdcOptionButtonEvents_EnterEventHandler();

    public delegate void MdcOptionButtonEvents_MouseUpEventHandler(short a, short b, float c, float d);

    public delegate void MdcOptionButtonEvents_MouseMoveEventHandler(short a, short b, float c, float d);

    public delegate void MdcOptionButtonEvents_MouseDownEventHandler(short a, short b, float c, float d);

    public delegate void MdcOptionButtonEvents_KeyUpEventHandler(ReturnInteger a, short b);

    public delegate void MdcOptionButtonEvents_KeyPressEventHandler(ReturnInteger a);

    public delegate void MdcOptionButtonEvents_KeyDownEventHandler(ReturnInteger a, short b);

    public delegate void MdcOptionButtonEvents_ErrorEventHandler(short a, ReturnString b, int c, string d, string e, int f, ReturnBoolean g);

    public delegate void MdcOptionButtonEvents_DblClickEventHandler(ReturnBoolean a);

    public delegate void MdcOptionButtonEvents_ClickEventHandler();

    public delegate void MdcOptionButtonEvents_ChangeEventHandler();

    public delegate void MdcOptionButtonEvents_BeforeDropOrPasteEventHandler(ReturnBoolean a, fmAction b, DataObject c, float d, float e, ReturnEffect f, short g);

    public delegate void MdcOptionButtonEvents_BeforeDragOverEventHandler(ReturnBoolean a, DataObject b, float c, float d, fmDragState e, ReturnEffect f, short g);

    [ComEventInterface(typeof(MdcOptionButtonEvents), typeof(MdcOptionButtonEvents_EventProvider))]
    [ComVisible(false)]
    public interface MdcOptionButtonEvents_Event
    {
        event MdcOptionButtonEvents_AfterUpdateEventHandler AfterUpdate;

        event MdcOptionButtonEvents_BeforeUpdateEventHandler BeforeUpdate;

        event MdcOptionButtonEvents_ExitEventHandler Exit;

        event MdcOptionButtonEvents_EnterEventHandler Enter;

        event MdcOptionButtonEvents_MouseUpEventHandler MouseUp;

        event MdcOptionButtonEvents_MouseMoveEventHandler MouseMove;

        event MdcOptionButtonEvents_MouseDownEventHandler MouseDown;

        event MdcOptionButtonEvents_KeyUpEventHandler KeyUp;

        event MdcOptionButtonEvents_KeyPressEventHandler KeyPress;

        event MdcOptionButtonEvents_KeyDownEventHandler KeyDown;

        event MdcOptionButtonEvents_ErrorEventHandler Error;

        event MdcOptionButtonEvents_DblClickEventHandler DblClick;

        event MdcOptionButtonEvents_ClickEventHandler Click;

        event MdcOptionButtonEvents_ChangeEventHandler Change;

        event MdcOptionButtonEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event MdcOptionButtonEvents_BeforeDragOverEventHandler BeforeDragOver;
    }

    // Advises a MdcOptionButtonEvents_SinkHelper on the container's connection point for each handler added,
    // and unadvises it when the handler is removed; the connection point is released with
    // the last handler.
    internal sealed class MdcOptionButtonEvents_EventProvider : MdcOptionButtonEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public MdcOptionButtonEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(MdcOptionButtonEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        private void Advise(MdcOptionButtonEvents_SinkHelper helper)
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
        private void Unadvise(Predicate<MdcOptionButtonEvents_SinkHelper> carries)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    MdcOptionButtonEvents_SinkHelper helper = (MdcOptionButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_AfterUpdate(MdcOptionButtonEvents_AfterUpdateEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_AfterUpdateDelegate = handler });
        }

        public void remove_AfterUpdate(MdcOptionButtonEvents_AfterUpdateEventHandler handler)
        {
            this.Unadvise(helper => helper.m_AfterUpdateDelegate != null && helper.m_AfterUpdateDelegate.Equals(handler));
        }

        public void add_BeforeUpdate(MdcOptionButtonEvents_BeforeUpdateEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_BeforeUpdateDelegate = handler });
        }

        public void remove_BeforeUpdate(MdcOptionButtonEvents_BeforeUpdateEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeUpdateDelegate != null && helper.m_BeforeUpdateDelegate.Equals(handler));
        }

        public void add_Exit(MdcOptionButtonEvents_ExitEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_ExitDelegate = handler });
        }

        public void remove_Exit(MdcOptionButtonEvents_ExitEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ExitDelegate != null && helper.m_ExitDelegate.Equals(handler));
        }

        public void add_Enter(MdcOptionButtonEvents_EnterEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_EnterDelegate = handler });
        }

        public void remove_Enter(MdcOptionButtonEvents_EnterEventHandler handler)
        {
            this.Unadvise(helper => helper.m_EnterDelegate != null && helper.m_EnterDelegate.Equals(handler));
        }

        public void add_MouseUp(MdcOptionButtonEvents_MouseUpEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_MouseUpDelegate = handler });
        }

        public void remove_MouseUp(MdcOptionButtonEvents_MouseUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler));
        }

        public void add_MouseMove(MdcOptionButtonEvents_MouseMoveEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_MouseMoveDelegate = handler });
        }

        public void remove_MouseMove(MdcOptionButtonEvents_MouseMoveEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler));
        }

        public void add_MouseDown(MdcOptionButtonEvents_MouseDownEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_MouseDownDelegate = handler });
        }

        public void remove_MouseDown(MdcOptionButtonEvents_MouseDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler));
        }

        public void add_KeyUp(MdcOptionButtonEvents_KeyUpEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_KeyUpDelegate = handler });
        }

        public void remove_KeyUp(MdcOptionButtonEvents_KeyUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler));
        }

        public void add_KeyPress(MdcOptionButtonEvents_KeyPressEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_KeyPressDelegate = handler });
        }

        public void remove_KeyPress(MdcOptionButtonEvents_KeyPressEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler));
        }

        public void add_KeyDown(MdcOptionButtonEvents_KeyDownEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_KeyDownDelegate = handler });
        }

        public void remove_KeyDown(MdcOptionButtonEvents_KeyDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler));
        }

        public void add_Error(MdcOptionButtonEvents_ErrorEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_ErrorDelegate = handler });
        }

        public void remove_Error(MdcOptionButtonEvents_ErrorEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler));
        }

        public void add_DblClick(MdcOptionButtonEvents_DblClickEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_DblClickDelegate = handler });
        }

        public void remove_DblClick(MdcOptionButtonEvents_DblClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler));
        }

        public void add_Click(MdcOptionButtonEvents_ClickEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_ClickDelegate = handler });
        }

        public void remove_Click(MdcOptionButtonEvents_ClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler));
        }

        public void add_Change(MdcOptionButtonEvents_ChangeEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_ChangeDelegate = handler });
        }

        public void remove_Change(MdcOptionButtonEvents_ChangeEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ChangeDelegate != null && helper.m_ChangeDelegate.Equals(handler));
        }

        public void add_BeforeDropOrPaste(MdcOptionButtonEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_BeforeDropOrPasteDelegate = handler });
        }

        public void remove_BeforeDropOrPaste(MdcOptionButtonEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDropOrPasteDelegate != null && helper.m_BeforeDropOrPasteDelegate.Equals(handler));
        }

        public void add_BeforeDragOver(MdcOptionButtonEvents_BeforeDragOverEventHandler handler)
        {
            this.Advise(new MdcOptionButtonEvents_SinkHelper { m_BeforeDragOverDelegate = handler });
        }

        public void remove_BeforeDragOver(MdcOptionButtonEvents_BeforeDragOverEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDragOverDelegate != null && helper.m_BeforeDragOverDelegate.Equals(handler));
        }

        event MdcOptionButtonEvents_AfterUpdateEventHandler MdcOptionButtonEvents_Event.AfterUpdate
        {
            add { this.add_AfterUpdate(value); }
            remove { this.remove_AfterUpdate(value); }
        }

        event MdcOptionButtonEvents_BeforeUpdateEventHandler MdcOptionButtonEvents_Event.BeforeUpdate
        {
            add { this.add_BeforeUpdate(value); }
            remove { this.remove_BeforeUpdate(value); }
        }

        event MdcOptionButtonEvents_ExitEventHandler MdcOptionButtonEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event MdcOptionButtonEvents_EnterEventHandler MdcOptionButtonEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event MdcOptionButtonEvents_MouseUpEventHandler MdcOptionButtonEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event MdcOptionButtonEvents_MouseMoveEventHandler MdcOptionButtonEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event MdcOptionButtonEvents_MouseDownEventHandler MdcOptionButtonEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event MdcOptionButtonEvents_KeyUpEventHandler MdcOptionButtonEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event MdcOptionButtonEvents_KeyPressEventHandler MdcOptionButtonEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event MdcOptionButtonEvents_KeyDownEventHandler MdcOptionButtonEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event MdcOptionButtonEvents_ErrorEventHandler MdcOptionButtonEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event MdcOptionButtonEvents_DblClickEventHandler MdcOptionButtonEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event MdcOptionButtonEvents_ClickEventHandler MdcOptionButtonEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event MdcOptionButtonEvents_ChangeEventHandler MdcOptionButtonEvents_Event.Change
        {
            add { this.add_Change(value); }
            remove { this.remove_Change(value); }
        }

        event MdcOptionButtonEvents_BeforeDropOrPasteEventHandler MdcOptionButtonEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event MdcOptionButtonEvents_BeforeDragOverEventHandler MdcOptionButtonEvents_Event.BeforeDragOver
        {
            add { this.add_BeforeDragOver(value); }
            remove { this.remove_BeforeDragOver(value); }
        }

        public void Dispose()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (MdcOptionButtonEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
