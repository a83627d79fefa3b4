namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guid is the one CommandButtonEvents_EventProvider asks the connection point for; the code gives
    // no DispIds for the events.
    [ComImport]
    [Guid("7B020EC1-AF6C-11CE-9F46-00AA00574A4F")]
    public interface CommandButtonEvents
    {
        void Exit(ReturnBoolean Cancel);

        void Enter();

        void MouseUp(short Button, short Shift, float X, float Y);

        void MouseMove(short Button, short Shift, float X, float Y);

        void MouseDown(short Button, short Shift, float X, float Y);

        void KeyUp(ReturnInteger KeyCode, short Shift);

        void KeyPress(ReturnInteger KeyAscii);

        void KeyDown(ReturnInteger KeyCode, short Shift);

        void Error(short Number, ReturnString Description, int SCode, string Source, string HelpFile, int HelpContext, ReturnBoolean CancelDisplay);

        void DblClick(ReturnBoolean Cancel);

        void Click();

        void BeforeDropOrPaste(ReturnBoolean Cancel, fmAction Action, DataObject Data, float X, float Y, ReturnEffect Effect, short Shift);

        void BeforeDragOver(ReturnBoolean Cancel, DataObject Data, float X, float Y, fmDragState State, ReturnEffect Effect, short Shift);
    }

    public delegate void CommandButtonEvents_ExitEventHandler(ReturnBoolean Cancel);

    public delegate void CommandButtonEvents_EnterEventHandler();

    public delegate void CommandButtonEvents_MouseUpEventHandler(short Button, short Shift, float X, float Y);

    public delegate void CommandButtonEvents_MouseMoveEventHandler(short Button, short Shift, float X, float Y);

    public delegate void CommandButtonEvents_MouseDownEventHandler(short Button, short Shift, float X, float Y);

    public delegate void CommandButtonEvents_KeyUpEventHandler(ReturnInteger KeyCode, short Shift);

    public delegate void CommandButtonEvents_KeyPressEventHandler(ReturnInteger KeyAscii);

    public delegate void CommandButtonEvents_KeyDownEventHandler(ReturnInteger KeyCode, short Shift);

    public delegate void CommandButtonEvents_ErrorEventHandler(short Number, ReturnString Description, int SCode, string Source, string HelpFile, int HelpContext, ReturnBoolean CancelDisplay);

    public delegate void CommandButtonEvents_DblClickEventHandler(ReturnBoolean Cancel);

    public delegate void CommandButtonEvents_ClickEventHandler();

    public delegate void CommandButtonEvents_BeforeDropOrPasteEventHandler(ReturnBoolean Cancel, fmAction Action, DataObject Data, float X, float Y, ReturnEffect Effect, short Shift);

    public delegate void CommandButtonEvents_BeforeDragOverEventHandler(ReturnBoolean Cancel, DataObject Data, float X, float Y, fmDragState State, ReturnEffect Effect, short Shift);

    [ComEventInterface(typeof(CommandButtonEvents), typeof(CommandButtonEvents_EventProvider))]
    [ComVisible(false)]
    public interface CommandButtonEvents_Event
    {
        event CommandButtonEvents_ExitEventHandler Exit;

        event CommandButtonEvents_EnterEventHandler Enter;

        event CommandButtonEvents_MouseUpEventHandler MouseUp;

        event CommandButtonEvents_MouseMoveEventHandler MouseMove;

        event CommandButtonEvents_MouseDownEventHandler MouseDown;

        event CommandButtonEvents_KeyUpEventHandler KeyUp;

        event CommandButtonEvents_KeyPressEventHandler KeyPress;

        event CommandButtonEvents_KeyDownEventHandler KeyDown;

        event CommandButtonEvents_ErrorEventHandler Error;

        event CommandButtonEvents_DblClickEventHandler DblClick;

        event CommandButtonEvents_ClickEventHandler Click;

        event CommandButtonEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event CommandButtonEvents_BeforeDragOverEventHandler BeforeDragOver;
    }

    internal sealed partial class CommandButtonEvents_EventProvider
    {
        event CommandButtonEvents_ExitEventHandler CommandButtonEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event CommandButtonEvents_EnterEventHandler CommandButtonEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event CommandButtonEvents_MouseUpEventHandler CommandButtonEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event CommandButtonEvents_MouseMoveEventHandler CommandButtonEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event CommandButtonEvents_MouseDownEventHandler CommandButtonEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event CommandButtonEvents_KeyUpEventHandler CommandButtonEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event CommandButtonEvents_KeyPressEventHandler CommandButtonEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event CommandButtonEvents_KeyDownEventHandler CommandButtonEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event CommandButtonEvents_ErrorEventHandler CommandButtonEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event CommandButtonEvents_DblClickEventHandler CommandButtonEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event CommandButtonEvents_ClickEventHandler CommandButtonEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event CommandButtonEvents_BeforeDropOrPasteEventHandler CommandButtonEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event CommandButtonEvents_BeforeDragOverEventHandler CommandButtonEvents_Event.BeforeDragOver
        {
            add { this.add_BeforeDragOver(value); }
            remove { this.remove_BeforeDragOver(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (CommandButtonEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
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

    public partial class CommandButtonClass
    {
        public virtual extern event CommandButtonEvents_ExitEventHandler Exit;
        public virtual extern event CommandButtonEvents_EnterEventHandler Enter;
        public virtual extern event CommandButtonEvents_MouseUpEventHandler MouseUp;
        public virtual extern event CommandButtonEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event CommandButtonEvents_MouseDownEventHandler MouseDown;
        public virtual extern event CommandButtonEvents_KeyUpEventHandler KeyUp;
        public virtual extern event CommandButtonEvents_KeyPressEventHandler KeyPress;
        public virtual extern event CommandButtonEvents_KeyDownEventHandler KeyDown;
        public virtual extern event CommandButtonEvents_ErrorEventHandler Error;
        public virtual extern event CommandButtonEvents_DblClickEventHandler DblClick;
        public virtual extern event CommandButtonEvents_ClickEventHandler Click;
        public virtual extern event CommandButtonEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;
        public virtual extern event CommandButtonEvents_BeforeDragOverEventHandler BeforeDragOver;
    }
}
