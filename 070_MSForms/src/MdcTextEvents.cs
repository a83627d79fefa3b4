namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The code gives no Guid or DispIds for this source interface; its methods are the ones
    // MdcTextEvents_SinkHelper implements.
    public interface MdcTextEvents
    {
        void AfterUpdate();

        void BeforeUpdate(MSForms.ReturnBoolean a);

        void Exit(MSForms.ReturnBoolean a);

        void Enter();

        void MouseUp(short a, short b, float c, float d);

        void MouseMove(short a, short b, float c, float d);

        void MouseDown(short a, short b, float c, float d);

        void KeyUp(MSForms.ReturnInteger a, short b);

        void KeyPress(MSForms.ReturnInteger a);

        void KeyDown(MSForms.ReturnInteger a, short b);

        void Error(short a, MSForms.ReturnString b, int c, string d, string e, int f, MSForms.ReturnBoolean g);

        void DropButtonClick();

        void DblClick(MSForms.ReturnBoolean a);

        void Change();

        void BeforeDropOrPaste(MSForms.ReturnBoolean a, MSForms.fmAction b, MSForms.DataObject c, float d, float e, MSForms.ReturnEffect f, short g);

        void BeforeDragOver(MSForms.ReturnBoolean a, MSForms.DataObject b, float c, float d, MSForms.fmDragState e, MSForms.ReturnEffect f, short g);
    }

    public delegate void MdcTextEvents_AfterUpdateEventHandler();

    public delegate void MdcTextEvents_BeforeUpdateEventHandler(MSForms.ReturnBoolean a);

    public delegate void MdcTextEvents_ExitEventHandler(MSForms.ReturnBoolean a);

    public delegate void MdcTextEvents_EnterEventHandler();

    public delegate void MdcTextEvents_MouseUpEventHandler(short a, short b, float c, float d);

    public delegate void MdcTextEvents_MouseMoveEventHandler(short a, short b, float c, float d);

    public delegate void MdcTextEvents_MouseDownEventHandler(short a, short b, float c, float d);

    public delegate void MdcTextEvents_KeyUpEventHandler(MSForms.ReturnInteger a, short b);

    public delegate void MdcTextEvents_KeyPressEventHandler(MSForms.ReturnInteger a);

    public delegate void MdcTextEvents_KeyDownEventHandler(MSForms.ReturnInteger a, short b);

    public delegate void MdcTextEvents_ErrorEventHandler(short a, MSForms.ReturnString b, int c, string d, string e, int f, MSForms.ReturnBoolean g);

    public delegate void MdcTextEvents_DropButtonClickEventHandler();

    public delegate void MdcTextEvents_DblClickEventHandler(MSForms.ReturnBoolean a);

    public delegate void MdcTextEvents_ChangeEventHandler();

    public delegate void MdcTextEvents_BeforeDropOrPasteEventHandler(MSForms.ReturnBoolean a, MSForms.fmAction b, MSForms.DataObject c, float d, float e, MSForms.ReturnEffect f, short g);

    public delegate void MdcTextEvents_BeforeDragOverEventHandler(MSForms.ReturnBoolean a, MSForms.DataObject b, float c, float d, MSForms.fmDragState e, MSForms.ReturnEffect f, short g);

    [ComEventInterface(typeof(MdcTextEvents), typeof(MdcTextEvents_EventProvider))]
    [ComVisible(false)]
    public interface MdcTextEvents_Event
    {
        event MdcTextEvents_AfterUpdateEventHandler AfterUpdate;

        event MdcTextEvents_BeforeUpdateEventHandler BeforeUpdate;

        event MdcTextEvents_ExitEventHandler Exit;

        event MdcTextEvents_EnterEventHandler Enter;

        event MdcTextEvents_MouseUpEventHandler MouseUp;

        event MdcTextEvents_MouseMoveEventHandler MouseMove;

        event MdcTextEvents_MouseDownEventHandler MouseDown;

        event MdcTextEvents_KeyUpEventHandler KeyUp;

        event MdcTextEvents_KeyPressEventHandler KeyPress;

        event MdcTextEvents_KeyDownEventHandler KeyDown;

        event MdcTextEvents_ErrorEventHandler Error;

        event MdcTextEvents_DropButtonClickEventHandler DropButtonClick;

        event MdcTextEvents_DblClickEventHandler DblClick;

        event MdcTextEvents_ChangeEventHandler Change;

        event MdcTextEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event MdcTextEvents_BeforeDragOverEventHandler BeforeDragOver;
    }

    // Advises a MdcTextEvents_SinkHelper on the container's connection point for each handler added,
    // and unadvises it when the handler is removed; the connection point is released with
    // the last handler.
    internal sealed class MdcTextEvents_EventProvider : MdcTextEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public MdcTextEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(MdcTextEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        private void Advise(MdcTextEvents_SinkHelper helper)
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
        private void Unadvise(Predicate<MdcTextEvents_SinkHelper> carries)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    MdcTextEvents_SinkHelper helper = (MdcTextEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_AfterUpdate(MdcTextEvents_AfterUpdateEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_AfterUpdateDelegate = handler });
        }

        public void remove_AfterUpdate(MdcTextEvents_AfterUpdateEventHandler handler)
        {
            this.Unadvise(helper => helper.m_AfterUpdateDelegate != null && helper.m_AfterUpdateDelegate.Equals(handler));
        }

        public void add_BeforeUpdate(MdcTextEvents_BeforeUpdateEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_BeforeUpdateDelegate = handler });
        }

        public void remove_BeforeUpdate(MdcTextEvents_BeforeUpdateEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeUpdateDelegate != null && helper.m_BeforeUpdateDelegate.Equals(handler));
        }

        public void add_Exit(MdcTextEvents_ExitEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_ExitDelegate = handler });
        }

        public void remove_Exit(MdcTextEvents_ExitEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ExitDelegate != null && helper.m_ExitDelegate.Equals(handler));
        }

        public void add_Enter(MdcTextEvents_EnterEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_EnterDelegate = handler });
        }

        public void remove_Enter(MdcTextEvents_EnterEventHandler handler)
        {
            this.Unadvise(helper => helper.m_EnterDelegate != null && helper.m_EnterDelegate.Equals(handler));
        }

        public void add_MouseUp(MdcTextEvents_MouseUpEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_MouseUpDelegate = handler });
        }

        public void remove_MouseUp(MdcTextEvents_MouseUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler));
        }

        public void add_MouseMove(MdcTextEvents_MouseMoveEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_MouseMoveDelegate = handler });
        }

        public void remove_MouseMove(MdcTextEvents_MouseMoveEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler));
        }

        public void add_MouseDown(MdcTextEvents_MouseDownEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_MouseDownDelegate = handler });
        }

        public void remove_MouseDown(MdcTextEvents_MouseDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler));
        }

        public void add_KeyUp(MdcTextEvents_KeyUpEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_KeyUpDelegate = handler });
        }

        public void remove_KeyUp(MdcTextEvents_KeyUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler));
        }

        public void add_KeyPress(MdcTextEvents_KeyPressEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_KeyPressDelegate = handler });
        }

        public void remove_KeyPress(MdcTextEvents_KeyPressEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler));
        }

        public void add_KeyDown(MdcTextEvents_KeyDownEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_KeyDownDelegate = handler });
        }

        public void remove_KeyDown(MdcTextEvents_KeyDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler));
        }

        public void add_Error(MdcTextEvents_ErrorEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_ErrorDelegate = handler });
        }

        public void remove_Error(MdcTextEvents_ErrorEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler));
        }

        public void add_DropButtonClick(MdcTextEvents_DropButtonClickEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_DropButtonClickDelegate = handler });
        }

        public void remove_DropButtonClick(MdcTextEvents_DropButtonClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DropButtonClickDelegate != null && helper.m_DropButtonClickDelegate.Equals(handler));
        }

        public void add_DblClick(MdcTextEvents_DblClickEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_DblClickDelegate = handler });
        }

        public void remove_DblClick(MdcTextEvents_DblClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler));
        }

        public void add_Change(MdcTextEvents_ChangeEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_ChangeDelegate = handler });
        }

        public void remove_Change(MdcTextEvents_ChangeEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ChangeDelegate != null && helper.m_ChangeDelegate.Equals(handler));
        }

        public void add_BeforeDropOrPaste(MdcTextEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_BeforeDropOrPasteDelegate = handler });
        }

        public void remove_BeforeDropOrPaste(MdcTextEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDropOrPasteDelegate != null && helper.m_BeforeDropOrPasteDelegate.Equals(handler));
        }

        public void add_BeforeDragOver(MdcTextEvents_BeforeDragOverEventHandler handler)
        {
            this.Advise(new MdcTextEvents_SinkHelper { m_BeforeDragOverDelegate = handler });
        }

        public void remove_BeforeDragOver(MdcTextEvents_BeforeDragOverEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDragOverDelegate != null && helper.m_BeforeDragOverDelegate.Equals(handler));
        }

        event MdcTextEvents_AfterUpdateEventHandler MdcTextEvents_Event.AfterUpdate
        {
            add { this.add_AfterUpdate(value); }
            remove { this.remove_AfterUpdate(value); }
        }

        event MdcTextEvents_BeforeUpdateEventHandler MdcTextEvents_Event.BeforeUpdate
        {
            add { this.add_BeforeUpdate(value); }
            remove { this.remove_BeforeUpdate(value); }
        }

        event MdcTextEvents_ExitEventHandler MdcTextEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event MdcTextEvents_EnterEventHandler MdcTextEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event MdcTextEvents_MouseUpEventHandler MdcTextEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event MdcTextEvents_MouseMoveEventHandler MdcTextEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event MdcTextEvents_MouseDownEventHandler MdcTextEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event MdcTextEvents_KeyUpEventHandler MdcTextEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event MdcTextEvents_KeyPressEventHandler MdcTextEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event MdcTextEvents_KeyDownEventHandler MdcTextEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event MdcTextEvents_ErrorEventHandler MdcTextEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event MdcTextEvents_DropButtonClickEventHandler MdcTextEvents_Event.DropButtonClick
        {
            add { this.add_DropButtonClick(value); }
            remove { this.remove_DropButtonClick(value); }
        }

        event MdcTextEvents_DblClickEventHandler MdcTextEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event MdcTextEvents_ChangeEventHandler MdcTextEvents_Event.Change
        {
            add { this.add_Change(value); }
            remove { this.remove_Change(value); }
        }

        event MdcTextEvents_BeforeDropOrPasteEventHandler MdcTextEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event MdcTextEvents_BeforeDragOverEventHandler MdcTextEvents_Event.BeforeDragOver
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
                    foreach (MdcTextEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
