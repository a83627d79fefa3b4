namespace AlroTec
{
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(_IZenvodorIRViewerEvents), typeof(_IZenvodorIRViewerEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IZenvodorIRViewerEvents_Event
    {
        event _IZenvodorIRViewerEvents_ImageUpdatedEventHandler ImageUpdated;

        event _IZenvodorIRViewerEvents_AnalysisUpdatedEventHandler AnalysisUpdated;

        event _IZenvodorIRViewerEvents_RightClickEventHandler RightClick;

        event _IZenvodorIRViewerEvents_MouseWheelEventHandler MouseWheel;

        event _IZenvodorIRViewerEvents_LeftClickEventHandler LeftClick;

        event _IZenvodorIRViewerEvents_DoubleClickEventHandler DoubleClick;

        event _IZenvodorIRViewerEvents_FlyingSpotChangedEventHandler FlyingSpotChanged;

        event _IZenvodorIRViewerEvents_DrawToolChangedEventHandler DrawToolChanged;
    }

    // The events the class raises through _IZenvodorIRViewerEvents, bound by the runtime.
    public partial class CZenvodorIRViewerClass
    {
        public virtual extern event _IZenvodorIRViewerEvents_ImageUpdatedEventHandler ImageUpdated;

        public virtual extern event _IZenvodorIRViewerEvents_AnalysisUpdatedEventHandler AnalysisUpdated;

        public virtual extern event _IZenvodorIRViewerEvents_RightClickEventHandler RightClick;

        public virtual extern event _IZenvodorIRViewerEvents_MouseWheelEventHandler MouseWheel;

        public virtual extern event _IZenvodorIRViewerEvents_LeftClickEventHandler LeftClick;

        public virtual extern event _IZenvodorIRViewerEvents_DoubleClickEventHandler DoubleClick;

        public virtual extern event _IZenvodorIRViewerEvents_FlyingSpotChangedEventHandler FlyingSpotChanged;

        public virtual extern event _IZenvodorIRViewerEvents_DrawToolChangedEventHandler DrawToolChanged;
    }

    internal sealed partial class _IZenvodorIRViewerEvents_EventProvider
    {
        event _IZenvodorIRViewerEvents_ImageUpdatedEventHandler _IZenvodorIRViewerEvents_Event.ImageUpdated
        {
            add { this.add_ImageUpdated(value); }
            remove { this.remove_ImageUpdated(value); }
        }

        event _IZenvodorIRViewerEvents_AnalysisUpdatedEventHandler _IZenvodorIRViewerEvents_Event.AnalysisUpdated
        {
            add { this.add_AnalysisUpdated(value); }
            remove { this.remove_AnalysisUpdated(value); }
        }

        event _IZenvodorIRViewerEvents_RightClickEventHandler _IZenvodorIRViewerEvents_Event.RightClick
        {
            add { this.add_RightClick(value); }
            remove { this.remove_RightClick(value); }
        }

        event _IZenvodorIRViewerEvents_MouseWheelEventHandler _IZenvodorIRViewerEvents_Event.MouseWheel
        {
            add { this.add_MouseWheel(value); }
            remove { this.remove_MouseWheel(value); }
        }

        event _IZenvodorIRViewerEvents_LeftClickEventHandler _IZenvodorIRViewerEvents_Event.LeftClick
        {
            add { this.add_LeftClick(value); }
            remove { this.remove_LeftClick(value); }
        }

        event _IZenvodorIRViewerEvents_DoubleClickEventHandler _IZenvodorIRViewerEvents_Event.DoubleClick
        {
            add { this.add_DoubleClick(value); }
            remove { this.remove_DoubleClick(value); }
        }

        event _IZenvodorIRViewerEvents_FlyingSpotChangedEventHandler _IZenvodorIRViewerEvents_Event.FlyingSpotChanged
        {
            add { this.add_FlyingSpotChanged(value); }
            remove { this.remove_FlyingSpotChanged(value); }
        }

        event _IZenvodorIRViewerEvents_DrawToolChangedEventHandler _IZenvodorIRViewerEvents_Event.DrawToolChanged
        {
            add { this.add_DrawToolChanged(value); }
            remove { this.remove_DrawToolChanged(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IZenvodorIRViewerEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
