namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    // The Guid is the one TabStripEvents_EventProvider asks the connection point for; the code gives
    // no DispIds for the events.
    [ComImport]
    [Guid("7B020EC7-AF6C-11CE-9F46-00AA00574A4F")]
    public interface TabStripEvents
    {
        void Exit(MSForms.ReturnBoolean a);

        void Enter();

        void MouseUp(System.Int32 a, System.Int16 b, System.Int16 c, System.Single d, System.Single e);

        void MouseMove(System.Int32 a, System.Int16 b, System.Int16 c, System.Single d, System.Single e);

        void MouseDown(System.Int32 a, System.Int16 b, System.Int16 c, System.Single d, System.Single e);

        void KeyUp(MSForms.ReturnInteger a, System.Int16 b);

        void KeyPress(MSForms.ReturnInteger a);

        void KeyDown(MSForms.ReturnInteger a, System.Int16 b);

        void Error(System.Int16 a, MSForms.ReturnString b, System.Int32 c, System.String d, System.String e, System.Int32 f, MSForms.ReturnBoolean g);

        void DblClick(System.Int32 a, MSForms.ReturnBoolean b);

        void Click(System.Int32 a);

        void Change();

        void BeforeDropOrPaste(System.Int32 a, MSForms.ReturnBoolean b, MSForms.fmAction c, MSForms.DataObject d, System.Single e, System.Single f, MSForms.ReturnEffect g, System.Int16 h);

        void BeforeDragOver(System.Int32 a, MSForms.ReturnBoolean b, MSForms.DataObject c, System.Single d, System.Single e, MSForms.fmDragState f, MSForms.ReturnEffect g, System.Int16 h);
    }

    public delegate void TabStripEvents_ExitEventHandler(MSForms.ReturnBoolean a);

    public delegate void TabStripEvents_EnterEventHandler();

    public delegate void TabStripEvents_MouseUpEventHandler(System.Int32 a, System.Int16 b, System.Int16 c, System.Single d, System.Single e);

    public delegate void TabStripEvents_MouseMoveEventHandler(System.Int32 a, System.Int16 b, System.Int16 c, System.Single d, System.Single e);

    public delegate void TabStripEvents_MouseDownEventHandler(System.Int32 a, System.Int16 b, System.Int16 c, System.Single d, System.Single e);

    public delegate void TabStripEvents_KeyUpEventHandler(MSForms.ReturnInteger a, System.Int16 b);

    public delegate void TabStripEvents_KeyPressEventHandler(MSForms.ReturnInteger a);

    public delegate void TabStripEvents_KeyDownEventHandler(MSForms.ReturnInteger a, System.Int16 b);

    public delegate void TabStripEvents_ErrorEventHandler(System.Int16 a, MSForms.ReturnString b, System.Int32 c, System.String d, System.String e, System.Int32 f, MSForms.ReturnBoolean g);

    public delegate void TabStripEvents_DblClickEventHandler(System.Int32 a, MSForms.ReturnBoolean b);

    public delegate void TabStripEvents_ClickEventHandler(System.Int32 a);

    public delegate void TabStripEvents_ChangeEventHandler();

    public delegate void TabStripEvents_BeforeDropOrPasteEventHandler(System.Int32 a, MSForms.ReturnBoolean b, MSForms.fmAction c, MSForms.DataObject d, System.Single e, System.Single f, MSForms.ReturnEffect g, System.Int16 h);

    public delegate void TabStripEvents_BeforeDragOverEventHandler(System.Int32 a, MSForms.ReturnBoolean b, MSForms.DataObject c, System.Single d, System.Single e, MSForms.fmDragState f, MSForms.ReturnEffect g, System.Int16 h);

    [ComEventInterface(typeof(TabStripEvents), typeof(TabStripEvents_EventProvider))]
    [ComVisible(false)]
    public interface TabStripEvents_Event
    {
        event TabStripEvents_ExitEventHandler Exit;

        event TabStripEvents_EnterEventHandler Enter;

        event TabStripEvents_MouseUpEventHandler MouseUp;

        event TabStripEvents_MouseMoveEventHandler MouseMove;

        event TabStripEvents_MouseDownEventHandler MouseDown;

        event TabStripEvents_KeyUpEventHandler KeyUp;

        event TabStripEvents_KeyPressEventHandler KeyPress;

        event TabStripEvents_KeyDownEventHandler KeyDown;

        event TabStripEvents_ErrorEventHandler Error;

        event TabStripEvents_DblClickEventHandler DblClick;

        event TabStripEvents_ClickEventHandler Click;

        event TabStripEvents_ChangeEventHandler Change;

        event TabStripEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event TabStripEvents_BeforeDragOverEventHandler BeforeDragOver;
    }

    internal sealed partial class TabStripEvents_EventProvider
    {
        event TabStripEvents_ExitEventHandler TabStripEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event TabStripEvents_EnterEventHandler TabStripEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event TabStripEvents_MouseUpEventHandler TabStripEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event TabStripEvents_MouseMoveEventHandler TabStripEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event TabStripEvents_MouseDownEventHandler TabStripEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event TabStripEvents_KeyUpEventHandler TabStripEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event TabStripEvents_KeyPressEventHandler TabStripEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event TabStripEvents_KeyDownEventHandler TabStripEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event TabStripEvents_ErrorEventHandler TabStripEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event TabStripEvents_DblClickEventHandler TabStripEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event TabStripEvents_ClickEventHandler TabStripEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event TabStripEvents_ChangeEventHandler TabStripEvents_Event.Change
        {
            add { this.add_Change(value); }
            remove { this.remove_Change(value); }
        }

        event TabStripEvents_BeforeDropOrPasteEventHandler TabStripEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event TabStripEvents_BeforeDragOverEventHandler TabStripEvents_Event.BeforeDragOver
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
                    foreach (TabStripEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
}
