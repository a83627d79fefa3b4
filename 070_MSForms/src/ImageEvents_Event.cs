namespace MSForms
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(ImageEvents), typeof(ImageEvents_EventProvider))]
    [ComVisible(false)]
    public interface ImageEvents_Event
    {
        event ImageEvents_BeforeDragOverEventHandler BeforeDragOver;

        event ImageEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;

        event ImageEvents_ClickEventHandler Click;

        event ImageEvents_DblClickEventHandler DblClick;

        event ImageEvents_ErrorEventHandler Error;

        event ImageEvents_MouseDownEventHandler MouseDown;

        event ImageEvents_MouseMoveEventHandler MouseMove;

        event ImageEvents_MouseUpEventHandler MouseUp;
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ImageEvents_SinkHelper : ImageEvents
    {
        public ImageEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;
        public ImageEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;
        public ImageEvents_ClickEventHandler m_ClickDelegate;
        public ImageEvents_DblClickEventHandler m_DblClickDelegate;
        public ImageEvents_ErrorEventHandler m_ErrorDelegate;
        public ImageEvents_MouseDownEventHandler m_MouseDownDelegate;
        public ImageEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public ImageEvents_MouseUpEventHandler m_MouseUpDelegate;
        public int m_dwCookie;

        internal ImageEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }

        public void BeforeDragOver([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] fmDragState DragState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift)
        {
            if (this.m_BeforeDragOverDelegate != null)
            {
                this.m_BeforeDragOverDelegate(Cancel, Data, X, Y, DragState, Effect, Shift);
            }
        }

        public void BeforeDropOrPaste([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel, [System.Runtime.InteropServices.In()] fmAction Action, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataObject Data, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnEffect Effect, [System.Runtime.InteropServices.In()] System.Int16 Shift)
        {
            if (this.m_BeforeDropOrPasteDelegate != null)
            {
                this.m_BeforeDropOrPasteDelegate(Cancel, Action, Data, X, Y, Effect, Shift);
            }
        }

        public void Click()
        {
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }

        public void DblClick([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean Cancel)
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate(Cancel);
            }
        }

        public void Error([System.Runtime.InteropServices.In()] System.Int16 Number, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnString Description, [System.Runtime.InteropServices.In()] int SCode, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Source, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string HelpFile, [System.Runtime.InteropServices.In()] int HelpContext, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ReturnBoolean CancelDisplay)
        {
            if (this.m_ErrorDelegate != null)
            {
                this.m_ErrorDelegate(Number, Description, SCode, Source, HelpFile, HelpContext, CancelDisplay);
            }
        }

        public void MouseDown([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y)
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(Button, Shift, X, Y);
            }
        }

        public void MouseMove([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate(Button, Shift, X, Y);
            }
        }

        public void MouseUp([System.Runtime.InteropServices.In()] System.Int16 Button, [System.Runtime.InteropServices.In()] System.Int16 Shift, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y)
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(Button, Shift, X, Y);
            }
        }
    }

    // Advises a ImageEvents_SinkHelper on the container's connection point for each handler added,
    // and unadvises it when the handler is removed; the connection point is released with
    // the last handler.
    internal sealed class ImageEvents_EventProvider : ImageEvents_Event, IDisposable
    {
        private UCOMIConnectionPoint m_ConnectionPoint;
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;

        public ImageEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid iIDEventsGuid = typeof(ImageEvents).GUID;
            this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
            this.m_ConnectionPoint = pCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        private void Advise(ImageEvents_SinkHelper helper)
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
        private void Unadvise(Predicate<ImageEvents_SinkHelper> carries)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    ImageEvents_SinkHelper helper = (ImageEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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

        public void add_BeforeDragOver(ImageEvents_BeforeDragOverEventHandler handler)
        {
            this.Advise(new ImageEvents_SinkHelper { m_BeforeDragOverDelegate = handler });
        }

        public void remove_BeforeDragOver(ImageEvents_BeforeDragOverEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDragOverDelegate != null && helper.m_BeforeDragOverDelegate.Equals(handler));
        }

        public void add_BeforeDropOrPaste(ImageEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Advise(new ImageEvents_SinkHelper { m_BeforeDropOrPasteDelegate = handler });
        }

        public void remove_BeforeDropOrPaste(ImageEvents_BeforeDropOrPasteEventHandler handler)
        {
            this.Unadvise(helper => helper.m_BeforeDropOrPasteDelegate != null && helper.m_BeforeDropOrPasteDelegate.Equals(handler));
        }

        public void add_Click(ImageEvents_ClickEventHandler handler)
        {
            this.Advise(new ImageEvents_SinkHelper { m_ClickDelegate = handler });
        }

        public void remove_Click(ImageEvents_ClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler));
        }

        public void add_DblClick(ImageEvents_DblClickEventHandler handler)
        {
            this.Advise(new ImageEvents_SinkHelper { m_DblClickDelegate = handler });
        }

        public void remove_DblClick(ImageEvents_DblClickEventHandler handler)
        {
            this.Unadvise(helper => helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler));
        }

        public void add_Error(ImageEvents_ErrorEventHandler handler)
        {
            this.Advise(new ImageEvents_SinkHelper { m_ErrorDelegate = handler });
        }

        public void remove_Error(ImageEvents_ErrorEventHandler handler)
        {
            this.Unadvise(helper => helper.m_ErrorDelegate != null && helper.m_ErrorDelegate.Equals(handler));
        }

        public void add_MouseDown(ImageEvents_MouseDownEventHandler handler)
        {
            this.Advise(new ImageEvents_SinkHelper { m_MouseDownDelegate = handler });
        }

        public void remove_MouseDown(ImageEvents_MouseDownEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler));
        }

        public void add_MouseMove(ImageEvents_MouseMoveEventHandler handler)
        {
            this.Advise(new ImageEvents_SinkHelper { m_MouseMoveDelegate = handler });
        }

        public void remove_MouseMove(ImageEvents_MouseMoveEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler));
        }

        public void add_MouseUp(ImageEvents_MouseUpEventHandler handler)
        {
            this.Advise(new ImageEvents_SinkHelper { m_MouseUpDelegate = handler });
        }

        public void remove_MouseUp(ImageEvents_MouseUpEventHandler handler)
        {
            this.Unadvise(helper => helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler));
        }

        event ImageEvents_BeforeDragOverEventHandler ImageEvents_Event.BeforeDragOver
        {
            add { this.add_BeforeDragOver(value); }
            remove { this.remove_BeforeDragOver(value); }
        }

        event ImageEvents_BeforeDropOrPasteEventHandler ImageEvents_Event.BeforeDropOrPaste
        {
            add { this.add_BeforeDropOrPaste(value); }
            remove { this.remove_BeforeDropOrPaste(value); }
        }

        event ImageEvents_ClickEventHandler ImageEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event ImageEvents_DblClickEventHandler ImageEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event ImageEvents_ErrorEventHandler ImageEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event ImageEvents_MouseDownEventHandler ImageEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event ImageEvents_MouseMoveEventHandler ImageEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event ImageEvents_MouseUpEventHandler ImageEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        public void Dispose()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ImageEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class ImageClass
    {
        public virtual extern event ImageEvents_BeforeDragOverEventHandler BeforeDragOver;
        public virtual extern event ImageEvents_BeforeDropOrPasteEventHandler BeforeDropOrPaste;
        public virtual extern event ImageEvents_ClickEventHandler Click;
        public virtual extern event ImageEvents_DblClickEventHandler DblClick;
        public virtual extern event ImageEvents_ErrorEventHandler Error;
        public virtual extern event ImageEvents_MouseDownEventHandler MouseDown;
        public virtual extern event ImageEvents_MouseMoveEventHandler MouseMove;
        public virtual extern event ImageEvents_MouseUpEventHandler MouseUp;
    }
}
