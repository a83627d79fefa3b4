namespace ComCtl3
{
    using System;
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(__CoolBar), typeof(__CoolBar_EventProvider))]
    [ComVisible(false)]
    public interface __CoolBar_Event
    {
        event __CoolBar_HeightChangedEventHandler HeightChanged;

        event __CoolBar_DblClickEventHandler DblClick;

        event __CoolBar_ClickEventHandler Click;

        event __CoolBar_MouseUpEventHandler MouseUp;

        event __CoolBar_MouseDownEventHandler MouseDown;

        event __CoolBar_MouseMoveEventHandler MouseMove;

        event __CoolBar_ResizeEventHandler Resize;

        event __CoolBar_OLEStartDragEventHandler OLEStartDrag;

        event __CoolBar_OLESetDataEventHandler OLESetData;

        event __CoolBar_OLEGiveFeedbackEventHandler OLEGiveFeedback;

        event __CoolBar_OLEDragOverEventHandler OLEDragOver;

        event __CoolBar_OLEDragDropEventHandler OLEDragDrop;

        event __CoolBar_OLECompleteDragEventHandler OLECompleteDrag;
    }

    internal sealed partial class __CoolBar_EventProvider
    {
        event __CoolBar_HeightChangedEventHandler __CoolBar_Event.HeightChanged
        {
            add { this.add_HeightChanged(value); }
            remove { this.remove_HeightChanged(value); }
        }

        event __CoolBar_DblClickEventHandler __CoolBar_Event.DblClick
        {
            add { this.add_DblClick(value); }
            remove { this.remove_DblClick(value); }
        }

        event __CoolBar_ClickEventHandler __CoolBar_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event __CoolBar_MouseUpEventHandler __CoolBar_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event __CoolBar_MouseDownEventHandler __CoolBar_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event __CoolBar_MouseMoveEventHandler __CoolBar_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event __CoolBar_ResizeEventHandler __CoolBar_Event.Resize
        {
            add { this.add_Resize(value); }
            remove { this.remove_Resize(value); }
        }

        event __CoolBar_OLEStartDragEventHandler __CoolBar_Event.OLEStartDrag
        {
            add { this.add_OLEStartDrag(value); }
            remove { this.remove_OLEStartDrag(value); }
        }

        event __CoolBar_OLESetDataEventHandler __CoolBar_Event.OLESetData
        {
            add { this.add_OLESetData(value); }
            remove { this.remove_OLESetData(value); }
        }

        event __CoolBar_OLEGiveFeedbackEventHandler __CoolBar_Event.OLEGiveFeedback
        {
            add { this.add_OLEGiveFeedback(value); }
            remove { this.remove_OLEGiveFeedback(value); }
        }

        event __CoolBar_OLEDragOverEventHandler __CoolBar_Event.OLEDragOver
        {
            add { this.add_OLEDragOver(value); }
            remove { this.remove_OLEDragOver(value); }
        }

        event __CoolBar_OLEDragDropEventHandler __CoolBar_Event.OLEDragDrop
        {
            add { this.add_OLEDragDrop(value); }
            remove { this.remove_OLEDragDrop(value); }
        }

        event __CoolBar_OLECompleteDragEventHandler __CoolBar_Event.OLECompleteDrag
        {
            add { this.add_OLECompleteDrag(value); }
            remove { this.remove_OLECompleteDrag(value); }
        }

        // Dispose reaches this through object.Finalize: unadvise every sink, release the point.
        ~__CoolBar_EventProvider()
        {
            try
            {
                lock (this)
                {
                    if (m_ConnectionPoint != null)
                    {
                        foreach (__CoolBar_SinkHelper helper in m_aEventSinkHelpers)
                        {
                            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        }
                        Marshal.ReleaseComObject(m_ConnectionPoint);
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                    }
                }
            }
            catch (Exception)
            {
            }
        }
    }

    // The coclass interfaces carry the Guid of their coclass's default interface.
    [ComImport]
    [CoClass(typeof(CoolBarClass))]
    [Guid("38911D91-E448-11D0-84A3-00DD01104159")]
    public interface CoolBar : _CoolBar, __CoolBar_Event
    {
    }

    [ComImport]
    [CoClass(typeof(CoolBarPageClass))]
    [Guid("38911D8D-E448-11D0-84A3-00DD01104159")]
    public interface CoolBarPage : _CoolBarPage
    {
    }

    [ComImport]
    [CoClass(typeof(BandsPageClass))]
    [Guid("38911D8F-E448-11D0-84A3-00DD01104159")]
    public interface BandsPage : _BandsPage
    {
    }

    [ComImport]
    [CoClass(typeof(BandClass))]
    [Guid("38911D87-E448-11D0-84A3-00DD01104159")]
    public interface Band : _Band
    {
    }

    [ComImport]
    [CoClass(typeof(BandsClass))]
    [Guid("38911D8A-E448-11D0-84A3-00DD01104159")]
    public interface Bands : _Bands
    {
    }

    public partial class CoolBarClass
    {
        public virtual extern event __CoolBar_HeightChangedEventHandler HeightChanged;

        public virtual extern event __CoolBar_DblClickEventHandler DblClick;

        public virtual extern event __CoolBar_ClickEventHandler Click;

        public virtual extern event __CoolBar_MouseUpEventHandler MouseUp;

        public virtual extern event __CoolBar_MouseDownEventHandler MouseDown;

        public virtual extern event __CoolBar_MouseMoveEventHandler MouseMove;

        public virtual extern event __CoolBar_ResizeEventHandler Resize;

        public virtual extern event __CoolBar_OLEStartDragEventHandler OLEStartDrag;

        public virtual extern event __CoolBar_OLESetDataEventHandler OLESetData;

        public virtual extern event __CoolBar_OLEGiveFeedbackEventHandler OLEGiveFeedback;

        public virtual extern event __CoolBar_OLEDragOverEventHandler OLEDragOver;

        public virtual extern event __CoolBar_OLEDragDropEventHandler OLEDragDrop;

        public virtual extern event __CoolBar_OLECompleteDragEventHandler OLECompleteDrag;
    }
}
