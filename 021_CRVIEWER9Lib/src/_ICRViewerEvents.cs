namespace CRVIEWER9Lib
{
    using System.Runtime.InteropServices;

    // The code gives no Guid or DispIds for the viewer's event interface; the methods are those
    // that _ICRViewerEvents_SinkHelper implements.
    public interface _ICRViewerEvents
    {
        void OnLaunchHyperlink(ref string hyperlinkText, ref bool useDefault);

        void OnChangeObjectRect(object reportObject, int left, int top, int width, int height);

        void OnContextMenu(object objectDescription, int x, int y, ref bool useDefault);

        void FocusChanged(bool hasFocus);

        void HelpButtonClicked();

        void DrillOnSubreport(ref object groupNames, string subreportName, string title, int pageNumber, int index, ref bool useDefault);

        void DrillOnGraph(int pageNumber, int x, int y, ref bool useDefault);

        void SearchExpertButtonClicked(ref bool useDefault);

        void ExportButtonClicked(ref bool useDefault);

        void OnReportSourceError(string errorMessage, int errorCode, ref bool useDefault);

        void ViewChanged(int oldViewIndex, int newViewIndex);

        void ViewChanging(int oldViewIndex, int newViewIndex);

        void DownloadFinished(CRLoadingType loadingType);

        void DownloadStarted(CRLoadingType loadingType);

        void DblClicked(int x, int y, ref object eventInfo, ref bool useDefault);

        void Clicked(int x, int y, ref object eventInfo, ref bool useDefault);

        void SelectionFormulaBuilt(string selectionFormula, ref bool useDefault);

        void SelectionFormulaButtonClicked(ref string selectionFormula, ref bool useDefault);

        void ShowGroup(ref object groupNames, ref bool useDefault);

        void DrillOnDetail(ref object fieldValues, int selectedFieldIndex, ref bool useDefault);

        void DrillOnGroup(ref object groupNames, CRDrillType drillType, ref bool useDefault);

        void SearchButtonClicked(string searchText, ref bool useDefault);

        void ZoomLevelChanged(short zoomLevel);

        void GroupTreeButtonClicked(bool visible);

        void PrintButtonClicked(ref bool useDefault);

        void RefreshButtonClicked(ref bool useDefault);

        void StopButtonClicked(CRLoadingType loadingType, ref bool useDefault);

        void GoToPageNClicked(ref bool useDefault, short pageNumber);

        void NextPageButtonClicked(ref bool useDefault);

        void PrevPageButtonClicked(ref bool useDefault);

        void LastPageButtonClicked(ref bool useDefault);

        void FirstPageButtonClicked(ref bool useDefault);

        void CloseButtonClicked(ref bool useDefault);
    }

    public delegate void _ICRViewerEvents_OnLaunchHyperlinkEventHandler(ref string hyperlinkText, ref bool useDefault);

    public delegate void _ICRViewerEvents_OnChangeObjectRectEventHandler(object reportObject, int left, int top, int width, int height);

    public delegate void _ICRViewerEvents_OnContextMenuEventHandler(object objectDescription, int x, int y, ref bool useDefault);

    public delegate void _ICRViewerEvents_FocusChangedEventHandler(bool hasFocus);

    public delegate void _ICRViewerEvents_HelpButtonClickedEventHandler();

    public delegate void _ICRViewerEvents_DrillOnSubreportEventHandler(ref object groupNames, string subreportName, string title, int pageNumber, int index, ref bool useDefault);

    public delegate void _ICRViewerEvents_DrillOnGraphEventHandler(int pageNumber, int x, int y, ref bool useDefault);

    public delegate void _ICRViewerEvents_SearchExpertButtonClickedEventHandler(ref bool useDefault);

    public delegate void _ICRViewerEvents_ExportButtonClickedEventHandler(ref bool useDefault);

    public delegate void _ICRViewerEvents_OnReportSourceErrorEventHandler(string errorMessage, int errorCode, ref bool useDefault);

    public delegate void _ICRViewerEvents_ViewChangedEventHandler(int oldViewIndex, int newViewIndex);

    public delegate void _ICRViewerEvents_ViewChangingEventHandler(int oldViewIndex, int newViewIndex);

    public delegate void _ICRViewerEvents_DownloadFinishedEventHandler(CRLoadingType loadingType);

    public delegate void _ICRViewerEvents_DownloadStartedEventHandler(CRLoadingType loadingType);

    public delegate void _ICRViewerEvents_DblClickedEventHandler(int x, int y, ref object eventInfo, ref bool useDefault);

    public delegate void _ICRViewerEvents_ClickedEventHandler(int x, int y, ref object eventInfo, ref bool useDefault);

    public delegate void _ICRViewerEvents_SelectionFormulaBuiltEventHandler(string selectionFormula, ref bool useDefault);

    public delegate void _ICRViewerEvents_SelectionFormulaButtonClickedEventHandler(ref string selectionFormula, ref bool useDefault);

    public delegate void _ICRViewerEvents_ShowGroupEventHandler(ref object groupNames, ref bool useDefault);

    public delegate void _ICRViewerEvents_DrillOnDetailEventHandler(ref object fieldValues, int selectedFieldIndex, ref bool useDefault);

    public delegate void _ICRViewerEvents_DrillOnGroupEventHandler(ref object groupNames, CRDrillType drillType, ref bool useDefault);

    public delegate void _ICRViewerEvents_SearchButtonClickedEventHandler(string searchText, ref bool useDefault);

    public delegate void _ICRViewerEvents_ZoomLevelChangedEventHandler(short zoomLevel);

    public delegate void _ICRViewerEvents_GroupTreeButtonClickedEventHandler(bool visible);

    public delegate void _ICRViewerEvents_PrintButtonClickedEventHandler(ref bool useDefault);

    public delegate void _ICRViewerEvents_RefreshButtonClickedEventHandler(ref bool useDefault);

    public delegate void _ICRViewerEvents_StopButtonClickedEventHandler(CRLoadingType loadingType, ref bool useDefault);

    public delegate void _ICRViewerEvents_GoToPageNClickedEventHandler(ref bool useDefault, short pageNumber);

    public delegate void _ICRViewerEvents_NextPageButtonClickedEventHandler(ref bool useDefault);

    public delegate void _ICRViewerEvents_PrevPageButtonClickedEventHandler(ref bool useDefault);

    public delegate void _ICRViewerEvents_LastPageButtonClickedEventHandler(ref bool useDefault);

    public delegate void _ICRViewerEvents_FirstPageButtonClickedEventHandler(ref bool useDefault);

    public delegate void _ICRViewerEvents_CloseButtonClickedEventHandler(ref bool useDefault);

    [ComEventInterface(typeof(_ICRViewerEvents), typeof(_ICRViewerEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ICRViewerEvents_Event
    {
        event _ICRViewerEvents_OnLaunchHyperlinkEventHandler OnLaunchHyperlink;

        event _ICRViewerEvents_OnChangeObjectRectEventHandler OnChangeObjectRect;

        event _ICRViewerEvents_OnContextMenuEventHandler OnContextMenu;

        event _ICRViewerEvents_FocusChangedEventHandler FocusChanged;

        event _ICRViewerEvents_HelpButtonClickedEventHandler HelpButtonClicked;

        event _ICRViewerEvents_DrillOnSubreportEventHandler DrillOnSubreport;

        event _ICRViewerEvents_DrillOnGraphEventHandler DrillOnGraph;

        event _ICRViewerEvents_SearchExpertButtonClickedEventHandler SearchExpertButtonClicked;

        event _ICRViewerEvents_ExportButtonClickedEventHandler ExportButtonClicked;

        event _ICRViewerEvents_OnReportSourceErrorEventHandler OnReportSourceError;

        event _ICRViewerEvents_ViewChangedEventHandler ViewChanged;

        event _ICRViewerEvents_ViewChangingEventHandler ViewChanging;

        event _ICRViewerEvents_DownloadFinishedEventHandler DownloadFinished;

        event _ICRViewerEvents_DownloadStartedEventHandler DownloadStarted;

        event _ICRViewerEvents_DblClickedEventHandler DblClicked;

        event _ICRViewerEvents_ClickedEventHandler Clicked;

        event _ICRViewerEvents_SelectionFormulaBuiltEventHandler SelectionFormulaBuilt;

        event _ICRViewerEvents_SelectionFormulaButtonClickedEventHandler SelectionFormulaButtonClicked;

        event _ICRViewerEvents_ShowGroupEventHandler ShowGroup;

        event _ICRViewerEvents_DrillOnDetailEventHandler DrillOnDetail;

        event _ICRViewerEvents_DrillOnGroupEventHandler DrillOnGroup;

        event _ICRViewerEvents_SearchButtonClickedEventHandler SearchButtonClicked;

        event _ICRViewerEvents_ZoomLevelChangedEventHandler ZoomLevelChanged;

        event _ICRViewerEvents_GroupTreeButtonClickedEventHandler GroupTreeButtonClicked;

        event _ICRViewerEvents_PrintButtonClickedEventHandler PrintButtonClicked;

        event _ICRViewerEvents_RefreshButtonClickedEventHandler RefreshButtonClicked;

        event _ICRViewerEvents_StopButtonClickedEventHandler StopButtonClicked;

        event _ICRViewerEvents_GoToPageNClickedEventHandler GoToPageNClicked;

        event _ICRViewerEvents_NextPageButtonClickedEventHandler NextPageButtonClicked;

        event _ICRViewerEvents_PrevPageButtonClickedEventHandler PrevPageButtonClicked;

        event _ICRViewerEvents_LastPageButtonClickedEventHandler LastPageButtonClicked;

        event _ICRViewerEvents_FirstPageButtonClickedEventHandler FirstPageButtonClicked;

        event _ICRViewerEvents_CloseButtonClickedEventHandler CloseButtonClicked;
    }

    // The code names no members of these two enumerations.
    public enum CRLoadingType
    {
    }

    public enum CRDrillType
    {
    }
}
