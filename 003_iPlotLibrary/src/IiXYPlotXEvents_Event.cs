namespace iPlotLibrary
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    public delegate void IiXYPlotXEvents_OnClickEventHandler();

    public delegate void IiXYPlotXEvents_OnDblClickEventHandler();

    public delegate void IiXYPlotXEvents_OnMouseDownEventHandler(short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseMoveEventHandler(short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseUpEventHandler(short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnDataCursorChangeEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnXAxisSpanChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiXYPlotXEvents_OnXAxisMinChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiXYPlotXEvents_OnYAxisSpanChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiXYPlotXEvents_OnYAxisMinChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiXYPlotXEvents_OnXAxisCustomizeLabelEventHandler(int Index, double Value, ref string ALabel);

    public delegate void IiXYPlotXEvents_OnYAxisCustomizeLabelEventHandler(int Index, double Value, ref string ALabel);

    public delegate void IiXYPlotXEvents_OnBeforePrintEventHandler();

    public delegate void IiXYPlotXEvents_OnAfterPrintEventHandler();

    public delegate void IiXYPlotXEvents_OnClickDataPointEventHandler(int ChannelIndex, int DataIndex);

    public delegate void IiXYPlotXEvents_OnClickAnnotationEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnGotFocusChannelEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnGotFocusXAxisEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnGotFocusYAxisEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnGotFocusDataCursorEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnGotFocusDataViewEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnGotFocusLegendEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnLostFocusChannelEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnLostFocusXAxisEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnLostFocusYAxisEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnLostFocusDataCursorEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnLostFocusDataViewEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnLostFocusLegendEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnLimitLine1PositionChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiXYPlotXEvents_OnLimitLine2PositionChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiXYPlotXEvents_OnBeforeLoadPropertiesEventHandler();

    public delegate void IiXYPlotXEvents_OnAfterLoadPropertiesEventHandler();

    public delegate void IiXYPlotXEvents_OnBeforeZoomBoxEventHandler(ref int Left, ref int Top, ref int Right, ref int Bottom, ref bool Cancel);

    public delegate void IiXYPlotXEvents_OnAnnotationCoordinatesChangeEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnKeyPressEventHandler(ref short Key);

    public delegate void IiXYPlotXEvents_OnKeyDownEventHandler(ref short Key, short Shift);

    public delegate void IiXYPlotXEvents_OnKeyUpEventHandler(ref short Key, short Shift);

    public delegate void IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnGotFocusAnnotationEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnLostFocusAnnotationEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnPopupMenuChannelEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiXYPlotXEvents_OnPopupMenuXAxisEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiXYPlotXEvents_OnPopupMenuYAxisEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiXYPlotXEvents_OnPopupMenuDataCursorEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiXYPlotXEvents_OnPopupMenuDataViewEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiXYPlotXEvents_OnPopupMenuLegendEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiXYPlotXEvents_OnPopupMenuAnnotationEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiXYPlotXEvents_OnPopupMenuLimitEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiXYPlotXEvents_OnDataCursorCustomizeHintEventHandler(int Index, ref string AText);

    public delegate void IiXYPlotXEvents_OnClickXAxisEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnClickYAxisEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnClickDataViewEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnClickLegendEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnClickChannelEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnClickLimitEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnClickDataCursorEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnDblClickXAxisEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnDblClickYAxisEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnDblClickDataViewEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnDblClickLegendEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnDblClickChannelEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnDblClickLimitEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnDblClickDataCursorEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnDblClickDataPointEventHandler(int ChannelIndex, int DataIndex);

    public delegate void IiXYPlotXEvents_OnDblClickAnnotationEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnXAxisMinSpanChangeEventHandler(int Index, double OldMin, double OldSpan, double NewMin, double NewSpan);

    public delegate void IiXYPlotXEvents_OnYAxisMinSpanChangeEventHandler(int Index, double OldMin, double OldSpan, double NewMin, double NewSpan);

    public delegate void IiXYPlotXEvents_OnAfterSavePropertiesEventHandler();

    public delegate void IiXYPlotXEvents_OnAfterLoadDataEventHandler();

    public delegate void IiXYPlotXEvents_OnAfterSaveDataEventHandler();

    public delegate void IiXYPlotXEvents_OnAfterOpenEditorEventHandler();

    public delegate void IiXYPlotXEvents_OnAfterCloseEditorEventHandler();

    public delegate void IiXYPlotXEvents_OnBeforeDataCursorUpdateEventHandler(int Index);

    public delegate void IiXYPlotXEvents_OnXAxisCustomizeHintEventHandler(int Index, ref string AText);

    public delegate void IiXYPlotXEvents_OnYAxisCustomizeHintEventHandler(int Index, ref string AText);

    public delegate void IiXYPlotXEvents_OnToolBarCustomizeHintEventHandler(int Index, ref string AText);

    public delegate void IiXYPlotXEvents_OnMouseDownXAxisEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseDownYAxisEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseDownDataViewEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseDownLegendEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseDownChannelEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseDownLimitEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseDownDataCursorEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseDownAnnotationEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseUpXAxisEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseUpYAxisEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseUpDataViewEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseUpLegendEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseUpChannelEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseUpLimitEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseUpDataCursorEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseUpAnnotationEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseMoveXAxisEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseMoveYAxisEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseMoveDataViewEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseMoveLegendEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseMoveChannelEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseMoveLimitEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseMoveDataCursorEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnMouseMoveAnnotationEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiXYPlotXEvents_OnToolBarButtonClickEventHandler(int a, iPlotLibrary.TxiPlotToolBarButtonType b);

    // OnToolBarButtonClick is called on the sink helper only: the source interface has no such event.
    [ComEventInterface(typeof(IiXYPlotXEvents), typeof(IiXYPlotXEvents_EventProvider))]
    [ComVisible(false)]
    public interface IiXYPlotXEvents_Event
    {
        event IiXYPlotXEvents_OnClickEventHandler OnClick;

        event IiXYPlotXEvents_OnDblClickEventHandler OnDblClick;

        event IiXYPlotXEvents_OnMouseDownEventHandler OnMouseDown;

        event IiXYPlotXEvents_OnMouseMoveEventHandler OnMouseMove;

        event IiXYPlotXEvents_OnMouseUpEventHandler OnMouseUp;

        event IiXYPlotXEvents_OnDataCursorChangeEventHandler OnDataCursorChange;

        event IiXYPlotXEvents_OnXAxisSpanChangeEventHandler OnXAxisSpanChange;

        event IiXYPlotXEvents_OnXAxisMinChangeEventHandler OnXAxisMinChange;

        event IiXYPlotXEvents_OnYAxisSpanChangeEventHandler OnYAxisSpanChange;

        event IiXYPlotXEvents_OnYAxisMinChangeEventHandler OnYAxisMinChange;

        event IiXYPlotXEvents_OnXAxisCustomizeLabelEventHandler OnXAxisCustomizeLabel;

        event IiXYPlotXEvents_OnYAxisCustomizeLabelEventHandler OnYAxisCustomizeLabel;

        event IiXYPlotXEvents_OnBeforePrintEventHandler OnBeforePrint;

        event IiXYPlotXEvents_OnAfterPrintEventHandler OnAfterPrint;

        event IiXYPlotXEvents_OnClickDataPointEventHandler OnClickDataPoint;

        event IiXYPlotXEvents_OnClickAnnotationEventHandler OnClickAnnotation;

        event IiXYPlotXEvents_OnGotFocusChannelEventHandler OnGotFocusChannel;

        event IiXYPlotXEvents_OnGotFocusXAxisEventHandler OnGotFocusXAxis;

        event IiXYPlotXEvents_OnGotFocusYAxisEventHandler OnGotFocusYAxis;

        event IiXYPlotXEvents_OnGotFocusDataCursorEventHandler OnGotFocusDataCursor;

        event IiXYPlotXEvents_OnGotFocusDataViewEventHandler OnGotFocusDataView;

        event IiXYPlotXEvents_OnGotFocusLegendEventHandler OnGotFocusLegend;

        event IiXYPlotXEvents_OnLostFocusChannelEventHandler OnLostFocusChannel;

        event IiXYPlotXEvents_OnLostFocusXAxisEventHandler OnLostFocusXAxis;

        event IiXYPlotXEvents_OnLostFocusYAxisEventHandler OnLostFocusYAxis;

        event IiXYPlotXEvents_OnLostFocusDataCursorEventHandler OnLostFocusDataCursor;

        event IiXYPlotXEvents_OnLostFocusDataViewEventHandler OnLostFocusDataView;

        event IiXYPlotXEvents_OnLostFocusLegendEventHandler OnLostFocusLegend;

        event IiXYPlotXEvents_OnLimitLine1PositionChangeEventHandler OnLimitLine1PositionChange;

        event IiXYPlotXEvents_OnLimitLine2PositionChangeEventHandler OnLimitLine2PositionChange;

        event IiXYPlotXEvents_OnBeforeLoadPropertiesEventHandler OnBeforeLoadProperties;

        event IiXYPlotXEvents_OnAfterLoadPropertiesEventHandler OnAfterLoadProperties;

        event IiXYPlotXEvents_OnBeforeZoomBoxEventHandler OnBeforeZoomBox;

        event IiXYPlotXEvents_OnAnnotationCoordinatesChangeEventHandler OnAnnotationCoordinatesChange;

        event IiXYPlotXEvents_OnKeyPressEventHandler OnKeyPress;

        event IiXYPlotXEvents_OnKeyDownEventHandler OnKeyDown;

        event IiXYPlotXEvents_OnKeyUpEventHandler OnKeyUp;

        event IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler OnAnnotationCoordinatesChangeFinished;

        event IiXYPlotXEvents_OnGotFocusAnnotationEventHandler OnGotFocusAnnotation;

        event IiXYPlotXEvents_OnLostFocusAnnotationEventHandler OnLostFocusAnnotation;

        event IiXYPlotXEvents_OnPopupMenuChannelEventHandler OnPopupMenuChannel;

        event IiXYPlotXEvents_OnPopupMenuXAxisEventHandler OnPopupMenuXAxis;

        event IiXYPlotXEvents_OnPopupMenuYAxisEventHandler OnPopupMenuYAxis;

        event IiXYPlotXEvents_OnPopupMenuDataCursorEventHandler OnPopupMenuDataCursor;

        event IiXYPlotXEvents_OnPopupMenuDataViewEventHandler OnPopupMenuDataView;

        event IiXYPlotXEvents_OnPopupMenuLegendEventHandler OnPopupMenuLegend;

        event IiXYPlotXEvents_OnPopupMenuAnnotationEventHandler OnPopupMenuAnnotation;

        event IiXYPlotXEvents_OnPopupMenuLimitEventHandler OnPopupMenuLimit;

        event IiXYPlotXEvents_OnDataCursorCustomizeHintEventHandler OnDataCursorCustomizeHint;

        event IiXYPlotXEvents_OnClickXAxisEventHandler OnClickXAxis;

        event IiXYPlotXEvents_OnClickYAxisEventHandler OnClickYAxis;

        event IiXYPlotXEvents_OnClickDataViewEventHandler OnClickDataView;

        event IiXYPlotXEvents_OnClickLegendEventHandler OnClickLegend;

        event IiXYPlotXEvents_OnClickChannelEventHandler OnClickChannel;

        event IiXYPlotXEvents_OnClickLimitEventHandler OnClickLimit;

        event IiXYPlotXEvents_OnClickDataCursorEventHandler OnClickDataCursor;

        event IiXYPlotXEvents_OnDblClickXAxisEventHandler OnDblClickXAxis;

        event IiXYPlotXEvents_OnDblClickYAxisEventHandler OnDblClickYAxis;

        event IiXYPlotXEvents_OnDblClickDataViewEventHandler OnDblClickDataView;

        event IiXYPlotXEvents_OnDblClickLegendEventHandler OnDblClickLegend;

        event IiXYPlotXEvents_OnDblClickChannelEventHandler OnDblClickChannel;

        event IiXYPlotXEvents_OnDblClickLimitEventHandler OnDblClickLimit;

        event IiXYPlotXEvents_OnDblClickDataCursorEventHandler OnDblClickDataCursor;

        event IiXYPlotXEvents_OnDblClickDataPointEventHandler OnDblClickDataPoint;

        event IiXYPlotXEvents_OnDblClickAnnotationEventHandler OnDblClickAnnotation;

        event IiXYPlotXEvents_OnXAxisMinSpanChangeEventHandler OnXAxisMinSpanChange;

        event IiXYPlotXEvents_OnYAxisMinSpanChangeEventHandler OnYAxisMinSpanChange;

        event IiXYPlotXEvents_OnAfterSavePropertiesEventHandler OnAfterSaveProperties;

        event IiXYPlotXEvents_OnAfterLoadDataEventHandler OnAfterLoadData;

        event IiXYPlotXEvents_OnAfterSaveDataEventHandler OnAfterSaveData;

        event IiXYPlotXEvents_OnAfterOpenEditorEventHandler OnAfterOpenEditor;

        event IiXYPlotXEvents_OnAfterCloseEditorEventHandler OnAfterCloseEditor;

        event IiXYPlotXEvents_OnBeforeDataCursorUpdateEventHandler OnBeforeDataCursorUpdate;

        event IiXYPlotXEvents_OnXAxisCustomizeHintEventHandler OnXAxisCustomizeHint;

        event IiXYPlotXEvents_OnYAxisCustomizeHintEventHandler OnYAxisCustomizeHint;

        event IiXYPlotXEvents_OnToolBarCustomizeHintEventHandler OnToolBarCustomizeHint;

        event IiXYPlotXEvents_OnMouseDownXAxisEventHandler OnMouseDownXAxis;

        event IiXYPlotXEvents_OnMouseDownYAxisEventHandler OnMouseDownYAxis;

        event IiXYPlotXEvents_OnMouseDownDataViewEventHandler OnMouseDownDataView;

        event IiXYPlotXEvents_OnMouseDownLegendEventHandler OnMouseDownLegend;

        event IiXYPlotXEvents_OnMouseDownChannelEventHandler OnMouseDownChannel;

        event IiXYPlotXEvents_OnMouseDownLimitEventHandler OnMouseDownLimit;

        event IiXYPlotXEvents_OnMouseDownDataCursorEventHandler OnMouseDownDataCursor;

        event IiXYPlotXEvents_OnMouseDownAnnotationEventHandler OnMouseDownAnnotation;

        event IiXYPlotXEvents_OnMouseUpXAxisEventHandler OnMouseUpXAxis;

        event IiXYPlotXEvents_OnMouseUpYAxisEventHandler OnMouseUpYAxis;

        event IiXYPlotXEvents_OnMouseUpDataViewEventHandler OnMouseUpDataView;

        event IiXYPlotXEvents_OnMouseUpLegendEventHandler OnMouseUpLegend;

        event IiXYPlotXEvents_OnMouseUpChannelEventHandler OnMouseUpChannel;

        event IiXYPlotXEvents_OnMouseUpLimitEventHandler OnMouseUpLimit;

        event IiXYPlotXEvents_OnMouseUpDataCursorEventHandler OnMouseUpDataCursor;

        event IiXYPlotXEvents_OnMouseUpAnnotationEventHandler OnMouseUpAnnotation;

        event IiXYPlotXEvents_OnMouseMoveXAxisEventHandler OnMouseMoveXAxis;

        event IiXYPlotXEvents_OnMouseMoveYAxisEventHandler OnMouseMoveYAxis;

        event IiXYPlotXEvents_OnMouseMoveDataViewEventHandler OnMouseMoveDataView;

        event IiXYPlotXEvents_OnMouseMoveLegendEventHandler OnMouseMoveLegend;

        event IiXYPlotXEvents_OnMouseMoveChannelEventHandler OnMouseMoveChannel;

        event IiXYPlotXEvents_OnMouseMoveLimitEventHandler OnMouseMoveLimit;

        event IiXYPlotXEvents_OnMouseMoveDataCursorEventHandler OnMouseMoveDataCursor;

        event IiXYPlotXEvents_OnMouseMoveAnnotationEventHandler OnMouseMoveAnnotation;
    }

    public sealed partial class IiXYPlotXEvents_SinkHelper
    {
        public int m_dwCookie;
        public IiXYPlotXEvents_OnClickEventHandler m_OnClickDelegate;
        public IiXYPlotXEvents_OnDblClickEventHandler m_OnDblClickDelegate;
        public IiXYPlotXEvents_OnMouseDownEventHandler m_OnMouseDownDelegate;
        public IiXYPlotXEvents_OnMouseMoveEventHandler m_OnMouseMoveDelegate;
        public IiXYPlotXEvents_OnMouseUpEventHandler m_OnMouseUpDelegate;
        public IiXYPlotXEvents_OnDataCursorChangeEventHandler m_OnDataCursorChangeDelegate;
        public IiXYPlotXEvents_OnXAxisSpanChangeEventHandler m_OnXAxisSpanChangeDelegate;
        public IiXYPlotXEvents_OnXAxisMinChangeEventHandler m_OnXAxisMinChangeDelegate;
        public IiXYPlotXEvents_OnYAxisSpanChangeEventHandler m_OnYAxisSpanChangeDelegate;
        public IiXYPlotXEvents_OnYAxisMinChangeEventHandler m_OnYAxisMinChangeDelegate;
        public IiXYPlotXEvents_OnXAxisCustomizeLabelEventHandler m_OnXAxisCustomizeLabelDelegate;
        public IiXYPlotXEvents_OnYAxisCustomizeLabelEventHandler m_OnYAxisCustomizeLabelDelegate;
        public IiXYPlotXEvents_OnBeforePrintEventHandler m_OnBeforePrintDelegate;
        public IiXYPlotXEvents_OnAfterPrintEventHandler m_OnAfterPrintDelegate;
        public IiXYPlotXEvents_OnClickDataPointEventHandler m_OnClickDataPointDelegate;
        public IiXYPlotXEvents_OnClickAnnotationEventHandler m_OnClickAnnotationDelegate;
        public IiXYPlotXEvents_OnGotFocusChannelEventHandler m_OnGotFocusChannelDelegate;
        public IiXYPlotXEvents_OnGotFocusXAxisEventHandler m_OnGotFocusXAxisDelegate;
        public IiXYPlotXEvents_OnGotFocusYAxisEventHandler m_OnGotFocusYAxisDelegate;
        public IiXYPlotXEvents_OnGotFocusDataCursorEventHandler m_OnGotFocusDataCursorDelegate;
        public IiXYPlotXEvents_OnGotFocusDataViewEventHandler m_OnGotFocusDataViewDelegate;
        public IiXYPlotXEvents_OnGotFocusLegendEventHandler m_OnGotFocusLegendDelegate;
        public IiXYPlotXEvents_OnLostFocusChannelEventHandler m_OnLostFocusChannelDelegate;
        public IiXYPlotXEvents_OnLostFocusXAxisEventHandler m_OnLostFocusXAxisDelegate;
        public IiXYPlotXEvents_OnLostFocusYAxisEventHandler m_OnLostFocusYAxisDelegate;
        public IiXYPlotXEvents_OnLostFocusDataCursorEventHandler m_OnLostFocusDataCursorDelegate;
        public IiXYPlotXEvents_OnLostFocusDataViewEventHandler m_OnLostFocusDataViewDelegate;
        public IiXYPlotXEvents_OnLostFocusLegendEventHandler m_OnLostFocusLegendDelegate;
        public IiXYPlotXEvents_OnLimitLine1PositionChangeEventHandler m_OnLimitLine1PositionChangeDelegate;
        public IiXYPlotXEvents_OnLimitLine2PositionChangeEventHandler m_OnLimitLine2PositionChangeDelegate;
        public IiXYPlotXEvents_OnBeforeLoadPropertiesEventHandler m_OnBeforeLoadPropertiesDelegate;
        public IiXYPlotXEvents_OnAfterLoadPropertiesEventHandler m_OnAfterLoadPropertiesDelegate;
        public IiXYPlotXEvents_OnBeforeZoomBoxEventHandler m_OnBeforeZoomBoxDelegate;
        public IiXYPlotXEvents_OnAnnotationCoordinatesChangeEventHandler m_OnAnnotationCoordinatesChangeDelegate;
        public IiXYPlotXEvents_OnKeyPressEventHandler m_OnKeyPressDelegate;
        public IiXYPlotXEvents_OnKeyDownEventHandler m_OnKeyDownDelegate;
        public IiXYPlotXEvents_OnKeyUpEventHandler m_OnKeyUpDelegate;
        public IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler m_OnAnnotationCoordinatesChangeFinishedDelegate;
        public IiXYPlotXEvents_OnGotFocusAnnotationEventHandler m_OnGotFocusAnnotationDelegate;
        public IiXYPlotXEvents_OnLostFocusAnnotationEventHandler m_OnLostFocusAnnotationDelegate;
        public IiXYPlotXEvents_OnPopupMenuChannelEventHandler m_OnPopupMenuChannelDelegate;
        public IiXYPlotXEvents_OnPopupMenuXAxisEventHandler m_OnPopupMenuXAxisDelegate;
        public IiXYPlotXEvents_OnPopupMenuYAxisEventHandler m_OnPopupMenuYAxisDelegate;
        public IiXYPlotXEvents_OnPopupMenuDataCursorEventHandler m_OnPopupMenuDataCursorDelegate;
        public IiXYPlotXEvents_OnPopupMenuDataViewEventHandler m_OnPopupMenuDataViewDelegate;
        public IiXYPlotXEvents_OnPopupMenuLegendEventHandler m_OnPopupMenuLegendDelegate;
        public IiXYPlotXEvents_OnPopupMenuAnnotationEventHandler m_OnPopupMenuAnnotationDelegate;
        public IiXYPlotXEvents_OnPopupMenuLimitEventHandler m_OnPopupMenuLimitDelegate;
        public IiXYPlotXEvents_OnDataCursorCustomizeHintEventHandler m_OnDataCursorCustomizeHintDelegate;
        public IiXYPlotXEvents_OnClickXAxisEventHandler m_OnClickXAxisDelegate;
        public IiXYPlotXEvents_OnClickYAxisEventHandler m_OnClickYAxisDelegate;
        public IiXYPlotXEvents_OnClickDataViewEventHandler m_OnClickDataViewDelegate;
        public IiXYPlotXEvents_OnClickLegendEventHandler m_OnClickLegendDelegate;
        public IiXYPlotXEvents_OnClickChannelEventHandler m_OnClickChannelDelegate;
        public IiXYPlotXEvents_OnClickLimitEventHandler m_OnClickLimitDelegate;
        public IiXYPlotXEvents_OnClickDataCursorEventHandler m_OnClickDataCursorDelegate;
        public IiXYPlotXEvents_OnDblClickXAxisEventHandler m_OnDblClickXAxisDelegate;
        public IiXYPlotXEvents_OnDblClickYAxisEventHandler m_OnDblClickYAxisDelegate;
        public IiXYPlotXEvents_OnDblClickDataViewEventHandler m_OnDblClickDataViewDelegate;
        public IiXYPlotXEvents_OnDblClickLegendEventHandler m_OnDblClickLegendDelegate;
        public IiXYPlotXEvents_OnDblClickChannelEventHandler m_OnDblClickChannelDelegate;
        public IiXYPlotXEvents_OnDblClickLimitEventHandler m_OnDblClickLimitDelegate;
        public IiXYPlotXEvents_OnDblClickDataCursorEventHandler m_OnDblClickDataCursorDelegate;
        public IiXYPlotXEvents_OnDblClickDataPointEventHandler m_OnDblClickDataPointDelegate;
        public IiXYPlotXEvents_OnDblClickAnnotationEventHandler m_OnDblClickAnnotationDelegate;
        public IiXYPlotXEvents_OnXAxisMinSpanChangeEventHandler m_OnXAxisMinSpanChangeDelegate;
        public IiXYPlotXEvents_OnYAxisMinSpanChangeEventHandler m_OnYAxisMinSpanChangeDelegate;
        public IiXYPlotXEvents_OnAfterSavePropertiesEventHandler m_OnAfterSavePropertiesDelegate;
        public IiXYPlotXEvents_OnAfterLoadDataEventHandler m_OnAfterLoadDataDelegate;
        public IiXYPlotXEvents_OnAfterSaveDataEventHandler m_OnAfterSaveDataDelegate;
        public IiXYPlotXEvents_OnAfterOpenEditorEventHandler m_OnAfterOpenEditorDelegate;
        public IiXYPlotXEvents_OnAfterCloseEditorEventHandler m_OnAfterCloseEditorDelegate;
        public IiXYPlotXEvents_OnBeforeDataCursorUpdateEventHandler m_OnBeforeDataCursorUpdateDelegate;
        public IiXYPlotXEvents_OnXAxisCustomizeHintEventHandler m_OnXAxisCustomizeHintDelegate;
        public IiXYPlotXEvents_OnYAxisCustomizeHintEventHandler m_OnYAxisCustomizeHintDelegate;
        public IiXYPlotXEvents_OnToolBarCustomizeHintEventHandler m_OnToolBarCustomizeHintDelegate;
        public IiXYPlotXEvents_OnMouseDownXAxisEventHandler m_OnMouseDownXAxisDelegate;
        public IiXYPlotXEvents_OnMouseDownYAxisEventHandler m_OnMouseDownYAxisDelegate;
        public IiXYPlotXEvents_OnMouseDownDataViewEventHandler m_OnMouseDownDataViewDelegate;
        public IiXYPlotXEvents_OnMouseDownLegendEventHandler m_OnMouseDownLegendDelegate;
        public IiXYPlotXEvents_OnMouseDownChannelEventHandler m_OnMouseDownChannelDelegate;
        public IiXYPlotXEvents_OnMouseDownLimitEventHandler m_OnMouseDownLimitDelegate;
        public IiXYPlotXEvents_OnMouseDownDataCursorEventHandler m_OnMouseDownDataCursorDelegate;
        public IiXYPlotXEvents_OnMouseDownAnnotationEventHandler m_OnMouseDownAnnotationDelegate;
        public IiXYPlotXEvents_OnMouseUpXAxisEventHandler m_OnMouseUpXAxisDelegate;
        public IiXYPlotXEvents_OnMouseUpYAxisEventHandler m_OnMouseUpYAxisDelegate;
        public IiXYPlotXEvents_OnMouseUpDataViewEventHandler m_OnMouseUpDataViewDelegate;
        public IiXYPlotXEvents_OnMouseUpLegendEventHandler m_OnMouseUpLegendDelegate;
        public IiXYPlotXEvents_OnMouseUpChannelEventHandler m_OnMouseUpChannelDelegate;
        public IiXYPlotXEvents_OnMouseUpLimitEventHandler m_OnMouseUpLimitDelegate;
        public IiXYPlotXEvents_OnMouseUpDataCursorEventHandler m_OnMouseUpDataCursorDelegate;
        public IiXYPlotXEvents_OnMouseUpAnnotationEventHandler m_OnMouseUpAnnotationDelegate;
        public IiXYPlotXEvents_OnMouseMoveXAxisEventHandler m_OnMouseMoveXAxisDelegate;
        public IiXYPlotXEvents_OnMouseMoveYAxisEventHandler m_OnMouseMoveYAxisDelegate;
        public IiXYPlotXEvents_OnMouseMoveDataViewEventHandler m_OnMouseMoveDataViewDelegate;
        public IiXYPlotXEvents_OnMouseMoveLegendEventHandler m_OnMouseMoveLegendDelegate;
        public IiXYPlotXEvents_OnMouseMoveChannelEventHandler m_OnMouseMoveChannelDelegate;
        public IiXYPlotXEvents_OnMouseMoveLimitEventHandler m_OnMouseMoveLimitDelegate;
        public IiXYPlotXEvents_OnMouseMoveDataCursorEventHandler m_OnMouseMoveDataCursorDelegate;
        public IiXYPlotXEvents_OnMouseMoveAnnotationEventHandler m_OnMouseMoveAnnotationDelegate;
        public IiXYPlotXEvents_OnToolBarButtonClickEventHandler m_OnToolBarButtonClickDelegate;
    }

    internal sealed class IiXYPlotXEvents_EventProvider : IiXYPlotXEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private UCOMIConnectionPoint m_ConnectionPoint;
        private ArrayList m_aEventSinkHelpers;

        public IiXYPlotXEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public event IiXYPlotXEvents_OnClickEventHandler OnClick
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnClickDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickDelegate != null) && helper.m_OnClickDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDblClickEventHandler OnDblClick
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDblClickDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickDelegate != null) && helper.m_OnDblClickDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseDownEventHandler OnMouseDown
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseDownDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownDelegate != null) && helper.m_OnMouseDownDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseMoveEventHandler OnMouseMove
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseMoveDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveDelegate != null) && helper.m_OnMouseMoveDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseUpEventHandler OnMouseUp
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseUpDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpDelegate != null) && helper.m_OnMouseUpDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDataCursorChangeEventHandler OnDataCursorChange
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDataCursorChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDataCursorChangeDelegate != null) && helper.m_OnDataCursorChangeDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnXAxisSpanChangeEventHandler OnXAxisSpanChange
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnXAxisSpanChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnXAxisSpanChangeDelegate != null) && helper.m_OnXAxisSpanChangeDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnXAxisMinChangeEventHandler OnXAxisMinChange
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnXAxisMinChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnXAxisMinChangeDelegate != null) && helper.m_OnXAxisMinChangeDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnYAxisSpanChangeEventHandler OnYAxisSpanChange
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnYAxisSpanChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnYAxisSpanChangeDelegate != null) && helper.m_OnYAxisSpanChangeDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnYAxisMinChangeEventHandler OnYAxisMinChange
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnYAxisMinChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnYAxisMinChangeDelegate != null) && helper.m_OnYAxisMinChangeDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnXAxisCustomizeLabelEventHandler OnXAxisCustomizeLabel
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnXAxisCustomizeLabelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnXAxisCustomizeLabelDelegate != null) && helper.m_OnXAxisCustomizeLabelDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnYAxisCustomizeLabelEventHandler OnYAxisCustomizeLabel
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnYAxisCustomizeLabelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnYAxisCustomizeLabelDelegate != null) && helper.m_OnYAxisCustomizeLabelDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnBeforePrintEventHandler OnBeforePrint
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnBeforePrintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnBeforePrintDelegate != null) && helper.m_OnBeforePrintDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnAfterPrintEventHandler OnAfterPrint
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnAfterPrintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterPrintDelegate != null) && helper.m_OnAfterPrintDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnClickDataPointEventHandler OnClickDataPoint
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnClickDataPointDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickDataPointDelegate != null) && helper.m_OnClickDataPointDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnClickAnnotationEventHandler OnClickAnnotation
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnClickAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickAnnotationDelegate != null) && helper.m_OnClickAnnotationDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnGotFocusChannelEventHandler OnGotFocusChannel
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnGotFocusChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusChannelDelegate != null) && helper.m_OnGotFocusChannelDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnGotFocusXAxisEventHandler OnGotFocusXAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnGotFocusXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusXAxisDelegate != null) && helper.m_OnGotFocusXAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnGotFocusYAxisEventHandler OnGotFocusYAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnGotFocusYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusYAxisDelegate != null) && helper.m_OnGotFocusYAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnGotFocusDataCursorEventHandler OnGotFocusDataCursor
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnGotFocusDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusDataCursorDelegate != null) && helper.m_OnGotFocusDataCursorDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnGotFocusDataViewEventHandler OnGotFocusDataView
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnGotFocusDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusDataViewDelegate != null) && helper.m_OnGotFocusDataViewDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnGotFocusLegendEventHandler OnGotFocusLegend
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnGotFocusLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusLegendDelegate != null) && helper.m_OnGotFocusLegendDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnLostFocusChannelEventHandler OnLostFocusChannel
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnLostFocusChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusChannelDelegate != null) && helper.m_OnLostFocusChannelDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnLostFocusXAxisEventHandler OnLostFocusXAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnLostFocusXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusXAxisDelegate != null) && helper.m_OnLostFocusXAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnLostFocusYAxisEventHandler OnLostFocusYAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnLostFocusYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusYAxisDelegate != null) && helper.m_OnLostFocusYAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnLostFocusDataCursorEventHandler OnLostFocusDataCursor
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnLostFocusDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusDataCursorDelegate != null) && helper.m_OnLostFocusDataCursorDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnLostFocusDataViewEventHandler OnLostFocusDataView
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnLostFocusDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusDataViewDelegate != null) && helper.m_OnLostFocusDataViewDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnLostFocusLegendEventHandler OnLostFocusLegend
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnLostFocusLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusLegendDelegate != null) && helper.m_OnLostFocusLegendDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnLimitLine1PositionChangeEventHandler OnLimitLine1PositionChange
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnLimitLine1PositionChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLimitLine1PositionChangeDelegate != null) && helper.m_OnLimitLine1PositionChangeDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnLimitLine2PositionChangeEventHandler OnLimitLine2PositionChange
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnLimitLine2PositionChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLimitLine2PositionChangeDelegate != null) && helper.m_OnLimitLine2PositionChangeDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnBeforeLoadPropertiesEventHandler OnBeforeLoadProperties
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnBeforeLoadPropertiesDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnBeforeLoadPropertiesDelegate != null) && helper.m_OnBeforeLoadPropertiesDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnAfterLoadPropertiesEventHandler OnAfterLoadProperties
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnAfterLoadPropertiesDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterLoadPropertiesDelegate != null) && helper.m_OnAfterLoadPropertiesDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnBeforeZoomBoxEventHandler OnBeforeZoomBox
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnBeforeZoomBoxDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnBeforeZoomBoxDelegate != null) && helper.m_OnBeforeZoomBoxDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnAnnotationCoordinatesChangeEventHandler OnAnnotationCoordinatesChange
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnAnnotationCoordinatesChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAnnotationCoordinatesChangeDelegate != null) && helper.m_OnAnnotationCoordinatesChangeDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnKeyPressEventHandler OnKeyPress
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnKeyPressDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnKeyPressDelegate != null) && helper.m_OnKeyPressDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnKeyDownEventHandler OnKeyDown
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnKeyDownDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnKeyDownDelegate != null) && helper.m_OnKeyDownDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnKeyUpEventHandler OnKeyUp
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnKeyUpDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnKeyUpDelegate != null) && helper.m_OnKeyUpDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler OnAnnotationCoordinatesChangeFinished
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnAnnotationCoordinatesChangeFinishedDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAnnotationCoordinatesChangeFinishedDelegate != null) && helper.m_OnAnnotationCoordinatesChangeFinishedDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnGotFocusAnnotationEventHandler OnGotFocusAnnotation
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnGotFocusAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusAnnotationDelegate != null) && helper.m_OnGotFocusAnnotationDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnLostFocusAnnotationEventHandler OnLostFocusAnnotation
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnLostFocusAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusAnnotationDelegate != null) && helper.m_OnLostFocusAnnotationDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnPopupMenuChannelEventHandler OnPopupMenuChannel
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnPopupMenuChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuChannelDelegate != null) && helper.m_OnPopupMenuChannelDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnPopupMenuXAxisEventHandler OnPopupMenuXAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnPopupMenuXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuXAxisDelegate != null) && helper.m_OnPopupMenuXAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnPopupMenuYAxisEventHandler OnPopupMenuYAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnPopupMenuYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuYAxisDelegate != null) && helper.m_OnPopupMenuYAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnPopupMenuDataCursorEventHandler OnPopupMenuDataCursor
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnPopupMenuDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuDataCursorDelegate != null) && helper.m_OnPopupMenuDataCursorDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnPopupMenuDataViewEventHandler OnPopupMenuDataView
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnPopupMenuDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuDataViewDelegate != null) && helper.m_OnPopupMenuDataViewDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnPopupMenuLegendEventHandler OnPopupMenuLegend
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnPopupMenuLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuLegendDelegate != null) && helper.m_OnPopupMenuLegendDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnPopupMenuAnnotationEventHandler OnPopupMenuAnnotation
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnPopupMenuAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuAnnotationDelegate != null) && helper.m_OnPopupMenuAnnotationDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnPopupMenuLimitEventHandler OnPopupMenuLimit
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnPopupMenuLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuLimitDelegate != null) && helper.m_OnPopupMenuLimitDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDataCursorCustomizeHintEventHandler OnDataCursorCustomizeHint
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDataCursorCustomizeHintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDataCursorCustomizeHintDelegate != null) && helper.m_OnDataCursorCustomizeHintDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnClickXAxisEventHandler OnClickXAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnClickXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickXAxisDelegate != null) && helper.m_OnClickXAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnClickYAxisEventHandler OnClickYAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnClickYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickYAxisDelegate != null) && helper.m_OnClickYAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnClickDataViewEventHandler OnClickDataView
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnClickDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickDataViewDelegate != null) && helper.m_OnClickDataViewDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnClickLegendEventHandler OnClickLegend
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnClickLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickLegendDelegate != null) && helper.m_OnClickLegendDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnClickChannelEventHandler OnClickChannel
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnClickChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickChannelDelegate != null) && helper.m_OnClickChannelDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnClickLimitEventHandler OnClickLimit
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnClickLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickLimitDelegate != null) && helper.m_OnClickLimitDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnClickDataCursorEventHandler OnClickDataCursor
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnClickDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickDataCursorDelegate != null) && helper.m_OnClickDataCursorDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDblClickXAxisEventHandler OnDblClickXAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDblClickXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickXAxisDelegate != null) && helper.m_OnDblClickXAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDblClickYAxisEventHandler OnDblClickYAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDblClickYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickYAxisDelegate != null) && helper.m_OnDblClickYAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDblClickDataViewEventHandler OnDblClickDataView
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDblClickDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickDataViewDelegate != null) && helper.m_OnDblClickDataViewDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDblClickLegendEventHandler OnDblClickLegend
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDblClickLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickLegendDelegate != null) && helper.m_OnDblClickLegendDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDblClickChannelEventHandler OnDblClickChannel
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDblClickChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickChannelDelegate != null) && helper.m_OnDblClickChannelDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDblClickLimitEventHandler OnDblClickLimit
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDblClickLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickLimitDelegate != null) && helper.m_OnDblClickLimitDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDblClickDataCursorEventHandler OnDblClickDataCursor
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDblClickDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickDataCursorDelegate != null) && helper.m_OnDblClickDataCursorDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDblClickDataPointEventHandler OnDblClickDataPoint
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDblClickDataPointDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickDataPointDelegate != null) && helper.m_OnDblClickDataPointDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnDblClickAnnotationEventHandler OnDblClickAnnotation
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnDblClickAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickAnnotationDelegate != null) && helper.m_OnDblClickAnnotationDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnXAxisMinSpanChangeEventHandler OnXAxisMinSpanChange
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnXAxisMinSpanChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnXAxisMinSpanChangeDelegate != null) && helper.m_OnXAxisMinSpanChangeDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnYAxisMinSpanChangeEventHandler OnYAxisMinSpanChange
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnYAxisMinSpanChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnYAxisMinSpanChangeDelegate != null) && helper.m_OnYAxisMinSpanChangeDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnAfterSavePropertiesEventHandler OnAfterSaveProperties
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnAfterSavePropertiesDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterSavePropertiesDelegate != null) && helper.m_OnAfterSavePropertiesDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnAfterLoadDataEventHandler OnAfterLoadData
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnAfterLoadDataDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterLoadDataDelegate != null) && helper.m_OnAfterLoadDataDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnAfterSaveDataEventHandler OnAfterSaveData
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnAfterSaveDataDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterSaveDataDelegate != null) && helper.m_OnAfterSaveDataDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnAfterOpenEditorEventHandler OnAfterOpenEditor
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnAfterOpenEditorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterOpenEditorDelegate != null) && helper.m_OnAfterOpenEditorDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnAfterCloseEditorEventHandler OnAfterCloseEditor
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnAfterCloseEditorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterCloseEditorDelegate != null) && helper.m_OnAfterCloseEditorDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnBeforeDataCursorUpdateEventHandler OnBeforeDataCursorUpdate
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnBeforeDataCursorUpdateDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnBeforeDataCursorUpdateDelegate != null) && helper.m_OnBeforeDataCursorUpdateDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnXAxisCustomizeHintEventHandler OnXAxisCustomizeHint
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnXAxisCustomizeHintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnXAxisCustomizeHintDelegate != null) && helper.m_OnXAxisCustomizeHintDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnYAxisCustomizeHintEventHandler OnYAxisCustomizeHint
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnYAxisCustomizeHintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnYAxisCustomizeHintDelegate != null) && helper.m_OnYAxisCustomizeHintDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnToolBarCustomizeHintEventHandler OnToolBarCustomizeHint
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnToolBarCustomizeHintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnToolBarCustomizeHintDelegate != null) && helper.m_OnToolBarCustomizeHintDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseDownXAxisEventHandler OnMouseDownXAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseDownXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownXAxisDelegate != null) && helper.m_OnMouseDownXAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseDownYAxisEventHandler OnMouseDownYAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseDownYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownYAxisDelegate != null) && helper.m_OnMouseDownYAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseDownDataViewEventHandler OnMouseDownDataView
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseDownDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownDataViewDelegate != null) && helper.m_OnMouseDownDataViewDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseDownLegendEventHandler OnMouseDownLegend
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseDownLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownLegendDelegate != null) && helper.m_OnMouseDownLegendDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseDownChannelEventHandler OnMouseDownChannel
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseDownChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownChannelDelegate != null) && helper.m_OnMouseDownChannelDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseDownLimitEventHandler OnMouseDownLimit
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseDownLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownLimitDelegate != null) && helper.m_OnMouseDownLimitDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseDownDataCursorEventHandler OnMouseDownDataCursor
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseDownDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownDataCursorDelegate != null) && helper.m_OnMouseDownDataCursorDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseDownAnnotationEventHandler OnMouseDownAnnotation
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseDownAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownAnnotationDelegate != null) && helper.m_OnMouseDownAnnotationDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseUpXAxisEventHandler OnMouseUpXAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseUpXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpXAxisDelegate != null) && helper.m_OnMouseUpXAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseUpYAxisEventHandler OnMouseUpYAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseUpYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpYAxisDelegate != null) && helper.m_OnMouseUpYAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseUpDataViewEventHandler OnMouseUpDataView
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseUpDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpDataViewDelegate != null) && helper.m_OnMouseUpDataViewDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseUpLegendEventHandler OnMouseUpLegend
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseUpLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpLegendDelegate != null) && helper.m_OnMouseUpLegendDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseUpChannelEventHandler OnMouseUpChannel
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseUpChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpChannelDelegate != null) && helper.m_OnMouseUpChannelDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseUpLimitEventHandler OnMouseUpLimit
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseUpLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpLimitDelegate != null) && helper.m_OnMouseUpLimitDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseUpDataCursorEventHandler OnMouseUpDataCursor
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseUpDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpDataCursorDelegate != null) && helper.m_OnMouseUpDataCursorDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseUpAnnotationEventHandler OnMouseUpAnnotation
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseUpAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpAnnotationDelegate != null) && helper.m_OnMouseUpAnnotationDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseMoveXAxisEventHandler OnMouseMoveXAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseMoveXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveXAxisDelegate != null) && helper.m_OnMouseMoveXAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseMoveYAxisEventHandler OnMouseMoveYAxis
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseMoveYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveYAxisDelegate != null) && helper.m_OnMouseMoveYAxisDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseMoveDataViewEventHandler OnMouseMoveDataView
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseMoveDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveDataViewDelegate != null) && helper.m_OnMouseMoveDataViewDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseMoveLegendEventHandler OnMouseMoveLegend
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseMoveLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveLegendDelegate != null) && helper.m_OnMouseMoveLegendDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseMoveChannelEventHandler OnMouseMoveChannel
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseMoveChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveChannelDelegate != null) && helper.m_OnMouseMoveChannelDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseMoveLimitEventHandler OnMouseMoveLimit
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseMoveLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveLimitDelegate != null) && helper.m_OnMouseMoveLimitDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseMoveDataCursorEventHandler OnMouseMoveDataCursor
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseMoveDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveDataCursorDelegate != null) && helper.m_OnMouseMoveDataCursorDelegate.Equals(value)); }
        }

        public event IiXYPlotXEvents_OnMouseMoveAnnotationEventHandler OnMouseMoveAnnotation
        {
            add { this.Add(new IiXYPlotXEvents_SinkHelper { m_OnMouseMoveAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveAnnotationDelegate != null) && helper.m_OnMouseMoveAnnotationDelegate.Equals(value)); }
        }

        private void Init()
        {
            UCOMIConnectionPoint connectionPoint = null;
            Guid eventsGuid = new Guid(new byte[] { 252,170,198,213,162,68,44,73,145,168,135,114,138,57,23,3 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        // Advises a new sink that carries one handler; the cookie is kept for its Unadvise.
        private void Add(IiXYPlotXEvents_SinkHelper helper)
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

        // Unadvises the first sink that holds the handler; the last one releases the connection point.
        private void Remove(Predicate<IiXYPlotXEvents_SinkHelper> holdsHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IiXYPlotXEvents_SinkHelper helper = (IiXYPlotXEvents_SinkHelper) this.m_aEventSinkHelpers[index];
                    if (holdsHandler(helper))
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

        public void Dispose()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IiXYPlotXEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
