namespace iPlotLibrary
{
    using System;
    using System.Collections;
    using System.Runtime.InteropServices;
    using System.Threading;

    public delegate void IiPlotXEvents_OnClickEventHandler();

    public delegate void IiPlotXEvents_OnDblClickEventHandler();

    public delegate void IiPlotXEvents_OnMouseDownEventHandler(short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseMoveEventHandler(short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseUpEventHandler(short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnDataCursorChangeEventHandler(int Index);

    public delegate void IiPlotXEvents_OnXAxisSpanChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiPlotXEvents_OnXAxisMinChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiPlotXEvents_OnYAxisSpanChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiPlotXEvents_OnYAxisMinChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiPlotXEvents_OnXAxisCustomizeLabelEventHandler(int Index, double Value, ref string ALabel);

    public delegate void IiPlotXEvents_OnYAxisCustomizeLabelEventHandler(int Index, double Value, ref string ALabel);

    public delegate void IiPlotXEvents_OnBeforePrintEventHandler();

    public delegate void IiPlotXEvents_OnAfterPrintEventHandler();

    public delegate void IiPlotXEvents_OnClickDataPointEventHandler(int ChannelIndex, int DataIndex);

    public delegate void IiPlotXEvents_OnClickAnnotationEventHandler(int Index);

    public delegate void IiPlotXEvents_OnGotFocusChannelEventHandler(int Index);

    public delegate void IiPlotXEvents_OnGotFocusXAxisEventHandler(int Index);

    public delegate void IiPlotXEvents_OnGotFocusYAxisEventHandler(int Index);

    public delegate void IiPlotXEvents_OnGotFocusDataCursorEventHandler(int Index);

    public delegate void IiPlotXEvents_OnGotFocusDataViewEventHandler(int Index);

    public delegate void IiPlotXEvents_OnGotFocusLegendEventHandler(int Index);

    public delegate void IiPlotXEvents_OnLostFocusChannelEventHandler(int Index);

    public delegate void IiPlotXEvents_OnLostFocusXAxisEventHandler(int Index);

    public delegate void IiPlotXEvents_OnLostFocusYAxisEventHandler(int Index);

    public delegate void IiPlotXEvents_OnLostFocusDataCursorEventHandler(int Index);

    public delegate void IiPlotXEvents_OnLostFocusDataViewEventHandler(int Index);

    public delegate void IiPlotXEvents_OnLostFocusLegendEventHandler(int Index);

    public delegate void IiPlotXEvents_OnLimitLine1PositionChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiPlotXEvents_OnLimitLine2PositionChangeEventHandler(int Index, double OldValue, double NewValue);

    public delegate void IiPlotXEvents_OnBeforeLoadPropertiesEventHandler();

    public delegate void IiPlotXEvents_OnAfterLoadPropertiesEventHandler();

    public delegate void IiPlotXEvents_OnBeforeZoomBoxEventHandler(ref int Left, ref int Top, ref int Right, ref int Bottom, ref bool Cancel);

    public delegate void IiPlotXEvents_OnAnnotationCoordinatesChangeEventHandler(int Index);

    public delegate void IiPlotXEvents_OnKeyPressEventHandler(ref short Key);

    public delegate void IiPlotXEvents_OnKeyDownEventHandler(ref short Key, short Shift);

    public delegate void IiPlotXEvents_OnKeyUpEventHandler(ref short Key, short Shift);

    public delegate void IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler(int Index);

    public delegate void IiPlotXEvents_OnGotFocusAnnotationEventHandler(int Index);

    public delegate void IiPlotXEvents_OnLostFocusAnnotationEventHandler(int Index);

    public delegate void IiPlotXEvents_OnPopupMenuChannelEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiPlotXEvents_OnPopupMenuXAxisEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiPlotXEvents_OnPopupMenuYAxisEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiPlotXEvents_OnPopupMenuDataCursorEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiPlotXEvents_OnPopupMenuDataViewEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiPlotXEvents_OnPopupMenuLegendEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiPlotXEvents_OnPopupMenuAnnotationEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiPlotXEvents_OnPopupMenuLimitEventHandler(int Index, ref bool Cancel, int ScreenX, int ScreenY);

    public delegate void IiPlotXEvents_OnDataCursorCustomizeHintEventHandler(int Index, ref string AText);

    public delegate void IiPlotXEvents_OnClickXAxisEventHandler(int Index);

    public delegate void IiPlotXEvents_OnClickYAxisEventHandler(int Index);

    public delegate void IiPlotXEvents_OnClickDataViewEventHandler(int Index);

    public delegate void IiPlotXEvents_OnClickLegendEventHandler(int Index);

    public delegate void IiPlotXEvents_OnClickChannelEventHandler(int Index);

    public delegate void IiPlotXEvents_OnClickLimitEventHandler(int Index);

    public delegate void IiPlotXEvents_OnClickDataCursorEventHandler(int Index);

    public delegate void IiPlotXEvents_OnDblClickXAxisEventHandler(int Index);

    public delegate void IiPlotXEvents_OnDblClickYAxisEventHandler(int Index);

    public delegate void IiPlotXEvents_OnDblClickDataViewEventHandler(int Index);

    public delegate void IiPlotXEvents_OnDblClickLegendEventHandler(int Index);

    public delegate void IiPlotXEvents_OnDblClickChannelEventHandler(int Index);

    public delegate void IiPlotXEvents_OnDblClickLimitEventHandler(int Index);

    public delegate void IiPlotXEvents_OnDblClickDataCursorEventHandler(int Index);

    public delegate void IiPlotXEvents_OnDblClickDataPointEventHandler(int ChannelIndex, int DataIndex);

    public delegate void IiPlotXEvents_OnDblClickAnnotationEventHandler(int Index);

    public delegate void IiPlotXEvents_OnXAxisMinSpanChangeEventHandler(int Index, double OldMin, double OldSpan, double NewMin, double NewSpan);

    public delegate void IiPlotXEvents_OnYAxisMinSpanChangeEventHandler(int Index, double OldMin, double OldSpan, double NewMin, double NewSpan);

    public delegate void IiPlotXEvents_OnAfterSavePropertiesEventHandler();

    public delegate void IiPlotXEvents_OnAfterLoadDataEventHandler();

    public delegate void IiPlotXEvents_OnAfterSaveDataEventHandler();

    public delegate void IiPlotXEvents_OnAfterOpenEditorEventHandler();

    public delegate void IiPlotXEvents_OnAfterCloseEditorEventHandler();

    public delegate void IiPlotXEvents_OnBeforeDataCursorUpdateEventHandler(int Index);

    public delegate void IiPlotXEvents_OnXAxisCustomizeHintEventHandler(int Index, ref string AText);

    public delegate void IiPlotXEvents_OnYAxisCustomizeHintEventHandler(int Index, ref string AText);

    public delegate void IiPlotXEvents_OnToolBarCustomizeHintEventHandler(int Index, ref string AText);

    public delegate void IiPlotXEvents_OnMouseDownXAxisEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseDownYAxisEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseDownDataViewEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseDownLegendEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseDownChannelEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseDownLimitEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseDownDataCursorEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseDownAnnotationEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseUpXAxisEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseUpYAxisEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseUpDataViewEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseUpLegendEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseUpChannelEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseUpLimitEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseUpDataCursorEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseUpAnnotationEventHandler(int Index, short Button, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseMoveXAxisEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseMoveYAxisEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseMoveDataViewEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseMoveLegendEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseMoveChannelEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseMoveLimitEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseMoveDataCursorEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnMouseMoveAnnotationEventHandler(int Index, short Shift, int X, int Y);

    public delegate void IiPlotXEvents_OnToolBarButtonClickEventHandler(int a, TxiPlotToolBarButtonType b);

    // OnToolBarButtonClick is called on the sink helper only: the source interface has no such event.
    [ComEventInterface(typeof(IiPlotXEvents), typeof(IiPlotXEvents_EventProvider))]
    [ComVisible(false)]
    public interface IiPlotXEvents_Event
    {
        event IiPlotXEvents_OnClickEventHandler OnClick;

        event IiPlotXEvents_OnDblClickEventHandler OnDblClick;

        event IiPlotXEvents_OnMouseDownEventHandler OnMouseDown;

        event IiPlotXEvents_OnMouseMoveEventHandler OnMouseMove;

        event IiPlotXEvents_OnMouseUpEventHandler OnMouseUp;

        event IiPlotXEvents_OnDataCursorChangeEventHandler OnDataCursorChange;

        event IiPlotXEvents_OnXAxisSpanChangeEventHandler OnXAxisSpanChange;

        event IiPlotXEvents_OnXAxisMinChangeEventHandler OnXAxisMinChange;

        event IiPlotXEvents_OnYAxisSpanChangeEventHandler OnYAxisSpanChange;

        event IiPlotXEvents_OnYAxisMinChangeEventHandler OnYAxisMinChange;

        event IiPlotXEvents_OnXAxisCustomizeLabelEventHandler OnXAxisCustomizeLabel;

        event IiPlotXEvents_OnYAxisCustomizeLabelEventHandler OnYAxisCustomizeLabel;

        event IiPlotXEvents_OnBeforePrintEventHandler OnBeforePrint;

        event IiPlotXEvents_OnAfterPrintEventHandler OnAfterPrint;

        event IiPlotXEvents_OnClickDataPointEventHandler OnClickDataPoint;

        event IiPlotXEvents_OnClickAnnotationEventHandler OnClickAnnotation;

        event IiPlotXEvents_OnGotFocusChannelEventHandler OnGotFocusChannel;

        event IiPlotXEvents_OnGotFocusXAxisEventHandler OnGotFocusXAxis;

        event IiPlotXEvents_OnGotFocusYAxisEventHandler OnGotFocusYAxis;

        event IiPlotXEvents_OnGotFocusDataCursorEventHandler OnGotFocusDataCursor;

        event IiPlotXEvents_OnGotFocusDataViewEventHandler OnGotFocusDataView;

        event IiPlotXEvents_OnGotFocusLegendEventHandler OnGotFocusLegend;

        event IiPlotXEvents_OnLostFocusChannelEventHandler OnLostFocusChannel;

        event IiPlotXEvents_OnLostFocusXAxisEventHandler OnLostFocusXAxis;

        event IiPlotXEvents_OnLostFocusYAxisEventHandler OnLostFocusYAxis;

        event IiPlotXEvents_OnLostFocusDataCursorEventHandler OnLostFocusDataCursor;

        event IiPlotXEvents_OnLostFocusDataViewEventHandler OnLostFocusDataView;

        event IiPlotXEvents_OnLostFocusLegendEventHandler OnLostFocusLegend;

        event IiPlotXEvents_OnLimitLine1PositionChangeEventHandler OnLimitLine1PositionChange;

        event IiPlotXEvents_OnLimitLine2PositionChangeEventHandler OnLimitLine2PositionChange;

        event IiPlotXEvents_OnBeforeLoadPropertiesEventHandler OnBeforeLoadProperties;

        event IiPlotXEvents_OnAfterLoadPropertiesEventHandler OnAfterLoadProperties;

        event IiPlotXEvents_OnBeforeZoomBoxEventHandler OnBeforeZoomBox;

        event IiPlotXEvents_OnAnnotationCoordinatesChangeEventHandler OnAnnotationCoordinatesChange;

        event IiPlotXEvents_OnKeyPressEventHandler OnKeyPress;

        event IiPlotXEvents_OnKeyDownEventHandler OnKeyDown;

        event IiPlotXEvents_OnKeyUpEventHandler OnKeyUp;

        event IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler OnAnnotationCoordinatesChangeFinished;

        event IiPlotXEvents_OnGotFocusAnnotationEventHandler OnGotFocusAnnotation;

        event IiPlotXEvents_OnLostFocusAnnotationEventHandler OnLostFocusAnnotation;

        event IiPlotXEvents_OnPopupMenuChannelEventHandler OnPopupMenuChannel;

        event IiPlotXEvents_OnPopupMenuXAxisEventHandler OnPopupMenuXAxis;

        event IiPlotXEvents_OnPopupMenuYAxisEventHandler OnPopupMenuYAxis;

        event IiPlotXEvents_OnPopupMenuDataCursorEventHandler OnPopupMenuDataCursor;

        event IiPlotXEvents_OnPopupMenuDataViewEventHandler OnPopupMenuDataView;

        event IiPlotXEvents_OnPopupMenuLegendEventHandler OnPopupMenuLegend;

        event IiPlotXEvents_OnPopupMenuAnnotationEventHandler OnPopupMenuAnnotation;

        event IiPlotXEvents_OnPopupMenuLimitEventHandler OnPopupMenuLimit;

        event IiPlotXEvents_OnDataCursorCustomizeHintEventHandler OnDataCursorCustomizeHint;

        event IiPlotXEvents_OnClickXAxisEventHandler OnClickXAxis;

        event IiPlotXEvents_OnClickYAxisEventHandler OnClickYAxis;

        event IiPlotXEvents_OnClickDataViewEventHandler OnClickDataView;

        event IiPlotXEvents_OnClickLegendEventHandler OnClickLegend;

        event IiPlotXEvents_OnClickChannelEventHandler OnClickChannel;

        event IiPlotXEvents_OnClickLimitEventHandler OnClickLimit;

        event IiPlotXEvents_OnClickDataCursorEventHandler OnClickDataCursor;

        event IiPlotXEvents_OnDblClickXAxisEventHandler OnDblClickXAxis;

        event IiPlotXEvents_OnDblClickYAxisEventHandler OnDblClickYAxis;

        event IiPlotXEvents_OnDblClickDataViewEventHandler OnDblClickDataView;

        event IiPlotXEvents_OnDblClickLegendEventHandler OnDblClickLegend;

        event IiPlotXEvents_OnDblClickChannelEventHandler OnDblClickChannel;

        event IiPlotXEvents_OnDblClickLimitEventHandler OnDblClickLimit;

        event IiPlotXEvents_OnDblClickDataCursorEventHandler OnDblClickDataCursor;

        event IiPlotXEvents_OnDblClickDataPointEventHandler OnDblClickDataPoint;

        event IiPlotXEvents_OnDblClickAnnotationEventHandler OnDblClickAnnotation;

        event IiPlotXEvents_OnXAxisMinSpanChangeEventHandler OnXAxisMinSpanChange;

        event IiPlotXEvents_OnYAxisMinSpanChangeEventHandler OnYAxisMinSpanChange;

        event IiPlotXEvents_OnAfterSavePropertiesEventHandler OnAfterSaveProperties;

        event IiPlotXEvents_OnAfterLoadDataEventHandler OnAfterLoadData;

        event IiPlotXEvents_OnAfterSaveDataEventHandler OnAfterSaveData;

        event IiPlotXEvents_OnAfterOpenEditorEventHandler OnAfterOpenEditor;

        event IiPlotXEvents_OnAfterCloseEditorEventHandler OnAfterCloseEditor;

        event IiPlotXEvents_OnBeforeDataCursorUpdateEventHandler OnBeforeDataCursorUpdate;

        event IiPlotXEvents_OnXAxisCustomizeHintEventHandler OnXAxisCustomizeHint;

        event IiPlotXEvents_OnYAxisCustomizeHintEventHandler OnYAxisCustomizeHint;

        event IiPlotXEvents_OnToolBarCustomizeHintEventHandler OnToolBarCustomizeHint;

        event IiPlotXEvents_OnMouseDownXAxisEventHandler OnMouseDownXAxis;

        event IiPlotXEvents_OnMouseDownYAxisEventHandler OnMouseDownYAxis;

        event IiPlotXEvents_OnMouseDownDataViewEventHandler OnMouseDownDataView;

        event IiPlotXEvents_OnMouseDownLegendEventHandler OnMouseDownLegend;

        event IiPlotXEvents_OnMouseDownChannelEventHandler OnMouseDownChannel;

        event IiPlotXEvents_OnMouseDownLimitEventHandler OnMouseDownLimit;

        event IiPlotXEvents_OnMouseDownDataCursorEventHandler OnMouseDownDataCursor;

        event IiPlotXEvents_OnMouseDownAnnotationEventHandler OnMouseDownAnnotation;

        event IiPlotXEvents_OnMouseUpXAxisEventHandler OnMouseUpXAxis;

        event IiPlotXEvents_OnMouseUpYAxisEventHandler OnMouseUpYAxis;

        event IiPlotXEvents_OnMouseUpDataViewEventHandler OnMouseUpDataView;

        event IiPlotXEvents_OnMouseUpLegendEventHandler OnMouseUpLegend;

        event IiPlotXEvents_OnMouseUpChannelEventHandler OnMouseUpChannel;

        event IiPlotXEvents_OnMouseUpLimitEventHandler OnMouseUpLimit;

        event IiPlotXEvents_OnMouseUpDataCursorEventHandler OnMouseUpDataCursor;

        event IiPlotXEvents_OnMouseUpAnnotationEventHandler OnMouseUpAnnotation;

        event IiPlotXEvents_OnMouseMoveXAxisEventHandler OnMouseMoveXAxis;

        event IiPlotXEvents_OnMouseMoveYAxisEventHandler OnMouseMoveYAxis;

        event IiPlotXEvents_OnMouseMoveDataViewEventHandler OnMouseMoveDataView;

        event IiPlotXEvents_OnMouseMoveLegendEventHandler OnMouseMoveLegend;

        event IiPlotXEvents_OnMouseMoveChannelEventHandler OnMouseMoveChannel;

        event IiPlotXEvents_OnMouseMoveLimitEventHandler OnMouseMoveLimit;

        event IiPlotXEvents_OnMouseMoveDataCursorEventHandler OnMouseMoveDataCursor;

        event IiPlotXEvents_OnMouseMoveAnnotationEventHandler OnMouseMoveAnnotation;
    }

    public sealed partial class IiPlotXEvents_SinkHelper
    {
        public int m_dwCookie;
        public IiPlotXEvents_OnClickEventHandler m_OnClickDelegate;
        public IiPlotXEvents_OnDblClickEventHandler m_OnDblClickDelegate;
        public IiPlotXEvents_OnMouseDownEventHandler m_OnMouseDownDelegate;
        public IiPlotXEvents_OnMouseMoveEventHandler m_OnMouseMoveDelegate;
        public IiPlotXEvents_OnMouseUpEventHandler m_OnMouseUpDelegate;
        public IiPlotXEvents_OnDataCursorChangeEventHandler m_OnDataCursorChangeDelegate;
        public IiPlotXEvents_OnXAxisSpanChangeEventHandler m_OnXAxisSpanChangeDelegate;
        public IiPlotXEvents_OnXAxisMinChangeEventHandler m_OnXAxisMinChangeDelegate;
        public IiPlotXEvents_OnYAxisSpanChangeEventHandler m_OnYAxisSpanChangeDelegate;
        public IiPlotXEvents_OnYAxisMinChangeEventHandler m_OnYAxisMinChangeDelegate;
        public IiPlotXEvents_OnXAxisCustomizeLabelEventHandler m_OnXAxisCustomizeLabelDelegate;
        public IiPlotXEvents_OnYAxisCustomizeLabelEventHandler m_OnYAxisCustomizeLabelDelegate;
        public IiPlotXEvents_OnBeforePrintEventHandler m_OnBeforePrintDelegate;
        public IiPlotXEvents_OnAfterPrintEventHandler m_OnAfterPrintDelegate;
        public IiPlotXEvents_OnClickDataPointEventHandler m_OnClickDataPointDelegate;
        public IiPlotXEvents_OnClickAnnotationEventHandler m_OnClickAnnotationDelegate;
        public IiPlotXEvents_OnGotFocusChannelEventHandler m_OnGotFocusChannelDelegate;
        public IiPlotXEvents_OnGotFocusXAxisEventHandler m_OnGotFocusXAxisDelegate;
        public IiPlotXEvents_OnGotFocusYAxisEventHandler m_OnGotFocusYAxisDelegate;
        public IiPlotXEvents_OnGotFocusDataCursorEventHandler m_OnGotFocusDataCursorDelegate;
        public IiPlotXEvents_OnGotFocusDataViewEventHandler m_OnGotFocusDataViewDelegate;
        public IiPlotXEvents_OnGotFocusLegendEventHandler m_OnGotFocusLegendDelegate;
        public IiPlotXEvents_OnLostFocusChannelEventHandler m_OnLostFocusChannelDelegate;
        public IiPlotXEvents_OnLostFocusXAxisEventHandler m_OnLostFocusXAxisDelegate;
        public IiPlotXEvents_OnLostFocusYAxisEventHandler m_OnLostFocusYAxisDelegate;
        public IiPlotXEvents_OnLostFocusDataCursorEventHandler m_OnLostFocusDataCursorDelegate;
        public IiPlotXEvents_OnLostFocusDataViewEventHandler m_OnLostFocusDataViewDelegate;
        public IiPlotXEvents_OnLostFocusLegendEventHandler m_OnLostFocusLegendDelegate;
        public IiPlotXEvents_OnLimitLine1PositionChangeEventHandler m_OnLimitLine1PositionChangeDelegate;
        public IiPlotXEvents_OnLimitLine2PositionChangeEventHandler m_OnLimitLine2PositionChangeDelegate;
        public IiPlotXEvents_OnBeforeLoadPropertiesEventHandler m_OnBeforeLoadPropertiesDelegate;
        public IiPlotXEvents_OnAfterLoadPropertiesEventHandler m_OnAfterLoadPropertiesDelegate;
        public IiPlotXEvents_OnBeforeZoomBoxEventHandler m_OnBeforeZoomBoxDelegate;
        public IiPlotXEvents_OnAnnotationCoordinatesChangeEventHandler m_OnAnnotationCoordinatesChangeDelegate;
        public IiPlotXEvents_OnKeyPressEventHandler m_OnKeyPressDelegate;
        public IiPlotXEvents_OnKeyDownEventHandler m_OnKeyDownDelegate;
        public IiPlotXEvents_OnKeyUpEventHandler m_OnKeyUpDelegate;
        public IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler m_OnAnnotationCoordinatesChangeFinishedDelegate;
        public IiPlotXEvents_OnGotFocusAnnotationEventHandler m_OnGotFocusAnnotationDelegate;
        public IiPlotXEvents_OnLostFocusAnnotationEventHandler m_OnLostFocusAnnotationDelegate;
        public IiPlotXEvents_OnPopupMenuChannelEventHandler m_OnPopupMenuChannelDelegate;
        public IiPlotXEvents_OnPopupMenuXAxisEventHandler m_OnPopupMenuXAxisDelegate;
        public IiPlotXEvents_OnPopupMenuYAxisEventHandler m_OnPopupMenuYAxisDelegate;
        public IiPlotXEvents_OnPopupMenuDataCursorEventHandler m_OnPopupMenuDataCursorDelegate;
        public IiPlotXEvents_OnPopupMenuDataViewEventHandler m_OnPopupMenuDataViewDelegate;
        public IiPlotXEvents_OnPopupMenuLegendEventHandler m_OnPopupMenuLegendDelegate;
        public IiPlotXEvents_OnPopupMenuAnnotationEventHandler m_OnPopupMenuAnnotationDelegate;
        public IiPlotXEvents_OnPopupMenuLimitEventHandler m_OnPopupMenuLimitDelegate;
        public IiPlotXEvents_OnDataCursorCustomizeHintEventHandler m_OnDataCursorCustomizeHintDelegate;
        public IiPlotXEvents_OnClickXAxisEventHandler m_OnClickXAxisDelegate;
        public IiPlotXEvents_OnClickYAxisEventHandler m_OnClickYAxisDelegate;
        public IiPlotXEvents_OnClickDataViewEventHandler m_OnClickDataViewDelegate;
        public IiPlotXEvents_OnClickLegendEventHandler m_OnClickLegendDelegate;
        public IiPlotXEvents_OnClickChannelEventHandler m_OnClickChannelDelegate;
        public IiPlotXEvents_OnClickLimitEventHandler m_OnClickLimitDelegate;
        public IiPlotXEvents_OnClickDataCursorEventHandler m_OnClickDataCursorDelegate;
        public IiPlotXEvents_OnDblClickXAxisEventHandler m_OnDblClickXAxisDelegate;
        public IiPlotXEvents_OnDblClickYAxisEventHandler m_OnDblClickYAxisDelegate;
        public IiPlotXEvents_OnDblClickDataViewEventHandler m_OnDblClickDataViewDelegate;
        public IiPlotXEvents_OnDblClickLegendEventHandler m_OnDblClickLegendDelegate;
        public IiPlotXEvents_OnDblClickChannelEventHandler m_OnDblClickChannelDelegate;
        public IiPlotXEvents_OnDblClickLimitEventHandler m_OnDblClickLimitDelegate;
        public IiPlotXEvents_OnDblClickDataCursorEventHandler m_OnDblClickDataCursorDelegate;
        public IiPlotXEvents_OnDblClickDataPointEventHandler m_OnDblClickDataPointDelegate;
        public IiPlotXEvents_OnDblClickAnnotationEventHandler m_OnDblClickAnnotationDelegate;
        public IiPlotXEvents_OnXAxisMinSpanChangeEventHandler m_OnXAxisMinSpanChangeDelegate;
        public IiPlotXEvents_OnYAxisMinSpanChangeEventHandler m_OnYAxisMinSpanChangeDelegate;
        public IiPlotXEvents_OnAfterSavePropertiesEventHandler m_OnAfterSavePropertiesDelegate;
        public IiPlotXEvents_OnAfterLoadDataEventHandler m_OnAfterLoadDataDelegate;
        public IiPlotXEvents_OnAfterSaveDataEventHandler m_OnAfterSaveDataDelegate;
        public IiPlotXEvents_OnAfterOpenEditorEventHandler m_OnAfterOpenEditorDelegate;
        public IiPlotXEvents_OnAfterCloseEditorEventHandler m_OnAfterCloseEditorDelegate;
        public IiPlotXEvents_OnBeforeDataCursorUpdateEventHandler m_OnBeforeDataCursorUpdateDelegate;
        public IiPlotXEvents_OnXAxisCustomizeHintEventHandler m_OnXAxisCustomizeHintDelegate;
        public IiPlotXEvents_OnYAxisCustomizeHintEventHandler m_OnYAxisCustomizeHintDelegate;
        public IiPlotXEvents_OnToolBarCustomizeHintEventHandler m_OnToolBarCustomizeHintDelegate;
        public IiPlotXEvents_OnMouseDownXAxisEventHandler m_OnMouseDownXAxisDelegate;
        public IiPlotXEvents_OnMouseDownYAxisEventHandler m_OnMouseDownYAxisDelegate;
        public IiPlotXEvents_OnMouseDownDataViewEventHandler m_OnMouseDownDataViewDelegate;
        public IiPlotXEvents_OnMouseDownLegendEventHandler m_OnMouseDownLegendDelegate;
        public IiPlotXEvents_OnMouseDownChannelEventHandler m_OnMouseDownChannelDelegate;
        public IiPlotXEvents_OnMouseDownLimitEventHandler m_OnMouseDownLimitDelegate;
        public IiPlotXEvents_OnMouseDownDataCursorEventHandler m_OnMouseDownDataCursorDelegate;
        public IiPlotXEvents_OnMouseDownAnnotationEventHandler m_OnMouseDownAnnotationDelegate;
        public IiPlotXEvents_OnMouseUpXAxisEventHandler m_OnMouseUpXAxisDelegate;
        public IiPlotXEvents_OnMouseUpYAxisEventHandler m_OnMouseUpYAxisDelegate;
        public IiPlotXEvents_OnMouseUpDataViewEventHandler m_OnMouseUpDataViewDelegate;
        public IiPlotXEvents_OnMouseUpLegendEventHandler m_OnMouseUpLegendDelegate;
        public IiPlotXEvents_OnMouseUpChannelEventHandler m_OnMouseUpChannelDelegate;
        public IiPlotXEvents_OnMouseUpLimitEventHandler m_OnMouseUpLimitDelegate;
        public IiPlotXEvents_OnMouseUpDataCursorEventHandler m_OnMouseUpDataCursorDelegate;
        public IiPlotXEvents_OnMouseUpAnnotationEventHandler m_OnMouseUpAnnotationDelegate;
        public IiPlotXEvents_OnMouseMoveXAxisEventHandler m_OnMouseMoveXAxisDelegate;
        public IiPlotXEvents_OnMouseMoveYAxisEventHandler m_OnMouseMoveYAxisDelegate;
        public IiPlotXEvents_OnMouseMoveDataViewEventHandler m_OnMouseMoveDataViewDelegate;
        public IiPlotXEvents_OnMouseMoveLegendEventHandler m_OnMouseMoveLegendDelegate;
        public IiPlotXEvents_OnMouseMoveChannelEventHandler m_OnMouseMoveChannelDelegate;
        public IiPlotXEvents_OnMouseMoveLimitEventHandler m_OnMouseMoveLimitDelegate;
        public IiPlotXEvents_OnMouseMoveDataCursorEventHandler m_OnMouseMoveDataCursorDelegate;
        public IiPlotXEvents_OnMouseMoveAnnotationEventHandler m_OnMouseMoveAnnotationDelegate;
        public IiPlotXEvents_OnToolBarButtonClickEventHandler m_OnToolBarButtonClickDelegate;
    }

    internal sealed class IiPlotXEvents_EventProvider : IiPlotXEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private UCOMIConnectionPoint m_ConnectionPoint;
        private ArrayList m_aEventSinkHelpers;

        public IiPlotXEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
        }

        public event IiPlotXEvents_OnClickEventHandler OnClick
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnClickDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickDelegate != null) && helper.m_OnClickDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDblClickEventHandler OnDblClick
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDblClickDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickDelegate != null) && helper.m_OnDblClickDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseDownEventHandler OnMouseDown
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseDownDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownDelegate != null) && helper.m_OnMouseDownDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseMoveEventHandler OnMouseMove
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseMoveDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveDelegate != null) && helper.m_OnMouseMoveDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseUpEventHandler OnMouseUp
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseUpDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpDelegate != null) && helper.m_OnMouseUpDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDataCursorChangeEventHandler OnDataCursorChange
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDataCursorChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDataCursorChangeDelegate != null) && helper.m_OnDataCursorChangeDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnXAxisSpanChangeEventHandler OnXAxisSpanChange
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnXAxisSpanChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnXAxisSpanChangeDelegate != null) && helper.m_OnXAxisSpanChangeDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnXAxisMinChangeEventHandler OnXAxisMinChange
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnXAxisMinChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnXAxisMinChangeDelegate != null) && helper.m_OnXAxisMinChangeDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnYAxisSpanChangeEventHandler OnYAxisSpanChange
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnYAxisSpanChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnYAxisSpanChangeDelegate != null) && helper.m_OnYAxisSpanChangeDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnYAxisMinChangeEventHandler OnYAxisMinChange
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnYAxisMinChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnYAxisMinChangeDelegate != null) && helper.m_OnYAxisMinChangeDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnXAxisCustomizeLabelEventHandler OnXAxisCustomizeLabel
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnXAxisCustomizeLabelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnXAxisCustomizeLabelDelegate != null) && helper.m_OnXAxisCustomizeLabelDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnYAxisCustomizeLabelEventHandler OnYAxisCustomizeLabel
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnYAxisCustomizeLabelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnYAxisCustomizeLabelDelegate != null) && helper.m_OnYAxisCustomizeLabelDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnBeforePrintEventHandler OnBeforePrint
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnBeforePrintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnBeforePrintDelegate != null) && helper.m_OnBeforePrintDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnAfterPrintEventHandler OnAfterPrint
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnAfterPrintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterPrintDelegate != null) && helper.m_OnAfterPrintDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnClickDataPointEventHandler OnClickDataPoint
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnClickDataPointDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickDataPointDelegate != null) && helper.m_OnClickDataPointDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnClickAnnotationEventHandler OnClickAnnotation
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnClickAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickAnnotationDelegate != null) && helper.m_OnClickAnnotationDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnGotFocusChannelEventHandler OnGotFocusChannel
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnGotFocusChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusChannelDelegate != null) && helper.m_OnGotFocusChannelDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnGotFocusXAxisEventHandler OnGotFocusXAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnGotFocusXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusXAxisDelegate != null) && helper.m_OnGotFocusXAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnGotFocusYAxisEventHandler OnGotFocusYAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnGotFocusYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusYAxisDelegate != null) && helper.m_OnGotFocusYAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnGotFocusDataCursorEventHandler OnGotFocusDataCursor
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnGotFocusDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusDataCursorDelegate != null) && helper.m_OnGotFocusDataCursorDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnGotFocusDataViewEventHandler OnGotFocusDataView
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnGotFocusDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusDataViewDelegate != null) && helper.m_OnGotFocusDataViewDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnGotFocusLegendEventHandler OnGotFocusLegend
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnGotFocusLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusLegendDelegate != null) && helper.m_OnGotFocusLegendDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnLostFocusChannelEventHandler OnLostFocusChannel
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnLostFocusChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusChannelDelegate != null) && helper.m_OnLostFocusChannelDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnLostFocusXAxisEventHandler OnLostFocusXAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnLostFocusXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusXAxisDelegate != null) && helper.m_OnLostFocusXAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnLostFocusYAxisEventHandler OnLostFocusYAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnLostFocusYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusYAxisDelegate != null) && helper.m_OnLostFocusYAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnLostFocusDataCursorEventHandler OnLostFocusDataCursor
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnLostFocusDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusDataCursorDelegate != null) && helper.m_OnLostFocusDataCursorDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnLostFocusDataViewEventHandler OnLostFocusDataView
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnLostFocusDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusDataViewDelegate != null) && helper.m_OnLostFocusDataViewDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnLostFocusLegendEventHandler OnLostFocusLegend
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnLostFocusLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusLegendDelegate != null) && helper.m_OnLostFocusLegendDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnLimitLine1PositionChangeEventHandler OnLimitLine1PositionChange
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnLimitLine1PositionChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLimitLine1PositionChangeDelegate != null) && helper.m_OnLimitLine1PositionChangeDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnLimitLine2PositionChangeEventHandler OnLimitLine2PositionChange
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnLimitLine2PositionChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLimitLine2PositionChangeDelegate != null) && helper.m_OnLimitLine2PositionChangeDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnBeforeLoadPropertiesEventHandler OnBeforeLoadProperties
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnBeforeLoadPropertiesDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnBeforeLoadPropertiesDelegate != null) && helper.m_OnBeforeLoadPropertiesDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnAfterLoadPropertiesEventHandler OnAfterLoadProperties
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnAfterLoadPropertiesDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterLoadPropertiesDelegate != null) && helper.m_OnAfterLoadPropertiesDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnBeforeZoomBoxEventHandler OnBeforeZoomBox
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnBeforeZoomBoxDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnBeforeZoomBoxDelegate != null) && helper.m_OnBeforeZoomBoxDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnAnnotationCoordinatesChangeEventHandler OnAnnotationCoordinatesChange
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnAnnotationCoordinatesChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAnnotationCoordinatesChangeDelegate != null) && helper.m_OnAnnotationCoordinatesChangeDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnKeyPressEventHandler OnKeyPress
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnKeyPressDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnKeyPressDelegate != null) && helper.m_OnKeyPressDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnKeyDownEventHandler OnKeyDown
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnKeyDownDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnKeyDownDelegate != null) && helper.m_OnKeyDownDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnKeyUpEventHandler OnKeyUp
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnKeyUpDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnKeyUpDelegate != null) && helper.m_OnKeyUpDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEventHandler OnAnnotationCoordinatesChangeFinished
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnAnnotationCoordinatesChangeFinishedDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAnnotationCoordinatesChangeFinishedDelegate != null) && helper.m_OnAnnotationCoordinatesChangeFinishedDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnGotFocusAnnotationEventHandler OnGotFocusAnnotation
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnGotFocusAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnGotFocusAnnotationDelegate != null) && helper.m_OnGotFocusAnnotationDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnLostFocusAnnotationEventHandler OnLostFocusAnnotation
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnLostFocusAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnLostFocusAnnotationDelegate != null) && helper.m_OnLostFocusAnnotationDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnPopupMenuChannelEventHandler OnPopupMenuChannel
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnPopupMenuChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuChannelDelegate != null) && helper.m_OnPopupMenuChannelDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnPopupMenuXAxisEventHandler OnPopupMenuXAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnPopupMenuXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuXAxisDelegate != null) && helper.m_OnPopupMenuXAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnPopupMenuYAxisEventHandler OnPopupMenuYAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnPopupMenuYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuYAxisDelegate != null) && helper.m_OnPopupMenuYAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnPopupMenuDataCursorEventHandler OnPopupMenuDataCursor
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnPopupMenuDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuDataCursorDelegate != null) && helper.m_OnPopupMenuDataCursorDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnPopupMenuDataViewEventHandler OnPopupMenuDataView
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnPopupMenuDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuDataViewDelegate != null) && helper.m_OnPopupMenuDataViewDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnPopupMenuLegendEventHandler OnPopupMenuLegend
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnPopupMenuLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuLegendDelegate != null) && helper.m_OnPopupMenuLegendDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnPopupMenuAnnotationEventHandler OnPopupMenuAnnotation
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnPopupMenuAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuAnnotationDelegate != null) && helper.m_OnPopupMenuAnnotationDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnPopupMenuLimitEventHandler OnPopupMenuLimit
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnPopupMenuLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnPopupMenuLimitDelegate != null) && helper.m_OnPopupMenuLimitDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDataCursorCustomizeHintEventHandler OnDataCursorCustomizeHint
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDataCursorCustomizeHintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDataCursorCustomizeHintDelegate != null) && helper.m_OnDataCursorCustomizeHintDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnClickXAxisEventHandler OnClickXAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnClickXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickXAxisDelegate != null) && helper.m_OnClickXAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnClickYAxisEventHandler OnClickYAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnClickYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickYAxisDelegate != null) && helper.m_OnClickYAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnClickDataViewEventHandler OnClickDataView
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnClickDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickDataViewDelegate != null) && helper.m_OnClickDataViewDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnClickLegendEventHandler OnClickLegend
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnClickLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickLegendDelegate != null) && helper.m_OnClickLegendDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnClickChannelEventHandler OnClickChannel
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnClickChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickChannelDelegate != null) && helper.m_OnClickChannelDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnClickLimitEventHandler OnClickLimit
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnClickLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickLimitDelegate != null) && helper.m_OnClickLimitDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnClickDataCursorEventHandler OnClickDataCursor
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnClickDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnClickDataCursorDelegate != null) && helper.m_OnClickDataCursorDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDblClickXAxisEventHandler OnDblClickXAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDblClickXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickXAxisDelegate != null) && helper.m_OnDblClickXAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDblClickYAxisEventHandler OnDblClickYAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDblClickYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickYAxisDelegate != null) && helper.m_OnDblClickYAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDblClickDataViewEventHandler OnDblClickDataView
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDblClickDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickDataViewDelegate != null) && helper.m_OnDblClickDataViewDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDblClickLegendEventHandler OnDblClickLegend
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDblClickLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickLegendDelegate != null) && helper.m_OnDblClickLegendDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDblClickChannelEventHandler OnDblClickChannel
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDblClickChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickChannelDelegate != null) && helper.m_OnDblClickChannelDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDblClickLimitEventHandler OnDblClickLimit
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDblClickLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickLimitDelegate != null) && helper.m_OnDblClickLimitDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDblClickDataCursorEventHandler OnDblClickDataCursor
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDblClickDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickDataCursorDelegate != null) && helper.m_OnDblClickDataCursorDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDblClickDataPointEventHandler OnDblClickDataPoint
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDblClickDataPointDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickDataPointDelegate != null) && helper.m_OnDblClickDataPointDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnDblClickAnnotationEventHandler OnDblClickAnnotation
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnDblClickAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnDblClickAnnotationDelegate != null) && helper.m_OnDblClickAnnotationDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnXAxisMinSpanChangeEventHandler OnXAxisMinSpanChange
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnXAxisMinSpanChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnXAxisMinSpanChangeDelegate != null) && helper.m_OnXAxisMinSpanChangeDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnYAxisMinSpanChangeEventHandler OnYAxisMinSpanChange
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnYAxisMinSpanChangeDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnYAxisMinSpanChangeDelegate != null) && helper.m_OnYAxisMinSpanChangeDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnAfterSavePropertiesEventHandler OnAfterSaveProperties
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnAfterSavePropertiesDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterSavePropertiesDelegate != null) && helper.m_OnAfterSavePropertiesDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnAfterLoadDataEventHandler OnAfterLoadData
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnAfterLoadDataDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterLoadDataDelegate != null) && helper.m_OnAfterLoadDataDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnAfterSaveDataEventHandler OnAfterSaveData
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnAfterSaveDataDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterSaveDataDelegate != null) && helper.m_OnAfterSaveDataDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnAfterOpenEditorEventHandler OnAfterOpenEditor
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnAfterOpenEditorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterOpenEditorDelegate != null) && helper.m_OnAfterOpenEditorDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnAfterCloseEditorEventHandler OnAfterCloseEditor
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnAfterCloseEditorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnAfterCloseEditorDelegate != null) && helper.m_OnAfterCloseEditorDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnBeforeDataCursorUpdateEventHandler OnBeforeDataCursorUpdate
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnBeforeDataCursorUpdateDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnBeforeDataCursorUpdateDelegate != null) && helper.m_OnBeforeDataCursorUpdateDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnXAxisCustomizeHintEventHandler OnXAxisCustomizeHint
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnXAxisCustomizeHintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnXAxisCustomizeHintDelegate != null) && helper.m_OnXAxisCustomizeHintDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnYAxisCustomizeHintEventHandler OnYAxisCustomizeHint
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnYAxisCustomizeHintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnYAxisCustomizeHintDelegate != null) && helper.m_OnYAxisCustomizeHintDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnToolBarCustomizeHintEventHandler OnToolBarCustomizeHint
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnToolBarCustomizeHintDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnToolBarCustomizeHintDelegate != null) && helper.m_OnToolBarCustomizeHintDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseDownXAxisEventHandler OnMouseDownXAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseDownXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownXAxisDelegate != null) && helper.m_OnMouseDownXAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseDownYAxisEventHandler OnMouseDownYAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseDownYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownYAxisDelegate != null) && helper.m_OnMouseDownYAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseDownDataViewEventHandler OnMouseDownDataView
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseDownDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownDataViewDelegate != null) && helper.m_OnMouseDownDataViewDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseDownLegendEventHandler OnMouseDownLegend
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseDownLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownLegendDelegate != null) && helper.m_OnMouseDownLegendDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseDownChannelEventHandler OnMouseDownChannel
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseDownChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownChannelDelegate != null) && helper.m_OnMouseDownChannelDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseDownLimitEventHandler OnMouseDownLimit
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseDownLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownLimitDelegate != null) && helper.m_OnMouseDownLimitDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseDownDataCursorEventHandler OnMouseDownDataCursor
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseDownDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownDataCursorDelegate != null) && helper.m_OnMouseDownDataCursorDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseDownAnnotationEventHandler OnMouseDownAnnotation
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseDownAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseDownAnnotationDelegate != null) && helper.m_OnMouseDownAnnotationDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseUpXAxisEventHandler OnMouseUpXAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseUpXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpXAxisDelegate != null) && helper.m_OnMouseUpXAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseUpYAxisEventHandler OnMouseUpYAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseUpYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpYAxisDelegate != null) && helper.m_OnMouseUpYAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseUpDataViewEventHandler OnMouseUpDataView
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseUpDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpDataViewDelegate != null) && helper.m_OnMouseUpDataViewDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseUpLegendEventHandler OnMouseUpLegend
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseUpLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpLegendDelegate != null) && helper.m_OnMouseUpLegendDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseUpChannelEventHandler OnMouseUpChannel
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseUpChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpChannelDelegate != null) && helper.m_OnMouseUpChannelDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseUpLimitEventHandler OnMouseUpLimit
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseUpLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpLimitDelegate != null) && helper.m_OnMouseUpLimitDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseUpDataCursorEventHandler OnMouseUpDataCursor
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseUpDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpDataCursorDelegate != null) && helper.m_OnMouseUpDataCursorDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseUpAnnotationEventHandler OnMouseUpAnnotation
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseUpAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseUpAnnotationDelegate != null) && helper.m_OnMouseUpAnnotationDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseMoveXAxisEventHandler OnMouseMoveXAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseMoveXAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveXAxisDelegate != null) && helper.m_OnMouseMoveXAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseMoveYAxisEventHandler OnMouseMoveYAxis
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseMoveYAxisDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveYAxisDelegate != null) && helper.m_OnMouseMoveYAxisDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseMoveDataViewEventHandler OnMouseMoveDataView
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseMoveDataViewDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveDataViewDelegate != null) && helper.m_OnMouseMoveDataViewDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseMoveLegendEventHandler OnMouseMoveLegend
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseMoveLegendDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveLegendDelegate != null) && helper.m_OnMouseMoveLegendDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseMoveChannelEventHandler OnMouseMoveChannel
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseMoveChannelDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveChannelDelegate != null) && helper.m_OnMouseMoveChannelDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseMoveLimitEventHandler OnMouseMoveLimit
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseMoveLimitDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveLimitDelegate != null) && helper.m_OnMouseMoveLimitDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseMoveDataCursorEventHandler OnMouseMoveDataCursor
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseMoveDataCursorDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveDataCursorDelegate != null) && helper.m_OnMouseMoveDataCursorDelegate.Equals(value)); }
        }

        public event IiPlotXEvents_OnMouseMoveAnnotationEventHandler OnMouseMoveAnnotation
        {
            add { this.Add(new IiPlotXEvents_SinkHelper { m_OnMouseMoveAnnotationDelegate = value }); }
            remove { this.Remove(helper => (helper.m_OnMouseMoveAnnotationDelegate != null) && helper.m_OnMouseMoveAnnotationDelegate.Equals(value)); }
        }

        private void Init()
        {
            UCOMIConnectionPoint connectionPoint = null;
            Guid eventsGuid = new Guid(new byte[] { 72,183,202,211,112,106,10,64,183,43,92,147,158,146,219,118 });
            this.m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
            this.m_ConnectionPoint = connectionPoint;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        // Advises a new sink that carries one handler; the cookie is kept for its Unadvise.
        private void Add(IiPlotXEvents_SinkHelper helper)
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
        private void Remove(Predicate<IiPlotXEvents_SinkHelper> holdsHandler)
        {
            Monitor.Enter(this);
            try
            {
                int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
                for (int index = 0; index < count; index++)
                {
                    IiPlotXEvents_SinkHelper helper = (IiPlotXEvents_SinkHelper) this.m_aEventSinkHelpers[index];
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
                    foreach (IiPlotXEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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
