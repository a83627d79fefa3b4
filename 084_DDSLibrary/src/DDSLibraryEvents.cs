namespace DDSLibrary
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(ICombEvents), typeof(ICombEvents_EventProvider))]
    [ComVisible(false)]
    public interface ICombEvents_Event
    {
        event ICombEvents_KeyPressEventHandler KeyPress;

        event ICombEvents_ClickEventHandler Click;

        event ICombEvents_DblClickEventHandler DblClick;

        event ICombEvents_QueryStartDragEventHandler QueryStartDrag;
    }

    internal sealed partial class ICombEvents_EventProvider
    {
        event ICombEvents_KeyPressEventHandler ICombEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event ICombEvents_ClickEventHandler ICombEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event ICombEvents_DblClickEventHandler ICombEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event ICombEvents_QueryStartDragEventHandler ICombEvents_Event.QueryStartDrag
        {
            add { this.add_QueryStartDrag(value); }
            remove { this.remove_QueryStartDrag(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (ICombEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    [ComEventInterface(typeof(IDDSIconEvents), typeof(IDDSIconEvents_EventProvider))]
    [ComVisible(false)]
    public interface IDDSIconEvents_Event
    {
        event IDDSIconEvents_ClickEventHandler Click;
    }

    internal sealed partial class IDDSIconEvents_EventProvider
    {
        event IDDSIconEvents_ClickEventHandler IDDSIconEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IDDSIconEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    [ComEventInterface(typeof(IDDSLabelEvents), typeof(IDDSLabelEvents_EventProvider))]
    [ComVisible(false)]
    public interface IDDSLabelEvents_Event
    {
        event IDDSLabelEvents_OnRightClickEventHandler OnRightClick;

        event IDDSLabelEvents_TextChangedByUserEventHandler TextChangedByUser;
    }

    internal sealed partial class IDDSLabelEvents_EventProvider
    {
        event IDDSLabelEvents_OnRightClickEventHandler IDDSLabelEvents_Event.OnRightClick
        {
            add { this.add_OnRightClick(value); }
            remove { this.remove_OnRightClick(value); }
        }

        event IDDSLabelEvents_TextChangedByUserEventHandler IDDSLabelEvents_Event.TextChangedByUser
        {
            add { this.add_TextChangedByUser(value); }
            remove { this.remove_TextChangedByUser(value); }
        }
    }

    [ComEventInterface(typeof(IDdsSurfaceEventControl), typeof(IDdsSurfaceEventControl_EventProvider))]
    [ComVisible(false)]
    public interface IDdsSurfaceEventControl_Event
    {
        event IDdsSurfaceEventControl_DDS_NotifyDragVisualizationEventHandler DDS_NotifyDragVisualization;

        event IDdsSurfaceEventControl_NotifySelectionChangesCompleteEventHandler NotifySelectionChangesComplete;

        event IDdsSurfaceEventControl_DDS_ZoomEventHandler DDS_Zoom;

        event IDdsSurfaceEventControl_NotifySelectionChangeEventHandler NotifySelectionChange;

        event IDdsSurfaceEventControl_DDS_NotifyStartControlPastingEventHandler DDS_NotifyStartControlPasting;

        event IDdsSurfaceEventControl_DDS_RequestControlPasteEventHandler DDS_RequestControlPaste;

        event IDdsSurfaceEventControl_DDS_NotifyEndControlPastingEventHandler DDS_NotifyEndControlPasting;

        event IDdsSurfaceEventControl_DDS_OverrideControlDragEventHandler DDS_OverrideControlDrag;

        event IDdsSurfaceEventControl_FormDoubleClickEventHandler FormDoubleClick;

        event IDdsSurfaceEventControl_FormRightClickConnectorEventHandler FormRightClickConnector;

        event IDdsSurfaceEventControl_FormRightClickEventHandler FormRightClick;

        event IDdsSurfaceEventControl_DDS_DropEventHandler DDS_Drop;

        event IDdsSurfaceEventControl_DDS_DragLeaveEventHandler DDS_DragLeave;

        event IDdsSurfaceEventControl_DDS_DragOverEventHandler DDS_DragOver;

        event IDdsSurfaceEventControl_DDS_DragEnterEventHandler DDS_DragEnter;

        event IDdsSurfaceEventControl_RequestControlMoveEventHandler RequestControlMove;

        event IDdsSurfaceEventControl_RequestDropEventHandler RequestDrop;

        event IDdsSurfaceEventControl_RequestGroupDeletedEventHandler RequestGroupDeleted;

        event IDdsSurfaceEventControl_NotifyGroupDeletedEventHandler NotifyGroupDeleted;

        event IDdsSurfaceEventControl_NotifyControlDeletedEventHandler NotifyControlDeleted;

        event IDdsSurfaceEventControl_RequestControlDeletedEventHandler RequestControlDeleted;

        event IDdsSurfaceEventControl_NotifyControlCreatedEventHandler NotifyControlCreated;
    }

    internal sealed partial class IDdsSurfaceEventControl_EventProvider
    {
        event IDdsSurfaceEventControl_DDS_NotifyDragVisualizationEventHandler IDdsSurfaceEventControl_Event.DDS_NotifyDragVisualization
        {
            add { this.add_DDS_NotifyDragVisualization(value); }
            remove { this.remove_DDS_NotifyDragVisualization(value); }
        }

        event IDdsSurfaceEventControl_NotifySelectionChangesCompleteEventHandler IDdsSurfaceEventControl_Event.NotifySelectionChangesComplete
        {
            add { this.add_NotifySelectionChangesComplete(value); }
            remove { this.remove_NotifySelectionChangesComplete(value); }
        }

        event IDdsSurfaceEventControl_DDS_ZoomEventHandler IDdsSurfaceEventControl_Event.DDS_Zoom
        {
            add { this.add_DDS_Zoom(value); }
            remove { this.remove_DDS_Zoom(value); }
        }

        event IDdsSurfaceEventControl_NotifySelectionChangeEventHandler IDdsSurfaceEventControl_Event.NotifySelectionChange
        {
            add { this.add_NotifySelectionChange(value); }
            remove { this.remove_NotifySelectionChange(value); }
        }

        event IDdsSurfaceEventControl_DDS_NotifyStartControlPastingEventHandler IDdsSurfaceEventControl_Event.DDS_NotifyStartControlPasting
        {
            add { this.add_DDS_NotifyStartControlPasting(value); }
            remove { this.remove_DDS_NotifyStartControlPasting(value); }
        }

        event IDdsSurfaceEventControl_DDS_RequestControlPasteEventHandler IDdsSurfaceEventControl_Event.DDS_RequestControlPaste
        {
            add { this.add_DDS_RequestControlPaste(value); }
            remove { this.remove_DDS_RequestControlPaste(value); }
        }

        event IDdsSurfaceEventControl_DDS_NotifyEndControlPastingEventHandler IDdsSurfaceEventControl_Event.DDS_NotifyEndControlPasting
        {
            add { this.add_DDS_NotifyEndControlPasting(value); }
            remove { this.remove_DDS_NotifyEndControlPasting(value); }
        }

        event IDdsSurfaceEventControl_DDS_OverrideControlDragEventHandler IDdsSurfaceEventControl_Event.DDS_OverrideControlDrag
        {
            add { this.add_DDS_OverrideControlDrag(value); }
            remove { this.remove_DDS_OverrideControlDrag(value); }
        }

        event IDdsSurfaceEventControl_FormDoubleClickEventHandler IDdsSurfaceEventControl_Event.FormDoubleClick
        {
            add { this.add_FormDoubleClick(value); }
            remove { this.remove_FormDoubleClick(value); }
        }

        event IDdsSurfaceEventControl_FormRightClickConnectorEventHandler IDdsSurfaceEventControl_Event.FormRightClickConnector
        {
            add { this.add_FormRightClickConnector(value); }
            remove { this.remove_FormRightClickConnector(value); }
        }

        event IDdsSurfaceEventControl_FormRightClickEventHandler IDdsSurfaceEventControl_Event.FormRightClick
        {
            add { this.add_FormRightClick(value); }
            remove { this.remove_FormRightClick(value); }
        }

        event IDdsSurfaceEventControl_DDS_DropEventHandler IDdsSurfaceEventControl_Event.DDS_Drop
        {
            add { this.add_DDS_Drop(value); }
            remove { this.remove_DDS_Drop(value); }
        }

        event IDdsSurfaceEventControl_DDS_DragLeaveEventHandler IDdsSurfaceEventControl_Event.DDS_DragLeave
        {
            add { this.add_DDS_DragLeave(value); }
            remove { this.remove_DDS_DragLeave(value); }
        }

        event IDdsSurfaceEventControl_DDS_DragOverEventHandler IDdsSurfaceEventControl_Event.DDS_DragOver
        {
            add { this.add_DDS_DragOver(value); }
            remove { this.remove_DDS_DragOver(value); }
        }

        event IDdsSurfaceEventControl_DDS_DragEnterEventHandler IDdsSurfaceEventControl_Event.DDS_DragEnter
        {
            add { this.add_DDS_DragEnter(value); }
            remove { this.remove_DDS_DragEnter(value); }
        }

        event IDdsSurfaceEventControl_RequestControlMoveEventHandler IDdsSurfaceEventControl_Event.RequestControlMove
        {
            add { this.add_RequestControlMove(value); }
            remove { this.remove_RequestControlMove(value); }
        }

        event IDdsSurfaceEventControl_RequestDropEventHandler IDdsSurfaceEventControl_Event.RequestDrop
        {
            add { this.add_RequestDrop(value); }
            remove { this.remove_RequestDrop(value); }
        }

        event IDdsSurfaceEventControl_RequestGroupDeletedEventHandler IDdsSurfaceEventControl_Event.RequestGroupDeleted
        {
            add { this.add_RequestGroupDeleted(value); }
            remove { this.remove_RequestGroupDeleted(value); }
        }

        event IDdsSurfaceEventControl_NotifyGroupDeletedEventHandler IDdsSurfaceEventControl_Event.NotifyGroupDeleted
        {
            add { this.add_NotifyGroupDeleted(value); }
            remove { this.remove_NotifyGroupDeleted(value); }
        }

        event IDdsSurfaceEventControl_NotifyControlDeletedEventHandler IDdsSurfaceEventControl_Event.NotifyControlDeleted
        {
            add { this.add_NotifyControlDeleted(value); }
            remove { this.remove_NotifyControlDeleted(value); }
        }

        event IDdsSurfaceEventControl_RequestControlDeletedEventHandler IDdsSurfaceEventControl_Event.RequestControlDeleted
        {
            add { this.add_RequestControlDeleted(value); }
            remove { this.remove_RequestControlDeleted(value); }
        }

        event IDdsSurfaceEventControl_NotifyControlCreatedEventHandler IDdsSurfaceEventControl_Event.NotifyControlCreated
        {
            add { this.add_NotifyControlCreated(value); }
            remove { this.remove_NotifyControlCreated(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IDdsSurfaceEventControl_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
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

    [ComEventInterface(typeof(IDdsSurfaceEventLayout), typeof(IDdsSurfaceEventLayout_EventProvider))]
    [ComVisible(false)]
    public interface IDdsSurfaceEventLayout_Event
    {
        event IDdsSurfaceEventLayout_NotifyLayoutCompletedEventHandler NotifyLayoutCompleted;

        event IDdsSurfaceEventLayout_RequestContinueLayoutEventHandler RequestContinueLayout;

        event IDdsSurfaceEventLayout_RequestLayoutEventHandler RequestLayout;
    }

    internal sealed partial class IDdsSurfaceEventLayout_EventProvider
    {
        event IDdsSurfaceEventLayout_NotifyLayoutCompletedEventHandler IDdsSurfaceEventLayout_Event.NotifyLayoutCompleted
        {
            add { this.add_NotifyLayoutCompleted(value); }
            remove { this.remove_NotifyLayoutCompleted(value); }
        }

        event IDdsSurfaceEventLayout_RequestContinueLayoutEventHandler IDdsSurfaceEventLayout_Event.RequestContinueLayout
        {
            add { this.add_RequestContinueLayout(value); }
            remove { this.remove_RequestContinueLayout(value); }
        }

        event IDdsSurfaceEventLayout_RequestLayoutEventHandler IDdsSurfaceEventLayout_Event.RequestLayout
        {
            add { this.add_RequestLayout(value); }
            remove { this.remove_RequestLayout(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IDdsSurfaceEventLayout_SinkHelper helper in this.m_aEventSinkHelpers)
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

    [ComEventInterface(typeof(IPolylineEvents), typeof(IPolylineEvents_EventProvider))]
    [ComVisible(false)]
    public interface IPolylineEvents_Event
    {
        event IPolylineEvents_KeyPressEventHandler KeyPress;

        event IPolylineEvents_ClickEventHandler Click;

        event IPolylineEvents_DblClickEventHandler DblClick;

        event IPolylineEvents_QueryStartDragEventHandler QueryStartDrag;
    }

    internal sealed partial class IPolylineEvents_EventProvider
    {
        event IPolylineEvents_KeyPressEventHandler IPolylineEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event IPolylineEvents_ClickEventHandler IPolylineEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event IPolylineEvents_DblClickEventHandler IPolylineEvents_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event IPolylineEvents_QueryStartDragEventHandler IPolylineEvents_Event.QueryStartDrag
        {
            add { this.add_QueryStartDrag(value); }
            remove { this.remove_QueryStartDrag(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IPolylineEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class CombClass
    {
        public virtual extern event ICombEvents_KeyPressEventHandler KeyPress;

        public virtual extern event ICombEvents_ClickEventHandler Click;

        public virtual extern event ICombEvents_DblClickEventHandler DblClick;

        public virtual extern event ICombEvents_QueryStartDragEventHandler QueryStartDrag;
    }

    public partial class DDSIconClass
    {
        public virtual extern event IDDSIconEvents_ClickEventHandler Click;
    }

    public partial class DDSLabelClass
    {
        public virtual extern event IDDSLabelEvents_OnRightClickEventHandler OnRightClick;

        public virtual extern event IDDSLabelEvents_TextChangedByUserEventHandler TextChangedByUser;
    }

    public partial class IDdsSurfaceClass
    {
        public virtual extern event IDdsSurfaceEventControl_DDS_NotifyDragVisualizationEventHandler DDS_NotifyDragVisualization;

        public virtual extern event IDdsSurfaceEventControl_NotifySelectionChangesCompleteEventHandler NotifySelectionChangesComplete;

        public virtual extern event IDdsSurfaceEventControl_DDS_ZoomEventHandler DDS_Zoom;

        public virtual extern event IDdsSurfaceEventControl_NotifySelectionChangeEventHandler NotifySelectionChange;

        public virtual extern event IDdsSurfaceEventControl_DDS_NotifyStartControlPastingEventHandler DDS_NotifyStartControlPasting;

        public virtual extern event IDdsSurfaceEventControl_DDS_RequestControlPasteEventHandler DDS_RequestControlPaste;

        public virtual extern event IDdsSurfaceEventControl_DDS_NotifyEndControlPastingEventHandler DDS_NotifyEndControlPasting;

        public virtual extern event IDdsSurfaceEventControl_DDS_OverrideControlDragEventHandler DDS_OverrideControlDrag;

        public virtual extern event IDdsSurfaceEventControl_FormDoubleClickEventHandler FormDoubleClick;

        public virtual extern event IDdsSurfaceEventControl_FormRightClickConnectorEventHandler FormRightClickConnector;

        public virtual extern event IDdsSurfaceEventControl_FormRightClickEventHandler FormRightClick;

        public virtual extern event IDdsSurfaceEventControl_DDS_DropEventHandler DDS_Drop;

        public virtual extern event IDdsSurfaceEventControl_DDS_DragLeaveEventHandler DDS_DragLeave;

        public virtual extern event IDdsSurfaceEventControl_DDS_DragOverEventHandler DDS_DragOver;

        public virtual extern event IDdsSurfaceEventControl_DDS_DragEnterEventHandler DDS_DragEnter;

        public virtual extern event IDdsSurfaceEventControl_RequestControlMoveEventHandler RequestControlMove;

        public virtual extern event IDdsSurfaceEventControl_RequestDropEventHandler RequestDrop;

        public virtual extern event IDdsSurfaceEventControl_RequestGroupDeletedEventHandler RequestGroupDeleted;

        public virtual extern event IDdsSurfaceEventControl_NotifyGroupDeletedEventHandler NotifyGroupDeleted;

        public virtual extern event IDdsSurfaceEventControl_NotifyControlDeletedEventHandler NotifyControlDeleted;

        public virtual extern event IDdsSurfaceEventControl_RequestControlDeletedEventHandler RequestControlDeleted;

        public virtual extern event IDdsSurfaceEventControl_NotifyControlCreatedEventHandler NotifyControlCreated;

        public virtual extern event IDdsSurfaceEventLayout_NotifyLayoutCompletedEventHandler NotifyLayoutCompleted;

        public virtual extern event IDdsSurfaceEventLayout_RequestContinueLayoutEventHandler RequestContinueLayout;

        public virtual extern event IDdsSurfaceEventLayout_RequestLayoutEventHandler RequestLayout;
    }

    public partial class PolylineClass
    {
        public virtual extern event IPolylineEvents_KeyPressEventHandler KeyPress;

        public virtual extern event IPolylineEvents_ClickEventHandler Click;

        public virtual extern event IPolylineEvents_DblClickEventHandler DblClick;

        public virtual extern event IPolylineEvents_QueryStartDragEventHandler QueryStartDrag;
    }

    // The coclass interfaces carry the Guid of their coclass's default interface.
    [ComImport]
    [CoClass(typeof(CombClass))]
    [Guid("AB36DE64-2BF4-11CE-AB3C-00AA004404FB")]
    public interface Comb : IComb, ICombEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(DDSIconClass))]
    [Guid("A92CC3EE-E7C4-11CE-A47B-00AA005119FB")]
    public interface DDSIcon : IDDSIcon, IDDSIconEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(DDSLabelClass))]
    [Guid("9FB66BE5-B25C-11CF-BAA8-00AA00A20430")]
    public interface DDSLabel : IDDSLabel, IDDSLabelEvents_Event
    {
    }

    [ComImport]
    [CoClass(typeof(IDdsSurfaceClass))]
    [Guid("AB36DE44-2BF4-11CE-AB3C-00AA004404FB")]
    public interface IDdsSurface : IDdsMethods, IDdsSurfaceEventControl_Event, IDdsSurfaceEventLayout_Event
    {
    }

    [ComImport]
    [CoClass(typeof(PolylineClass))]
    [Guid("AB36DE5E-2BF4-11CE-AB3C-00AA004404FB")]
    public interface Polyline : IPolyline, IPolylineEvents_Event
    {
    }

    // IDdsSurfaceClass's property interface: the code gives no Guid or members for it.
    public interface IDdsProperties
    {
    }
}
