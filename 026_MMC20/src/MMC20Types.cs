namespace MMC20
{
    using System.Runtime.InteropServices;

    // Types the part's files use and declare nowhere. The code gives no Guid or member for the
    // interfaces; the coclass interfaces carry their default interface's Guid.
    public interface Extensions
    {
    }

    public interface Frame
    {
    }

    public interface MenuItem
    {
    }

    public interface Node
    {
    }

    public interface Nodes
    {
    }

    public interface Properties
    {
    }

    public interface ScopeNamespace
    {
    }

    public interface SnapIn
    {
    }

    public interface SnapIns
    {
    }

    [ComImport]
    [Guid("a3afb9cc-b653-4741-86ab-f0470ec1384c")]
    [CoClass(typeof(ApplicationClass))]
    public interface Application : _Application, AppEvents_Event
    {
    }

    [ComImport]
    [Guid("c0bccd30-de44-4528-8403-a05a6a1cc8ea")]
    [CoClass(typeof(AppEventsDHTMLConnectorClass))]
    public interface AppEventsDHTMLConnector : _EventConnector, AppEvents_Event
    {
    }

    [ComEventInterface(typeof(AppEvents), typeof(AppEvents_EventProvider))]
    [ComVisible(false)]
    public interface AppEvents_Event
    {
        event AppEvents_OnContextMenuExecutedEventHandler OnContextMenuExecuted;

        event AppEvents_OnDocumentCloseEventHandler OnDocumentClose;

        event AppEvents_OnDocumentOpenEventHandler OnDocumentOpen;

        event AppEvents_OnListUpdatedEventHandler OnListUpdated;

        event AppEvents_OnNewViewEventHandler OnNewView;

        event AppEvents_OnQuitEventHandler OnQuit;

        event AppEvents_OnSelectionChangeEventHandler OnSelectionChange;

        event AppEvents_OnSnapInAddedEventHandler OnSnapInAdded;

        event AppEvents_OnSnapInRemovedEventHandler OnSnapInRemoved;

        event AppEvents_OnToolbarButtonClickedEventHandler OnToolbarButtonClicked;

        event AppEvents_OnViewChangeEventHandler OnViewChange;

        event AppEvents_OnViewCloseEventHandler OnViewClose;
    }

    public partial class ApplicationClass
    {

        public virtual extern event AppEvents_OnContextMenuExecutedEventHandler OnContextMenuExecuted;

        public virtual extern event AppEvents_OnDocumentCloseEventHandler OnDocumentClose;

        public virtual extern event AppEvents_OnDocumentOpenEventHandler OnDocumentOpen;

        public virtual extern event AppEvents_OnListUpdatedEventHandler OnListUpdated;

        public virtual extern event AppEvents_OnNewViewEventHandler OnNewView;

        public virtual extern event AppEvents_OnQuitEventHandler OnQuit;

        public virtual extern event AppEvents_OnSelectionChangeEventHandler OnSelectionChange;

        public virtual extern event AppEvents_OnSnapInAddedEventHandler OnSnapInAdded;

        public virtual extern event AppEvents_OnSnapInRemovedEventHandler OnSnapInRemoved;

        public virtual extern event AppEvents_OnToolbarButtonClickedEventHandler OnToolbarButtonClicked;

        public virtual extern event AppEvents_OnViewChangeEventHandler OnViewChange;

        public virtual extern event AppEvents_OnViewCloseEventHandler OnViewClose;
    }

    public partial class AppEventsDHTMLConnectorClass
    {

        public virtual extern event AppEvents_OnContextMenuExecutedEventHandler OnContextMenuExecuted;

        public virtual extern event AppEvents_OnDocumentCloseEventHandler OnDocumentClose;

        public virtual extern event AppEvents_OnDocumentOpenEventHandler OnDocumentOpen;

        public virtual extern event AppEvents_OnListUpdatedEventHandler OnListUpdated;

        public virtual extern event AppEvents_OnNewViewEventHandler OnNewView;

        public virtual extern event AppEvents_OnQuitEventHandler OnQuit;

        public virtual extern event AppEvents_OnSelectionChangeEventHandler OnSelectionChange;

        public virtual extern event AppEvents_OnSnapInAddedEventHandler OnSnapInAdded;

        public virtual extern event AppEvents_OnSnapInRemovedEventHandler OnSnapInRemoved;

        public virtual extern event AppEvents_OnToolbarButtonClickedEventHandler OnToolbarButtonClicked;

        public virtual extern event AppEvents_OnViewChangeEventHandler OnViewChange;

        public virtual extern event AppEvents_OnViewCloseEventHandler OnViewClose;
    }
}
