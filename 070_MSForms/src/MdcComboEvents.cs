namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The code gives no Guid or DispIds for this source interface; its methods are the ones
    // MdcComboEvents_SinkHelper implements.
    public interface MdcComboEvents
    {
        void AfterUpdate();

        void BeforeUpdate(ReturnBoolean Cancel);

        void Exit(ReturnBoolean Cancel);

        void Enter();

        void MouseUp(short Button, short Shift, float x, float y);

        void MouseMove(short Button, short Shift, float x, float y);

        void MouseDown(short Button, short Shift, float x, float y);

        void KeyUp(ReturnInteger KeyCode, short Shift);

        void KeyPress(ReturnInteger KeyAscii);

        void KeyDown(ReturnInteger KeyCode, short Shift);

        void Error(short Number, ReturnString Description, int Scode, string Source, string HelpFile, int HelpContext, ReturnBoolean CancelDisplay);

        void DropButtonClick();

        void DblClick(ReturnBoolean Cancel);

        void Click();

        void Change();

        void BeforeDropOrPaste(ReturnBoolean Cancel, fmAction Action, DataObject Data, float x, float y, ReturnEffect Effect, short Shift);

        void BeforeDragOver(ReturnBoolean Cancel, DataObject Data, float x, float y, fmDragState State, ReturnEffect Effect, short Shift);
    }

    public delegate void MdcComboEvents_AfterUpdateEventHandler();

    public delegate void MdcComboEvents_BeforeUpdateEventHandler(ReturnBoolean Cancel);

    public delegate void MdcComboEvents_ExitEventHandler(ReturnBoolean Cancel);

    public delegate void MdcComboEvents_EnterEventHandler();

    public delegate void MdcComboEvents_MouseUpEventHandler(short Button, short Shift, float x, float y);

    public delegate void MdcComboEvents_MouseMoveEventHandler(short Button, short Shift, float x, float y);

    public delegate void MdcComboEvents_MouseDownEventHandler(short Button, short Shift, float x, float y);

    public delegate void MdcComboEvents_KeyUpEventHandler(ReturnInteger KeyCode, short Shift);

    public delegate void MdcComboEvents_KeyPressEventHandler(ReturnInteger KeyAscii);

    public delegate void MdcComboEvents_KeyDownEventHandler(ReturnInteger KeyCode, short Shift);

    public delegate void MdcComboEvents_ErrorEventHandler(short Number, ReturnString Description, int Scode, string Source, string HelpFile, int HelpContext, ReturnBoolean CancelDisplay);

    public delegate void MdcComboEvents_DropButtonClickEventHandler();

    public delegate void MdcComboEvents_DblClickEventHandler(ReturnBoolean Cancel);

    public delegate void MdcComboEvents_ClickEventHandler();

    public delegate void MdcComboEvents_ChangeEventHandler();

    public delegate void MdcComboEvents_BeforeDropOrPasteEventHandler(ReturnBoolean Cancel, fmAction Action, DataObject Data, float x, float y, ReturnEffect Effect, short Shift);

    public delegate void MdcComboEvents_BeforeDragOverEventHandler(ReturnBoolean Cancel, DataObject Data, float x, float y, fmDragState State, ReturnEffect Effect, short Shift);

    [ComEventInterface(typeof(MdcComboEvents), typeof(MdcComboEvents_EventProvider))]
    [ComVisible(false)]
    public interface MdcComboEvents_Event
    {
        event MdcComboEvents_AfterUpdateEventHandler AfterUpdate;

        event MdcComboEvents_BeforeUpdateEventHandler BeforeUpdate;

        event MdcComboEvents_ExitEventHandler Exit;

        event MdcComboEvents_EnterEventHandler Enter;

        event MdcComboEvents_MouseUpEventHandler MouseUp;

        event MdcComboEvents_MouseMoveEventHandler MouseMove;

        event MdcComboEvents_MouseDownEventHandler MouseDown;

        event MdcComboEvents_KeyUpEventHandler KeyUp;

        event MdcComboEvents_KeyPressEventHandler KeyPress;

        event MdcComboEvents_KeyDownEventHandler KeyDown;

        event MdcComboEvents_ErrorEventHandler Error;

        event MdcComboEvents_DropButtonClickEventHandler DropButtonClick;

        event MdcComboEvents_DblClickEventHandler DblClick;

        event MdcComboEvents_ClickEventHandler Click;

        event MdcComboEvents_ChangeEventHandler Change;

        event MdcComboEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event MdcComboEvents_BeforeDragOverEventHandler BeforeDragOver;
    }

    // Advises a MdcComboEvents_SinkHelper on the container's connection point for each handler added,
    // and unadvises it when the handler is removed; the connection point is released with
    // the last handler.
    internal sealed class MdcComboEvents_EventProvider : MdcComboEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public MdcComboEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(MdcComboEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        private void Advise(MdcComboEvents_SinkHelper helper)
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
        private void Unadvise(Predicate<MdcComboEvents_SinkHelper> carries)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    MdcComboEvents_SinkHelper helper = (MdcComboEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_AfterUpdate(MdcComboEvents_AfterUpdateEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_AfterUpdateDelegate = handler });
        }

        public void remove_AfterUpdate(MdcComboEvents_AfterUpdateEventHandler handler)
        {
            this.Unadvise(helper => helper.m_AfterUpdateDelegate != null && helper.m_AfterUpdateDelegate.Equals(handler));
        }

        public void add_BeforeUpdate(MdcComboEvents_BeforeUpdateEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_BeforeUpdateDelegate = handler });
        }

        public void remove_BeforeUpdate(MdcComboEvents_BeforeUpdateEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeUpdateDelegate != null && helper.m_BeforeUpdateDelegate.Equals(handler));
        }

        public void add_Exit(MdcComboEvents_ExitEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_ExitDelegate = handler });
        }

        public void remove_Exit(MdcComboEvents_ExitEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ExitDelegate != null && helper.m_ExitDelegate.Equals(handler));
        }

        public void add_Enter(MdcComboEvents_EnterEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_EnterDelegate = handler });
        }

        public void remove_Enter(MdcComboEvents_EnterEventHandler handler)
        {
            this.Unadvise(helper => helper.m_EnterDelegate != null && helper.m_EnterDelegate.Equals(handler));
        }

        public void add_MouseUp(MdcComboEvents_MouseUpEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_MouseUpDelegate = handler });
        }

        public void remove_MouseUp(MdcComboEvents_MouseUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler));
        }

        public void add_MouseMove(MdcComboEvents_MouseMoveEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_MouseMoveDelegate = handler });
        }

        public void remove_MouseMove(MdcComboEvents_MouseMoveEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler));
        }

        public void add_MouseDown(MdcComboEvents_MouseDownEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_MouseDownDelegate = handler });
        }

        public void remove_MouseDown(MdcComboEvents_MouseDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler));
        }

        public void add_KeyUp(MdcComboEvents_KeyUpEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_KeyUpDelegate = handler });
        }

        public void remove_KeyUp(MdcComboEvents_KeyUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler));
        }

        public void add_KeyPress(MdcComboEvents_KeyPressEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_KeyPressDelegate = handler });
        }

        public void remove_KeyPress(MdcComboEvents_KeyPressEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler));
        }

        public void add_KeyDown(MdcComboEvents_KeyDownEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_KeyDownDelegate = handler });
        }

        public void remove_KeyDown(MdcComboEvents_KeyDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler));
        }

        public void add_Error(MdcComboEvents_ErrorEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_ErrorDelegate = handler });
        }

        public void remove_Error(MdcComboEvents_ErrorEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler));
        }

        public void add_DropButtonClick(MdcComboEvents_DropButtonClickEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_DropButtonClickDelegate = handler });
        }

        public void remove_DropButtonClick(MdcComboEvents_DropButtonClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DropButtonClickDelegate != null && helper.m_DropButtonClickDelegate.Equals(handler));
        }

        public void add_DblClick(MdcComboEvents_DblClickEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_DblClickDelegate = handler });
        }

        public void remove_DblClick(MdcComboEvents_DblClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler));
        }

        public void add_Click(MdcComboEvents_ClickEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_ClickDelegate = handler });
        }

        public void remove_Click(MdcComboEvents_ClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler));
        }

        public void add_Change(MdcComboEvents_ChangeEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_ChangeDelegate = handler });
        }

        public void remove_Change(MdcComboEvents_ChangeEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ChangeDelegate != null && helper.m_ChangeDelegate.Equals(handler));
        }

        public void add_BeforeDropOrPaste(MdcComboEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_BeforeDropOrPasteDelegate = handler });
        }

        public void remove_BeforeDropOrPaste(MdcComboEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDropOrPasteDelegate != null && helper.m_BeforeDropOrPasteDelegate.Equals(handler));
        }

        public void add_BeforeDragOver(MdcComboEvents_BeforeDragOverEventHandler handler)
        {
            this.Advise(new MdcComboEvents_SinkHelper { m_BeforeDragOverDelegate = handler });
        }

        public void remove_BeforeDragOver(MdcComboEvents_BeforeDragOverEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDragOverDelegate != null && helper.m_BeforeDragOverDelegate.Equals(handler));
        }

        event MdcComboEvents_AfterUpdateEventHandler MdcComboEvents_Event.AfterUpdate
        {
            add { this.add_AfterUpdate(value); }
            remove { this.remove_AfterUpdate(value); }
        }

        event MdcComboEvents_BeforeUpdateEventHandler MdcComboEvents_Event.BeforeUpdate
        {
            add { this.add_BeforeUpdate(value); }
            remove { this.remove_BeforeUpdate(value); }
        }

        event MdcComboEvents_ExitEventHandler MdcComboEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event MdcComboEvents_EnterEventHandler MdcComboEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event MdcComboEvents_MouseUpEventHandler MdcComboEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event MdcComboEvents_MouseMoveEventHandler MdcComboEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event MdcComboEvents_MouseDownEventHandler MdcComboEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event MdcComboEvents_KeyUpEventHandler MdcComboEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event MdcComboEvents_KeyPressEventHandler MdcComboEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event MdcComboEvents_KeyDownEventHandler MdcComboEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event MdcComboEvents_ErrorEventHandler MdcComboEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event MdcComboEvents_DropButtonClickEventHandler MdcComboEvents_Event.DropButtonClick
        {
            add { this.add_DropButtonClick(value); }
            remove { this.remove_DropButtonClick(value); }
        }

        event MdcComboEvents_DblClickEventHandler MdcComboEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event MdcComboEvents_ClickEventHandler MdcComboEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event MdcComboEvents_ChangeEventHandler MdcComboEvents_Event.Change
        {
            add { this.add_Change(value); }
            remove { this.remove_Change(value); }
        }

        event MdcComboEvents_BeforeDropOrPasteEventHandler MdcComboEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event MdcComboEvents_BeforeDragOverEventHandler MdcComboEvents_Event.BeforeDragOver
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
                    foreach (MdcComboEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class ComboBoxClass
    {
        public virtual extern event MdcComboEvents_AfterUpdateEventHandler AfterUpdate;
        public virtual extern event MdcComboEvents_BeforeUpdateEventHandler BeforeUpdate;
        public virtual extern event MdcComboEvents_ExitEventHandler Exit;
        public virtual extern event MdcComboEvents_EnterEventHandler Enter;
        public virtual extern event MdcComboEvents_MouseUpEventHandler MouseUp;
        public virtual extern event MdcComboEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event MdcComboEvents_MouseDownEventHandler MouseDown;
        public virtual extern event MdcComboEvents_KeyUpEventHandler KeyUp;
        public virtual extern event MdcComboEvents_KeyPressEventHandler KeyPress;
        public virtual extern event MdcComboEvents_KeyDownEventHandler KeyDown;
        public virtual extern event MdcComboEvents_ErrorEventHandler Error;
        public virtual extern event MdcComboEvents_DropButtonClickEventHandler DropButtonClick;
        public virtual extern event MdcComboEvents_DblClickEventHandler DblClick;
        public virtual extern event MdcComboEvents_ClickEventHandler Click;
        public virtual extern event MdcComboEvents_ChangeEventHandler Change;
        public virtual extern event MdcComboEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;
        public virtual extern event MdcComboEvents_BeforeDragOverEventHandler BeforeDragOver;
    }
}
