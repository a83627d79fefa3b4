namespace IEScriptObjectModel {
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(IOmWindowEvents), typeof(IOmWindowEvents_EventProvider))]
    [ComVisible(false)]
    public interface IOmWindowEvents_Event
    {
        event IOmWindowEvents_onLoadEventHandler onLoad;

        event IOmWindowEvents_onParseCompleteEventHandler onParseComplete;

        event IOmWindowEvents_onUnloadEventHandler onUnload;
    }

    [ComEventInterface(typeof(IOmFormEvents), typeof(IOmFormEvents_EventProvider))]
    [ComVisible(false)]
    public interface IOmFormEvents_Event
    {
        event IOmFormEvents_onSubmitEventHandler onSubmit;
    }

    [ComEventInterface(typeof(IOmLinkEvents), typeof(IOmLinkEvents_EventProvider))]
    [ComVisible(false)]
    public interface IOmLinkEvents_Event
    {
        event IOmLinkEvents_MouseMoveEventHandler MouseMove;

        event IOmLinkEvents_onClickEventHandler onClick;

        event IOmLinkEvents_onMouseOverEventHandler onMouseOver;
    }

    // Element interfaces that the anchor and link collections hand out; the code gives them no
    // class, Guid or members.
    public interface IOmAnchor_Class
    {
    }

    public interface IOmLink_Class
    {
    }

    // Coclass interfaces: each carries its default interface's Guid and names its class.
    [ComImport]
    [Guid("163BB1EA-6E00-11CF-837A-48DC04C10000")]
    [CoClass(typeof(IOmAnchorsCollection_ClassClass))]
    public interface IOmAnchorsCollection_Class : IOmAnchorsCollection
    {
    }

    [ComImport]
    [Guid("D48A6EC8-6A4A-11CF-94A7-444553540000")]
    [CoClass(typeof(IOmDocument_classClass))]
    public interface IOmDocument_class : IOmDocument
    {
    }

    [ComImport]
    [Guid("0D04D289-6BEC-11CF-8B97-00AA00476DA6")]
    [CoClass(typeof(IOmElementsCollection_ClassClass))]
    public interface IOmElementsCollection_Class : IOmElementsCollection
    {
    }

    [ComImport]
    [Guid("0D04D283-6BEC-11CF-8B97-00AA00476DA6")]
    [CoClass(typeof(IOmForm_ClassClass))]
    public interface IOmForm_Class : IOmForm, IOmFormEvents_Event
    {
    }

    [ComImport]
    [Guid("0D04D286-6BEC-11CF-8B97-00AA00476DA6")]
    [CoClass(typeof(IOmFormsCollection_ClassClass))]
    public interface IOmFormsCollection_Class : IOmFormsCollection
    {
    }

    [ComImport]
    [Guid("CC95F7C0-83EA-11CF-9FA7-00AA006C42C4")]
    [CoClass(typeof(IOmFramesCollection_classClass))]
    public interface IOmFramesCollection_class : IOmFramesCollection
    {
    }

    [ComImport]
    [Guid("FECEAAA2-8405-11CF-8BA1-00AA00476DA6")]
    [CoClass(typeof(IOmHistory_classClass))]
    public interface IOmHistory_class : IOmHistory
    {
    }

    [ComImport]
    [Guid("163BB1E8-6E00-11CF-837A-48DC04C10000")]
    [CoClass(typeof(IOmLinksCollection_ClassClass))]
    public interface IOmLinksCollection_Class : IOmLinksCollection
    {
    }

    [ComImport]
    [Guid("163BB1E0-6E00-11CF-837A-48DC04C10000")]
    [CoClass(typeof(IOmLocation_ClassClass))]
    public interface IOmLocation_Class : IOmLocation
    {
    }

    [ComImport]
    [Guid("BCC5AF22-7300-11CF-8F20-00805F2CD064")]
    [CoClass(typeof(IOmRadioButtonGroup_ClassClass))]
    public interface IOmRadioButtonGroup_Class : IOmRadioButtonGroup
    {
    }

    [ComImport]
    [Guid("D48A6EC4-6A4A-11CF-94A7-444553540000")]
    [CoClass(typeof(IOmWindow_classClass))]
    public interface IOmWindow_class : IOmWindow, IOmWindowEvents_Event
    {
    }

    public partial class IOmWindow_classClass
    {
        public virtual extern event IOmWindowEvents_onLoadEventHandler onLoad;
        public virtual extern event IOmWindowEvents_onParseCompleteEventHandler onParseComplete;
        public virtual extern event IOmWindowEvents_onUnloadEventHandler onUnload;
    }

    public partial class IOmForm_ClassClass
    {
        public virtual extern event IOmFormEvents_onSubmitEventHandler onSubmit;
    }

    internal sealed partial class IOmWindowEvents_EventProvider
    {
        event IOmWindowEvents_onLoadEventHandler IOmWindowEvents_Event.onLoad
        {
            add { this.add_onLoad(value); }
            remove { this.remove_onLoad(value); }
        }

        event IOmWindowEvents_onParseCompleteEventHandler IOmWindowEvents_Event.onParseComplete
        {
            add { this.add_onParseComplete(value); }
            remove { this.remove_onParseComplete(value); }
        }

        event IOmWindowEvents_onUnloadEventHandler IOmWindowEvents_Event.onUnload
        {
            add { this.add_onUnload(value); }
            remove { this.remove_onUnload(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IOmWindowEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class IOmFormEvents_EventProvider
    {
        event IOmFormEvents_onSubmitEventHandler IOmFormEvents_Event.onSubmit
        {
            add { this.add_onSubmit(value); }
            remove { this.remove_onSubmit(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IOmFormEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    internal sealed partial class IOmLinkEvents_EventProvider
    {
        event IOmLinkEvents_MouseMoveEventHandler IOmLinkEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event IOmLinkEvents_onClickEventHandler IOmLinkEvents_Event.onClick
        {
            add { this.add_onClick(value); }
            remove { this.remove_onClick(value); }
        }

        event IOmLinkEvents_onMouseOverEventHandler IOmLinkEvents_Event.onMouseOver
        {
            add { this.add_onMouseOver(value); }
            remove { this.remove_onMouseOver(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IOmLinkEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
