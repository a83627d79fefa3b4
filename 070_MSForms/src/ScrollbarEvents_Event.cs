namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(ScrollbarEvents), typeof(ScrollbarEvents_EventProvider))]
    [ComVisible(false)]
    public interface ScrollbarEvents_Event
    {
        event ScrollbarEvents_BeforeDragOverEventHandler BeforeDragOver;

        event ScrollbarEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event ScrollbarEvents_ChangeEventHandler Change;

        event ScrollbarEvents_ErrorEventHandler Error;

        event ScrollbarEvents_KeyDownEventHandler KeyDown;

        event ScrollbarEvents_KeyPressEventHandler KeyPress;

        event ScrollbarEvents_KeyUpEventHandler KeyUp;

        event ScrollbarEvents_ScrollEventHandler Scroll;

        event ScrollbarEvents_EnterEventHandler Enter;

        event ScrollbarEvents_ExitEventHandler Exit;

        event ScrollbarEvents_BeforeUpdateEventHandler BeforeUpdate;

        event ScrollbarEvents_AfterUpdateEventHandler AfterUpdate;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ScrollbarEvents_SinkHelper : ScrollbarEvents
    {
        public ScrollbarEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;
        public ScrollbarEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;
        public ScrollbarEvents_ChangeEventHandler m_ChangeDelegate;
        public ScrollbarEvents_ErrorEventHandler m_ErrorDelegate;
        public ScrollbarEvents_KeyDownEventHandler m_KeyDownDelegate;
        public ScrollbarEvents_KeyPressEventHandler m_KeyPressDelegate;
        public ScrollbarEvents_KeyUpEventHandler m_KeyUpDelegate;
        public ScrollbarEvents_ScrollEventHandler m_ScrollDelegate;
        public ScrollbarEvents_EnterEventHandler m_EnterDelegate;
        public ScrollbarEvents_ExitEventHandler m_ExitDelegate;
        public ScrollbarEvents_BeforeUpdateEventHandler m_BeforeUpdateDelegate;
        public ScrollbarEvents_AfterUpdateEventHandler m_AfterUpdateDelegate;
        public int m_dwCookie;

        internal ScrollbarEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }

        public void BeforeDragOver([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel, [In, MarshalAs(UnmanagedType.Interface)] DataObject Data, [In] float X, [In] float Y, [In] fmDragState DragState, [In, MarshalAs(UnmanagedType.Interface)] ReturnEffect Effect, [In] short Shift)
        {
            if (this.m_BeforeDragOverDelegate != null)
            {
                this.m_BeforeDragOverDelegate(Cancel, Data, X, Y, DragState, Effect, Shift);
            }
        }

        public void BeforeDropOrPaste([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel, [In] fmAction Action, [In, MarshalAs(UnmanagedType.Interface)] DataObject Data, [In] float X, [In] float Y, [In, MarshalAs(UnmanagedType.Interface)] ReturnEffect Effect, [In] short Shift)
        {
            if (this.m_BeforeDropOrPasteDelegate != null)
            {
                this.m_BeforeDropOrPasteDelegate(Cancel, Action, Data, X, Y, Effect, Shift);
            }
        }

        public void Change()
        {
            if (this.m_ChangeDelegate != null)
            {
                this.m_ChangeDelegate();
            }
        }

        public void Error([In] short Number, [In, MarshalAs(UnmanagedType.Interface)] ReturnString Description, [In] int SCode, [In, MarshalAs(UnmanagedType.BStr)] string Source, [In, MarshalAs(UnmanagedType.BStr)] string HelpFile, [In] int HelpContext, [In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean CancelDisplay)
        {
            if (this.m_ErrorDelegate != null)
            {
                this.m_ErrorDelegate(Number, Description, SCode, Source, HelpFile, HelpContext, CancelDisplay);
            }
        }

        public void KeyDown([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift)
        {
            if (this.m_KeyDownDelegate != null)
            {
                this.m_KeyDownDelegate(KeyCode, Shift);
            }
        }

        public void KeyPress([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyAscii)
        {
            if (this.m_KeyPressDelegate != null)
            {
                this.m_KeyPressDelegate(KeyAscii);
            }
        }

        public void KeyUp([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift)
        {
            if (this.m_KeyUpDelegate != null)
            {
                this.m_KeyUpDelegate(KeyCode, Shift);
            }
        }

        public void Scroll()
        {
            if (this.m_ScrollDelegate != null)
            {
                this.m_ScrollDelegate();
            }
        }

        public void Enter()
        {
            if (this.m_EnterDelegate != null)
            {
                this.m_EnterDelegate();
            }
        }

        public void Exit([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel)
        {
            if (this.m_ExitDelegate != null)
            {
                this.m_ExitDelegate(Cancel);
            }
        }

        public void BeforeUpdate([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel)
        {
            if (this.m_BeforeUpdateDelegate != null)
            {
                this.m_BeforeUpdateDelegate(Cancel);
            }
        }

        public void AfterUpdate()
        {
            if (this.m_AfterUpdateDelegate != null)
            {
                this.m_AfterUpdateDelegate();
            }
        }
    }

    internal sealed partial class ScrollbarEvents_EventProvider
    {
        event ScrollbarEvents_BeforeDragOverEventHandler ScrollbarEvents_Event.BeforeDragOver
        {
            add { this.add_BeforeDragOver(value); }
            remove { this.remove_BeforeDragOver(value); }
        }

        event ScrollbarEvents_BeforeDropOrPasteEventHandler ScrollbarEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event ScrollbarEvents_ChangeEventHandler ScrollbarEvents_Event.Change
        {
            add { this.add_Change(value); }
            remove { this.remove_Change(value); }
        }

        event ScrollbarEvents_ErrorEventHandler ScrollbarEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event ScrollbarEvents_KeyDownEventHandler ScrollbarEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event ScrollbarEvents_KeyPressEventHandler ScrollbarEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event ScrollbarEvents_KeyUpEventHandler ScrollbarEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event ScrollbarEvents_ScrollEventHandler ScrollbarEvents_Event.Scroll
        {
            add { this.add_Scroll(value); }
            remove { this.remove_Scroll(value); }
        }

        event ScrollbarEvents_EnterEventHandler ScrollbarEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event ScrollbarEvents_ExitEventHandler ScrollbarEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event ScrollbarEvents_BeforeUpdateEventHandler ScrollbarEvents_Event.BeforeUpdate
        {
            add { this.add_BeforeUpdate(value); }
            remove { this.remove_BeforeUpdate(value); }
        }

        event ScrollbarEvents_AfterUpdateEventHandler ScrollbarEvents_Event.AfterUpdate
        {
            add { this.add_AfterUpdate(value); }
            remove { this.remove_AfterUpdate(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ScrollbarEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class ScrollBarClass
    {
        public virtual extern event ScrollbarEvents_BeforeDragOverEventHandler BeforeDragOver;
        public virtual extern event ScrollbarEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;
        public virtual extern event ScrollbarEvents_ChangeEventHandler Change;
        public virtual extern event ScrollbarEvents_ErrorEventHandler Error;
        public virtual extern event ScrollbarEvents_KeyDownEventHandler KeyDown;
        public virtual extern event ScrollbarEvents_KeyPressEventHandler KeyPress;
        public virtual extern event ScrollbarEvents_KeyUpEventHandler KeyUp;
        public virtual extern event ScrollbarEvents_ScrollEventHandler Scroll;
        public virtual extern event ScrollbarEvents_EnterEventHandler Enter;
        public virtual extern event ScrollbarEvents_ExitEventHandler Exit;
        public virtual extern event ScrollbarEvents_BeforeUpdateEventHandler BeforeUpdate;
        public virtual extern event ScrollbarEvents_AfterUpdateEventHandler AfterUpdate;
    }
}
