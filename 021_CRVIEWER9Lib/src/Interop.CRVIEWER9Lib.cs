/*
 * Receives events raised by a COM viewer control and hands each one to a .NET delegate.
 * _ICRViewerEvents_SinkHelper implements _ICRViewerEvents with one method per event. Each method
 * forwards its arguments to the delegate field of matching name when that field is set. The fields
 * are public, so outside code attaches handlers by assigning them, and a new instance has every
 * field empty, so every method does nothing until then. Arguments passed by ref travel both ways:
 * whatever a handler writes into them is what the caller sees once the method returns.
 */
namespace CRVIEWER9Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// With ClassInterfaceType.None, COM interop generates no class interface for this type, so COM
    /// callers reach it only through the interfaces it implements, here _ICRViewerEvents.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ICRViewerEvents_SinkHelper : _ICRViewerEvents
    {
        /// <summary>
        /// Each event has one public delegate, read by the method of the same name, and a field
        /// left null makes that event return without effect. C# delegates can be multicast, so a
        /// field holding several handlers calls them in the order they were added. With ref
        /// arguments, each handler sees what the one before it wrote.
        /// </summary>
        public _ICRViewerEvents_OnLaunchHyperlinkEventHandler m_OnLaunchHyperlinkDelegate;
        public _ICRViewerEvents_OnChangeObjectRectEventHandler m_OnChangeObjectRectDelegate;
        public _ICRViewerEvents_OnContextMenuEventHandler m_OnContextMenuDelegate;
        public _ICRViewerEvents_FocusChangedEventHandler m_FocusChangedDelegate;
        public _ICRViewerEvents_HelpButtonClickedEventHandler m_HelpButtonClickedDelegate;
        public _ICRViewerEvents_DrillOnSubreportEventHandler m_DrillOnSubreportDelegate;
        public _ICRViewerEvents_DrillOnGraphEventHandler m_DrillOnGraphDelegate;
        public _ICRViewerEvents_SearchExpertButtonClickedEventHandler m_SearchExpertButtonClickedDelegate;
        public _ICRViewerEvents_ExportButtonClickedEventHandler m_ExportButtonClickedDelegate;
        public _ICRViewerEvents_OnReportSourceErrorEventHandler m_OnReportSourceErrorDelegate;
        public _ICRViewerEvents_ViewChangedEventHandler m_ViewChangedDelegate;
        public _ICRViewerEvents_ViewChangingEventHandler m_ViewChangingDelegate;
        public _ICRViewerEvents_DownloadFinishedEventHandler m_DownloadFinishedDelegate;
        public _ICRViewerEvents_DownloadStartedEventHandler m_DownloadStartedDelegate;
        public _ICRViewerEvents_DblClickedEventHandler m_DblClickedDelegate;
        public _ICRViewerEvents_ClickedEventHandler m_ClickedDelegate;
        public _ICRViewerEvents_SelectionFormulaBuiltEventHandler m_SelectionFormulaBuiltDelegate;
        public _ICRViewerEvents_SelectionFormulaButtonClickedEventHandler m_SelectionFormulaButtonClickedDelegate;
        public _ICRViewerEvents_ShowGroupEventHandler m_ShowGroupDelegate;
        public _ICRViewerEvents_DrillOnDetailEventHandler m_DrillOnDetailDelegate;
        public _ICRViewerEvents_DrillOnGroupEventHandler m_DrillOnGroupDelegate;
        public _ICRViewerEvents_SearchButtonClickedEventHandler m_SearchButtonClickedDelegate;
        public _ICRViewerEvents_ZoomLevelChangedEventHandler m_ZoomLevelChangedDelegate;
        public _ICRViewerEvents_GroupTreeButtonClickedEventHandler m_GroupTreeButtonClickedDelegate;
        public _ICRViewerEvents_PrintButtonClickedEventHandler m_PrintButtonClickedDelegate;
        public _ICRViewerEvents_RefreshButtonClickedEventHandler m_RefreshButtonClickedDelegate;
        public _ICRViewerEvents_StopButtonClickedEventHandler m_StopButtonClickedDelegate;
        public _ICRViewerEvents_GoToPageNClickedEventHandler m_GoToPageNClickedDelegate;
        public _ICRViewerEvents_NextPageButtonClickedEventHandler m_NextPageButtonClickedDelegate;
        public _ICRViewerEvents_PrevPageButtonClickedEventHandler m_PrevPageButtonClickedDelegate;
        public _ICRViewerEvents_LastPageButtonClickedEventHandler m_LastPageButtonClickedDelegate;
        public _ICRViewerEvents_FirstPageButtonClickedEventHandler m_FirstPageButtonClickedDelegate;
        public _ICRViewerEvents_CloseButtonClickedEventHandler m_CloseButtonClickedDelegate;
        /// <summary>
        /// Set to zero by the constructor and not read or written anywhere else in this class; any
        /// other value is assigned from outside through this public field.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Both arguments are by ref, so a handler can rewrite the hyperlink text and change
        /// useDefault. Without a handler neither is touched, and the caller gets back exactly what
        /// it passed in.
        /// </summary>
        public void OnLaunchHyperlink(ref string hyperlinkText, ref bool useDefault)
        {
            if (m_OnLaunchHyperlinkDelegate != null)
            {
                m_OnLaunchHyperlinkDelegate(ref hyperlinkText, ref useDefault);
            }
        }

        /// <summary>
        /// Every argument is passed by value, so this event only reports the object and its new
        /// left, top, width and height; nothing a handler does to them reaches the caller.
        /// </summary>
        public void OnChangeObjectRect(object reportObject, int left, int top, int width, int height)
        {
            if (m_OnChangeObjectRectDelegate != null)
            {
                m_OnChangeObjectRectDelegate(reportObject, left, top, width, height);
            }
        }

        /// <summary>
        /// The x and y coordinates are by value and go one way; only useDefault can carry a
        /// handler's answer back.
        /// </summary>
        public void OnContextMenu(object objectDescription, int x, int y, ref bool useDefault)
        {
            if (m_OnContextMenuDelegate != null)
            {
                m_OnContextMenuDelegate(objectDescription, x, y, ref useDefault);
            }
        }

        public void FocusChanged(bool hasFocus)
        {
            if (m_FocusChangedDelegate != null)
            {
                m_FocusChangedDelegate(hasFocus);
            }
        }

        public void HelpButtonClicked()
        {
            if (m_HelpButtonClickedDelegate != null)
            {
                m_HelpButtonClickedDelegate();
            }
        }

        /// <summary>
        /// groupNames is a ref object, so a handler may replace it with a different object and the
        /// caller receives the new reference. The subreport name, title, page number and index only
        /// go one way.
        /// </summary>
        public void DrillOnSubreport(ref object groupNames, string subreportName, string title, int pageNumber, int index, ref bool useDefault)
        {
            if (m_DrillOnSubreportDelegate != null)
            {
                m_DrillOnSubreportDelegate(ref groupNames, subreportName, title, pageNumber, index, ref useDefault);
            }
        }

        public void DrillOnGraph(int pageNumber, int x, int y, ref bool useDefault)
        {
            if (m_DrillOnGraphDelegate != null)
            {
                m_DrillOnGraphDelegate(pageNumber, x, y, ref useDefault);
            }
        }

        public void SearchExpertButtonClicked(ref bool useDefault)
        {
            if (m_SearchExpertButtonClickedDelegate != null)
            {
                m_SearchExpertButtonClickedDelegate(ref useDefault);
            }
        }

        public void ExportButtonClicked(ref bool useDefault)
        {
            if (m_ExportButtonClickedDelegate != null)
            {
                m_ExportButtonClickedDelegate(ref useDefault);
            }
        }

        /// <summary>
        /// errorMessage and errorCode are by value; a handler reports its decision only through
        /// useDefault.
        /// </summary>
        public void OnReportSourceError(string errorMessage, int errorCode, ref bool useDefault)
        {
            if (m_OnReportSourceErrorDelegate != null)
            {
                m_OnReportSourceErrorDelegate(errorMessage, errorCode, ref useDefault);
            }
        }

        /// <summary>
        /// ViewChanged and ViewChanging below take the same pair of view indices by value and give
        /// nothing back to the caller, so neither can alter the indices it reports.
        /// </summary>
        public void ViewChanged(int oldViewIndex, int newViewIndex)
        {
            if (m_ViewChangedDelegate != null)
            {
                m_ViewChangedDelegate(oldViewIndex, newViewIndex);
            }
        }

        public void ViewChanging(int oldViewIndex, int newViewIndex)
        {
            if (m_ViewChangingDelegate != null)
            {
                m_ViewChangingDelegate(oldViewIndex, newViewIndex);
            }
        }

        /// <summary>
        /// DownloadFinished and DownloadStarted pass the CRLoadingType unchanged to their handler
        /// and have no ref argument.
        /// </summary>
        public void DownloadFinished(CRLoadingType loadingType)
        {
            if (m_DownloadFinishedDelegate != null)
            {
                m_DownloadFinishedDelegate(loadingType);
            }
        }

        public void DownloadStarted(CRLoadingType loadingType)
        {
            if (m_DownloadStartedDelegate != null)
            {
                m_DownloadStartedDelegate(loadingType);
            }
        }

        /// <summary>
        /// eventInfo is by ref, so, as with Clicked below, a handler can swap in a different object
        /// as well as set useDefault.
        /// </summary>
        public void DblClicked(int x, int y, ref object eventInfo, ref bool useDefault)
        {
            if (m_DblClickedDelegate != null)
            {
                m_DblClickedDelegate(x, y, ref eventInfo, ref useDefault);
            }
        }

        public void Clicked(int x, int y, ref object eventInfo, ref bool useDefault)
        {
            if (m_ClickedDelegate != null)
            {
                m_ClickedDelegate(x, y, ref eventInfo, ref useDefault);
            }
        }

        /// <summary>
        /// selectionFormula arrives by value here, unlike in SelectionFormulaButtonClicked, so a
        /// handler can read the built formula but any new string it assigns stays local to it.
        /// </summary>
        public void SelectionFormulaBuilt(string selectionFormula, ref bool useDefault)
        {
            if (m_SelectionFormulaBuiltDelegate != null)
            {
                m_SelectionFormulaBuiltDelegate(selectionFormula, ref useDefault);
            }
        }

        public void SelectionFormulaButtonClicked(ref string selectionFormula, ref bool useDefault)
        {
            if (m_SelectionFormulaButtonClickedDelegate != null)
            {
                // The delegate takes selectionFormula by ref, so the handler reads the control's
                // formula and may replace it. When there is no handler, the value goes back
                // unchanged. The return only ends the method early and does not change the result.
                m_SelectionFormulaButtonClickedDelegate(ref selectionFormula, ref useDefault);
                return;
            }
        }

        public void ShowGroup(ref object groupNames, ref bool useDefault)
        {
            if (m_ShowGroupDelegate != null)
            {
                m_ShowGroupDelegate(ref groupNames, ref useDefault);
            }
        }

        /// <summary>
        /// fieldValues is a ref object while selectedFieldIndex is by value, so only the values
        /// object and useDefault can change on return.
        /// </summary>
        public void DrillOnDetail(ref object fieldValues, int selectedFieldIndex, ref bool useDefault)
        {
            if (m_DrillOnDetailDelegate != null)
            {
                m_DrillOnDetailDelegate(ref fieldValues, selectedFieldIndex, ref useDefault);
            }
        }

        /// <summary>
        /// drillType is passed through by value; groupNames and useDefault may come back changed.
        /// </summary>
        public void DrillOnGroup(ref object groupNames, CRDrillType drillType, ref bool useDefault)
        {
            if (m_DrillOnGroupDelegate != null)
            {
                m_DrillOnGroupDelegate(ref groupNames, drillType, ref useDefault);
            }
        }

        public void SearchButtonClicked(string searchText, ref bool useDefault)
        {
            if (m_SearchButtonClickedDelegate != null)
            {
                m_SearchButtonClickedDelegate(searchText, ref useDefault);
            }
        }

        /// <summary>
        /// The zoom level is a short and is passed to the handler as is; nothing comes back.
        /// </summary>
        public void ZoomLevelChanged(short zoomLevel)
        {
            if (m_ZoomLevelChangedDelegate != null)
            {
                m_ZoomLevelChangedDelegate(zoomLevel);
            }
        }

        /// <summary>
        /// Reports the group tree's visible flag one way; there is no useDefault to set.
        /// </summary>
        public void GroupTreeButtonClicked(bool visible)
        {
            if (m_GroupTreeButtonClickedDelegate != null)
            {
                m_GroupTreeButtonClickedDelegate(visible);
            }
        }

        public void PrintButtonClicked(ref bool useDefault)
        {
            if (m_PrintButtonClickedDelegate != null)
            {
                m_PrintButtonClickedDelegate(ref useDefault);
            }
        }

        public void RefreshButtonClicked(ref bool useDefault)
        {
            if (m_RefreshButtonClickedDelegate != null)
            {
                m_RefreshButtonClickedDelegate(ref useDefault);
            }
        }

        /// <summary>
        /// loadingType goes one way; only useDefault can come back changed.
        /// </summary>
        public void StopButtonClicked(CRLoadingType loadingType, ref bool useDefault)
        {
            if (m_StopButtonClickedDelegate != null)
            {
                m_StopButtonClickedDelegate(loadingType, ref useDefault);
            }
        }

        /// <summary>
        /// Unlike the other methods, useDefault comes first here and the page number, a short,
        /// follows it. The delegate takes them in the same order, so a handler must match that
        /// order.
        /// </summary>
        public void GoToPageNClicked(ref bool useDefault, short pageNumber)
        {
            if (m_GoToPageNClickedDelegate != null)
            {
                m_GoToPageNClickedDelegate(ref useDefault, pageNumber);
            }
        }

        /// <summary>
        /// The next, previous, last and first page methods share one shape with Print, Refresh and
        /// Close: the only argument is useDefault, and with no handler it returns unchanged.
        /// </summary>
        public void NextPageButtonClicked(ref bool useDefault)
        {
            if (m_NextPageButtonClickedDelegate != null)
            {
                m_NextPageButtonClickedDelegate(ref useDefault);
            }
        }

        public void PrevPageButtonClicked(ref bool useDefault)
        {
            if (m_PrevPageButtonClickedDelegate != null)
            {
                m_PrevPageButtonClickedDelegate(ref useDefault);
            }
        }

        public void LastPageButtonClicked(ref bool useDefault)
        {
            if (m_LastPageButtonClickedDelegate != null)
            {
                m_LastPageButtonClickedDelegate(ref useDefault);
            }
        }

        public void FirstPageButtonClicked(ref bool useDefault)
        {
            if (m_FirstPageButtonClickedDelegate != null)
            {
                m_FirstPageButtonClickedDelegate(ref useDefault);
            }
        }

        public void CloseButtonClicked(ref bool useDefault)
        {
            if (m_CloseButtonClickedDelegate != null)
            {
                m_CloseButtonClickedDelegate(ref useDefault);
            }
        }

        /// <summary>
        /// Being internal, the constructor lets only code in this assembly create a sink. Handlers
        /// are attached afterwards by setting its public delegate fields.
        /// </summary>
        internal _ICRViewerEvents_SinkHelper()
        {
            // The fields would default to zero and null anyway. Setting them here makes a new sink
            // start with no handlers and a zero cookie, so every event method does nothing until a
            // field is assigned.
            this.m_dwCookie = 0;
            this.m_OnLaunchHyperlinkDelegate = null;
            this.m_OnChangeObjectRectDelegate = null;
            this.m_OnContextMenuDelegate = null;
            this.m_FocusChangedDelegate = null;
            this.m_HelpButtonClickedDelegate = null;
            this.m_DrillOnSubreportDelegate = null;
            this.m_DrillOnGraphDelegate = null;
            this.m_SearchExpertButtonClickedDelegate = null;
            this.m_ExportButtonClickedDelegate = null;
            this.m_OnReportSourceErrorDelegate = null;
            this.m_ViewChangedDelegate = null;
            this.m_ViewChangingDelegate = null;
            this.m_DownloadFinishedDelegate = null;
            this.m_DownloadStartedDelegate = null;
            this.m_DblClickedDelegate = null;
            this.m_ClickedDelegate = null;
            this.m_SelectionFormulaBuiltDelegate = null;
            this.m_SelectionFormulaButtonClickedDelegate = null;
            this.m_ShowGroupDelegate = null;
            this.m_DrillOnDetailDelegate = null;
            this.m_DrillOnGroupDelegate = null;
            this.m_SearchButtonClickedDelegate = null;
            this.m_ZoomLevelChangedDelegate = null;
            this.m_GroupTreeButtonClickedDelegate = null;
            this.m_PrintButtonClickedDelegate = null;
            this.m_RefreshButtonClickedDelegate = null;
            this.m_StopButtonClickedDelegate = null;
            this.m_GoToPageNClickedDelegate = null;
            this.m_NextPageButtonClickedDelegate = null;
            this.m_PrevPageButtonClickedDelegate = null;
            this.m_LastPageButtonClickedDelegate = null;
            this.m_FirstPageButtonClickedDelegate = null;
            this.m_CloseButtonClickedDelegate = null;
        }
    }
}
