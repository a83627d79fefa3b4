namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The code gives no Guid or DispIds for this source interface; its methods are the ones
    // MdcToggleButtonEvents_SinkHelper implements.
    public interface MdcToggleButtonEvents
    {
        void AfterUpdate();

        void BeforeUpdate(MSForms.ReturnBoolean Cancel);

        void Exit(MSForms.ReturnBoolean Cancel);

        void Enter();

        void MouseUp(short Button, short Shift, float X, float Y);

        void MouseMove(short Button, short Shift, float X, float Y);

        void MouseDown(short Button, short Shift, float X, float Y);

        void KeyUp(MSForms.ReturnInteger KeyCode, short Shift);

        void KeyPress(MSForms.ReturnInteger KeyAscii);

        void KeyDown(MSForms.ReturnInteger KeyCode, short Shift);

        void Error(short Number, MSForms.ReturnString Description, int Scode, string Source, string HelpFile, int HelpContext, MSForms.ReturnBoolean CancelDisplay);

        void DblClick(MSForms.ReturnBoolean Cancel);

        void Click();

        void Change();

        void BeforeDropOrPaste(MSForms.ReturnBoolean Cancel, MSForms.fmAction Action, MSForms.DataObject Data, float X, float Y, MSForms.ReturnEffect Effect, short Shift);

        void BeforeDragOver(MSForms.ReturnBoolean Cancel, MSForms.DataObject Data, float X, float Y, MSForms.fmDragState State, MSForms.ReturnEffect Effect, short Shift);
    }

    public delegate void MdcToggleButtonEvents_AfterUpdateEventHandler();

    public delegate void MdcToggleButtonEvents_BeforeUpdateEventHandler(MSForms.ReturnBoolean Cancel);

    public delegate void MdcToggleButtonEvents_ExitEventHandler(MSForms.ReturnBoolean Cancel);

    public delegate void MdcToggleButtonEvents_EnterEventHandler();

    public delegate void MdcToggleButtonEvents_MouseUpEventHandler(short Button, short Shift, float X, float Y);

    public delegate void MdcToggleButtonEvents_MouseMoveEventHandler(short Button, short Shift, float X, float Y);

    public delegate void MdcToggleButtonEvents_MouseDownEventHandler(short Button, short Shift, float X, float Y);

    public delegate void MdcToggleButtonEvents_KeyUpEventHandler(MSForms.ReturnInteger KeyCode, short Shift);

    public delegate void MdcToggleButtonEvents_KeyPressEventHandler(MSForms.ReturnInteger KeyAscii);

    public delegate void MdcToggleButtonEvents_KeyDownEventHandler(MSForms.ReturnInteger KeyCode, short Shift);

    public delegate void MdcToggleButtonEvents_ErrorEventHandler(short Number, MSForms.ReturnString Description, int Scode, string Source, string HelpFile, int HelpContext, MSForms.ReturnBoolean CancelDisplay);

    public delegate void MdcToggleButtonEvents_DblClickEventHandler(MSForms.ReturnBoolean Cancel);

    public delegate void MdcToggleButtonEvents_ClickEventHandler();

    public delegate void MdcToggleButtonEvents_ChangeEventHandler();

    public delegate void MdcToggleButtonEvents_BeforeDropOrPasteEventHandler(MSForms.ReturnBoolean Cancel, MSForms.fmAction Action, MSForms.DataObject Data, float X, float Y, MSForms.ReturnEffect Effect, short Shift);

    public delegate void MdcToggleButtonEvents_BeforeDragOverEventHandler(MSForms.ReturnBoolean Cancel, MSForms.DataObject Data, float X, float Y, MSForms.fmDragState State, MSForms.ReturnEffect Effect, short Shift);

    [ComEventInterface(typeof(MdcToggleButtonEvents), typeof(MdcToggleButtonEvents_EventProvider))]
    [ComVisible(false)]
    public interface MdcToggleButtonEvents_Event
    {
        event MdcToggleButtonEvents_AfterUpdateEventHandler AfterUpdate;

        event MdcToggleButtonEvents_BeforeUpdateEventHandler BeforeUpdate;

        event MdcToggleButtonEvents_ExitEventHandler Exit;

        event MdcToggleButtonEvents_EnterEventHandler Enter;

        event MdcToggleButtonEvents_MouseUpEventHandler MouseUp;

        event MdcToggleButtonEvents_MouseMoveEventHandler MouseMove;

        event MdcToggleButtonEvents_MouseDownEventHandler MouseDown;

        event MdcToggleButtonEvents_KeyUpEventHandler KeyUp;

        event MdcToggleButtonEvents_KeyPressEventHandler KeyPress;

        event MdcToggleButtonEvents_KeyDownEventHandler KeyDown;

        event MdcToggleButtonEvents_ErrorEventHandler Error;

        event MdcToggleButtonEvents_DblClickEventHandler DblClick;

        event MdcToggleButtonEvents_ClickEventHandler Click;

        event MdcToggleButtonEvents_ChangeEventHandler Change;

        event MdcToggleButtonEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event MdcToggleButtonEvents_BeforeDragOverEventHandler BeforeDragOver;
    }

    // Advises a MdcToggleButtonEvents_SinkHelper on the container's connection point for each handler added,
    // and unadvises it when the handler is removed; the connection point is released with
    // the last handler.
    internal sealed class MdcToggleButtonEvents_EventProvider : MdcToggleButtonEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public MdcToggleButtonEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(MdcToggleButtonEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        private void Advise(MdcToggleButtonEvents_SinkHelper helper)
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
        private void Unadvise(Predicate<MdcToggleButtonEvents_SinkHelper> carries)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    MdcToggleButtonEvents_SinkHelper helper = (MdcToggleButtonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_AfterUpdate(MdcToggleButtonEvents_AfterUpdateEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_AfterUpdateDelegate = handler });
        }

        public void remove_AfterUpdate(MdcToggleButtonEvents_AfterUpdateEventHandler handler)
        {
            this.Unadvise(helper => helper.m_AfterUpdateDelegate != null && helper.m_AfterUpdateDelegate.Equals(handler));
        }

        public void add_BeforeUpdate(MdcToggleButtonEvents_BeforeUpdateEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_BeforeUpdateDelegate = handler });
        }

        public void remove_BeforeUpdate(MdcToggleButtonEvents_BeforeUpdateEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeUpdateDelegate != null && helper.m_BeforeUpdateDelegate.Equals(handler));
        }

        public void add_Exit(MdcToggleButtonEvents_ExitEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_ExitDelegate = handler });
        }

        public void remove_Exit(MdcToggleButtonEvents_ExitEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ExitDelegate != null && helper.m_ExitDelegate.Equals(handler));
        }

        public void add_Enter(MdcToggleButtonEvents_EnterEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_EnterDelegate = handler });
        }

        public void remove_Enter(MdcToggleButtonEvents_EnterEventHandler handler)
        {
            this.Unadvise(helper => helper.m_EnterDelegate != null && helper.m_EnterDelegate.Equals(handler));
        }

        public void add_MouseUp(MdcToggleButtonEvents_MouseUpEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_MouseUpDelegate = handler });
        }

        public void remove_MouseUp(MdcToggleButtonEvents_MouseUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler));
        }

        public void add_MouseMove(MdcToggleButtonEvents_MouseMoveEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_MouseMoveDelegate = handler });
        }

        public void remove_MouseMove(MdcToggleButtonEvents_MouseMoveEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler));
        }

        public void add_MouseDown(MdcToggleButtonEvents_MouseDownEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_MouseDownDelegate = handler });
        }

        public void remove_MouseDown(MdcToggleButtonEvents_MouseDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler));
        }

        public void add_KeyUp(MdcToggleButtonEvents_KeyUpEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_KeyUpDelegate = handler });
        }

        public void remove_KeyUp(MdcToggleButtonEvents_KeyUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler));
        }

        public void add_KeyPress(MdcToggleButtonEvents_KeyPressEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_KeyPressDelegate = handler });
        }

        public void remove_KeyPress(MdcToggleButtonEvents_KeyPressEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler));
        }

        public void add_KeyDown(MdcToggleButtonEvents_KeyDownEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_KeyDownDelegate = handler });
        }

        public void remove_KeyDown(MdcToggleButtonEvents_KeyDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler));
        }

        public void add_Error(MdcToggleButtonEvents_ErrorEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_ErrorDelegate = handler });
        }

        public void remove_Error(MdcToggleButtonEvents_ErrorEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler));
        }

        public void add_DblClick(MdcToggleButtonEvents_DblClickEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_DblClickDelegate = handler });
        }

        public void remove_DblClick(MdcToggleButtonEvents_DblClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler));
        }

        public void add_Click(MdcToggleButtonEvents_ClickEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_ClickDelegate = handler });
        }

        public void remove_Click(MdcToggleButtonEvents_ClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler));
        }

        public void add_Change(MdcToggleButtonEvents_ChangeEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_ChangeDelegate = handler });
        }

        public void remove_Change(MdcToggleButtonEvents_ChangeEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ChangeDelegate != null && helper.m_ChangeDelegate.Equals(handler));
        }

        public void add_BeforeDropOrPaste(MdcToggleButtonEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_BeforeDropOrPasteDelegate = handler });
        }

        public void remove_BeforeDropOrPaste(MdcToggleButtonEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDropOrPasteDelegate != null && helper.m_BeforeDropOrPasteDelegate.Equals(handler));
        }

        public void add_BeforeDragOver(MdcToggleButtonEvents_BeforeDragOverEventHandler handler)
        {
            this.Advise(new MdcToggleButtonEvents_SinkHelper { m_BeforeDragOverDelegate = handler });
        }

        public void remove_BeforeDragOver(MdcToggleButtonEvents_BeforeDragOverEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDragOverDelegate != null && helper.m_BeforeDragOverDelegate.Equals(handler));
        }

        event MdcToggleButtonEvents_AfterUpdateEventHandler MdcToggleButtonEvents_Event.AfterUpdate
        {
            add { this.add_AfterUpdate(value); }
            remove { this.remove_AfterUpdate(value); }
        }

        event MdcToggleButtonEvents_BeforeUpdateEventHandler MdcToggleButtonEvents_Event.BeforeUpdate
        {
            add { this.add_BeforeUpdate(value); }
            remove { this.remove_BeforeUpdate(value); }
        }

        event MdcToggleButtonEvents_ExitEventHandler MdcToggleButtonEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event MdcToggleButtonEvents_EnterEventHandler MdcToggleButtonEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event MdcToggleButtonEvents_MouseUpEventHandler MdcToggleButtonEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event MdcToggleButtonEvents_MouseMoveEventHandler MdcToggleButtonEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event MdcToggleButtonEvents_MouseDownEventHandler MdcToggleButtonEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event MdcToggleButtonEvents_KeyUpEventHandler MdcToggleButtonEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event MdcToggleButtonEvents_KeyPressEventHandler MdcToggleButtonEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event MdcToggleButtonEvents_KeyDownEventHandler MdcToggleButtonEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event MdcToggleButtonEvents_ErrorEventHandler MdcToggleButtonEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event MdcToggleButtonEvents_DblClickEventHandler MdcToggleButtonEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event MdcToggleButtonEvents_ClickEventHandler MdcToggleButtonEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event MdcToggleButtonEvents_ChangeEventHandler MdcToggleButtonEvents_Event.Change
        {
            add { this.add_Change(value); }
            remove { this.remove_Change(value); }
        }

        event MdcToggleButtonEvents_BeforeDropOrPasteEventHandler MdcToggleButtonEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event MdcToggleButtonEvents_BeforeDragOverEventHandler MdcToggleButtonEvents_Event.BeforeDragOver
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
                    foreach (MdcToggleButtonEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
