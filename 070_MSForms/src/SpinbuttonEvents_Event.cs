namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    public delegate void SpinbuttonEvents_BeforeDropOrPasteEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel, [In] fmAction Action, [In, MarshalAs(UnmanagedType.Interface)] DataObject Data, [In] float X, [In] float Y, [In, MarshalAs(UnmanagedType.Interface)] ReturnEffect Effect, [In] short Shift);

    public delegate void SpinbuttonEvents_ChangeEventHandler();

    public delegate void SpinbuttonEvents_ErrorEventHandler([In] short Number, [In, MarshalAs(UnmanagedType.Interface)] ReturnString Description, [In] int SCode, [In, MarshalAs(UnmanagedType.BStr)] string Source, [In, MarshalAs(UnmanagedType.BStr)] string HelpFile, [In] int HelpContext, [In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean CancelDisplay);

    public delegate void SpinbuttonEvents_KeyDownEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift);

    public delegate void SpinbuttonEvents_KeyPressEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyAscii);

    public delegate void SpinbuttonEvents_KeyUpEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnInteger KeyCode, [In] short Shift);

    public delegate void SpinbuttonEvents_SpinUpEventHandler();

    public delegate void SpinbuttonEvents_SpinDownEventHandler();

    public delegate void SpinbuttonEvents_EnterEventHandler();

    public delegate void SpinbuttonEvents_ExitEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel);

    public delegate void SpinbuttonEvents_BeforeUpdateEventHandler([In, MarshalAs(UnmanagedType.Interface)] ReturnBoolean Cancel);

    [ComEventInterface(typeof(SpinbuttonEvents), typeof(SpinbuttonEvents_EventProvider))]
    [ComVisible(false)]
    public interface SpinbuttonEvents_Event
    {
        event SpinbuttonEvents_BeforeDragOverEventHandler BeforeDragOver;

        event SpinbuttonEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event SpinbuttonEvents_ChangeEventHandler Change;

        event SpinbuttonEvents_ErrorEventHandler Error;

        event SpinbuttonEvents_KeyDownEventHandler KeyDown;

        event SpinbuttonEvents_KeyPressEventHandler KeyPress;

        event SpinbuttonEvents_KeyUpEventHandler KeyUp;

        event SpinbuttonEvents_SpinUpEventHandler SpinUp;

        event SpinbuttonEvents_SpinDownEventHandler SpinDown;

        event SpinbuttonEvents_EnterEventHandler Enter;

        event SpinbuttonEvents_ExitEventHandler Exit;

        event SpinbuttonEvents_BeforeUpdateEventHandler BeforeUpdate;

        event SpinbuttonEvents_AfterUpdateEventHandler AfterUpdate;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class SpinbuttonEvents_SinkHelper : SpinbuttonEvents
    {
        public SpinbuttonEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;
        public SpinbuttonEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;
        public SpinbuttonEvents_ChangeEventHandler m_ChangeDelegate;
        public SpinbuttonEvents_ErrorEventHandler m_ErrorDelegate;
        public SpinbuttonEvents_KeyDownEventHandler m_KeyDownDelegate;
        public SpinbuttonEvents_KeyPressEventHandler m_KeyPressDelegate;
        public SpinbuttonEvents_KeyUpEventHandler m_KeyUpDelegate;
        public SpinbuttonEvents_SpinUpEventHandler m_SpinUpDelegate;
        public SpinbuttonEvents_SpinDownEventHandler m_SpinDownDelegate;
        public SpinbuttonEvents_EnterEventHandler m_EnterDelegate;
        public SpinbuttonEvents_ExitEventHandler m_ExitDelegate;
        public SpinbuttonEvents_BeforeUpdateEventHandler m_BeforeUpdateDelegate;
        public SpinbuttonEvents_AfterUpdateEventHandler m_AfterUpdateDelegate;
        public int m_dwCookie;

        internal SpinbuttonEvents_SinkHelper()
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

        public void SpinUp()
        {
            if (this.m_SpinUpDelegate != null)
            {
                this.m_SpinUpDelegate();
            }
        }

        public void SpinDown()
        {
            if (this.m_SpinDownDelegate != null)
            {
                this.m_SpinDownDelegate();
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

    // Advises a SpinbuttonEvents_SinkHelper on the container's connection point for each handler added,
    // and unadvises it when the handler is removed; the connection point is released with
    // the last handler.
    internal sealed class SpinbuttonEvents_EventProvider : SpinbuttonEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public SpinbuttonEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(SpinbuttonEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        private void Advise(SpinbuttonEvents_SinkHelper helper)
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
        private void Unadvise(Predicate<SpinbuttonEvents_SinkHelper> carries)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    SpinbuttonEvents_SinkHelper helper = (SpinbuttonEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_BeforeDragOver(SpinbuttonEvents_BeforeDragOverEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_BeforeDragOverDelegate = handler });
        }

        public void remove_BeforeDragOver(SpinbuttonEvents_BeforeDragOverEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDragOverDelegate != null && helper.m_BeforeDragOverDelegate.Equals(handler));
        }

        public void add_BeforeDropOrPaste(SpinbuttonEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_BeforeDropOrPasteDelegate = handler });
        }

        public void remove_BeforeDropOrPaste(SpinbuttonEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDropOrPasteDelegate != null && helper.m_BeforeDropOrPasteDelegate.Equals(handler));
        }

        public void add_Change(SpinbuttonEvents_ChangeEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_ChangeDelegate = handler });
        }

        public void remove_Change(SpinbuttonEvents_ChangeEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ChangeDelegate != null && helper.m_ChangeDelegate.Equals(handler));
        }

        public void add_Error(SpinbuttonEvents_ErrorEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_ErrorDelegate = handler });
        }

        public void remove_Error(SpinbuttonEvents_ErrorEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler));
        }

        public void add_KeyDown(SpinbuttonEvents_KeyDownEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_KeyDownDelegate = handler });
        }

        public void remove_KeyDown(SpinbuttonEvents_KeyDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler));
        }

        public void add_KeyPress(SpinbuttonEvents_KeyPressEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_KeyPressDelegate = handler });
        }

        public void remove_KeyPress(SpinbuttonEvents_KeyPressEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler));
        }

        public void add_KeyUp(SpinbuttonEvents_KeyUpEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_KeyUpDelegate = handler });
        }

        public void remove_KeyUp(SpinbuttonEvents_KeyUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler));
        }

        public void add_SpinUp(SpinbuttonEvents_SpinUpEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_SpinUpDelegate = handler });
        }

        public void remove_SpinUp(SpinbuttonEvents_SpinUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_SpinUpDelegate != null && helper.m_SpinUpDelegate.Equals(handler));
        }

        public void add_SpinDown(SpinbuttonEvents_SpinDownEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_SpinDownDelegate = handler });
        }

        public void remove_SpinDown(SpinbuttonEvents_SpinDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_SpinDownDelegate != null && helper.m_SpinDownDelegate.Equals(handler));
        }

        public void add_Enter(SpinbuttonEvents_EnterEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_EnterDelegate = handler });
        }

        public void remove_Enter(SpinbuttonEvents_EnterEventHandler handler)
        {
            this.Unadvise(helper => helper.m_EnterDelegate != null && helper.m_EnterDelegate.Equals(handler));
        }

        public void add_Exit(SpinbuttonEvents_ExitEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_ExitDelegate = handler });
        }

        public void remove_Exit(SpinbuttonEvents_ExitEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ExitDelegate != null && helper.m_ExitDelegate.Equals(handler));
        }

        public void add_BeforeUpdate(SpinbuttonEvents_BeforeUpdateEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_BeforeUpdateDelegate = handler });
        }

        public void remove_BeforeUpdate(SpinbuttonEvents_BeforeUpdateEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeUpdateDelegate != null && helper.m_BeforeUpdateDelegate.Equals(handler));
        }

        public void add_AfterUpdate(SpinbuttonEvents_AfterUpdateEventHandler handler)
        {
            this.Advise(new SpinbuttonEvents_SinkHelper { m_AfterUpdateDelegate = handler });
        }

        public void remove_AfterUpdate(SpinbuttonEvents_AfterUpdateEventHandler handler)
        {
            this.Unadvise(helper => helper.m_AfterUpdateDelegate != null && helper.m_AfterUpdateDelegate.Equals(handler));
        }

        event SpinbuttonEvents_BeforeDragOverEventHandler SpinbuttonEvents_Event.BeforeDragOver
        {
            add { this.add_BeforeDragOver(value); }
            remove { this.remove_BeforeDragOver(value); }
        }

        event SpinbuttonEvents_BeforeDropOrPasteEventHandler SpinbuttonEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event SpinbuttonEvents_ChangeEventHandler SpinbuttonEvents_Event.Change
        {
            add { this.add_Change(value); }
            remove { this.remove_Change(value); }
        }

        event SpinbuttonEvents_ErrorEventHandler SpinbuttonEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event SpinbuttonEvents_KeyDownEventHandler SpinbuttonEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event SpinbuttonEvents_KeyPressEventHandler SpinbuttonEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event SpinbuttonEvents_KeyUpEventHandler SpinbuttonEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event SpinbuttonEvents_SpinUpEventHandler SpinbuttonEvents_Event.SpinUp
        {
            add { this.add_SpinUp(value); }
            remove { this.remove_SpinUp(value); }
        }

        event SpinbuttonEvents_SpinDownEventHandler SpinbuttonEvents_Event.SpinDown
        {
            add { this.add_SpinDown(value); }
            remove { this.remove_SpinDown(value); }
        }

        event SpinbuttonEvents_EnterEventHandler SpinbuttonEvents_Event.Enter
        {
            add { this.add_Enter(value); }
            remove { this.remove_Enter(value); }
        }

        event SpinbuttonEvents_ExitEventHandler SpinbuttonEvents_Event.Exit
        {
            add { this.add_Exit(value); }
            remove { this.remove_Exit(value); }
        }

        event SpinbuttonEvents_BeforeUpdateEventHandler SpinbuttonEvents_Event.BeforeUpdate
        {
            add { this.add_BeforeUpdate(value); }
            remove { this.remove_BeforeUpdate(value); }
        }

        event SpinbuttonEvents_AfterUpdateEventHandler SpinbuttonEvents_Event.AfterUpdate
        {
            add { this.add_AfterUpdate(value); }
            remove { this.remove_AfterUpdate(value); }
        }

        public void Dispose()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (SpinbuttonEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class SpinButtonClass
    {
        public virtual extern event SpinbuttonEvents_BeforeDragOverEventHandler BeforeDragOver;
        public virtual extern event SpinbuttonEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;
        public virtual extern event SpinbuttonEvents_ChangeEventHandler Change;
        public virtual extern event SpinbuttonEvents_ErrorEventHandler Error;
        public virtual extern event SpinbuttonEvents_KeyDownEventHandler KeyDown;
        public virtual extern event SpinbuttonEvents_KeyPressEventHandler KeyPress;
        public virtual extern event SpinbuttonEvents_KeyUpEventHandler KeyUp;
        public virtual extern event SpinbuttonEvents_SpinUpEventHandler SpinUp;
        public virtual extern event SpinbuttonEvents_SpinDownEventHandler SpinDown;
        public virtual extern event SpinbuttonEvents_EnterEventHandler Enter;
        public virtual extern event SpinbuttonEvents_ExitEventHandler Exit;
        public virtual extern event SpinbuttonEvents_BeforeUpdateEventHandler BeforeUpdate;
        public virtual extern event SpinbuttonEvents_AfterUpdateEventHandler AfterUpdate;
    }
}
