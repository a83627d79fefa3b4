/*
 * Forwards MMC AppEvents notifications from COM to managed delegates. Each of the twelve callback
 * methods checks its own public delegate field and, when it is set, invokes it with the arguments
 * unchanged; when it is unset, the callback does nothing. Every delegate field starts null, so no
 * handler runs until something assigns the matching field. ClassInterfaceType.None means no class
 * interface is generated, so COM reaches the object only through the interfaces it implements.
 */
namespace MMC20 {
  using System.Runtime.InteropServices;
  using System.Runtime.InteropServices.ComTypes;
  using System.Security.Permissions;

  /// <summary>Event sink helper class. Provides mechanism for hooking up a coclass' events to delegates.</summary>
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public sealed class AppEvents_SinkHelper : MMC20.AppEvents {
    
    /// <summary>
    /// The constructor sets this integer to zero, and no method in this class reads or changes it,
    /// so any other value comes from code that assigns the public field.
    /// </summary>
    public int m_dwCookie;
    
    /// <summary>
    /// Each public delegate field alone decides whether its callback does anything; setting it back
    /// to null makes that callback do nothing again.
    /// </summary>
    public AppEvents_OnListUpdatedEventHandler m_OnListUpdatedDelegate;
    
    public AppEvents_OnToolbarButtonClickedEventHandler m_OnToolbarButtonClickedDelegate;
    
    public AppEvents_OnContextMenuExecutedEventHandler m_OnContextMenuExecutedDelegate;
    
    public AppEvents_OnSelectionChangeEventHandler m_OnSelectionChangeDelegate;
    
    public AppEvents_OnViewChangeEventHandler m_OnViewChangeDelegate;
    
    public AppEvents_OnViewCloseEventHandler m_OnViewCloseDelegate;
    
    public AppEvents_OnNewViewEventHandler m_OnNewViewDelegate;
    
    public AppEvents_OnSnapInRemovedEventHandler m_OnSnapInRemovedDelegate;
    
    public AppEvents_OnSnapInAddedEventHandler m_OnSnapInAddedDelegate;
    
    public AppEvents_OnDocumentCloseEventHandler m_OnDocumentCloseDelegate;
    
    public AppEvents_OnDocumentOpenEventHandler m_OnDocumentOpenDelegate;
    
    public AppEvents_OnQuitEventHandler m_OnQuitDelegate;
    
    public void OnListUpdated(MMC20.View view) {
      // Invoking a null delegate throws NullReferenceException, so this check lets the event
      // arrive with no handler attached and simply return.
      if ((this.m_OnListUpdatedDelegate != null)) {
        this.m_OnListUpdatedDelegate(view);
      }
    }
    
    public void OnToolbarButtonClicked() {
      if ((this.m_OnToolbarButtonClickedDelegate != null)) {
        this.m_OnToolbarButtonClickedDelegate();
      }
    }
    
    public void OnContextMenuExecuted(MMC20.MenuItem menuItem) {
      if ((this.m_OnContextMenuExecutedDelegate != null)) {
        this.m_OnContextMenuExecutedDelegate(menuItem);
      }
    }
    
    /// <summary>
    /// The view and the nodes collection go to the delegate as received, with no null check on the
    /// arguments themselves.
    /// </summary>
    public void OnSelectionChange(MMC20.View view, MMC20.Nodes nodes) {
      if ((this.m_OnSelectionChangeDelegate != null)) {
        this.m_OnSelectionChangeDelegate(view, nodes);
      }
    }
    
    public void OnViewChange(MMC20.View view, MMC20.Node node) {
      if ((this.m_OnViewChangeDelegate != null)) {
        this.m_OnViewChangeDelegate(view, node);
      }
    }
    
    public void OnViewClose(MMC20.View view) {
      if ((this.m_OnViewCloseDelegate != null)) {
        this.m_OnViewCloseDelegate(view);
      }
    }
    
    public void OnNewView(MMC20.View view) {
      if ((this.m_OnNewViewDelegate != null)) {
        this.m_OnNewViewDelegate(view);
      }
    }
    
    public void OnSnapInRemoved(MMC20.Document document, MMC20.SnapIn snapIn) {
      if ((this.m_OnSnapInRemovedDelegate != null)) {
        this.m_OnSnapInRemovedDelegate(document, snapIn);
      }
    }
    
    public void OnSnapInAdded(MMC20.Document document, MMC20.SnapIn snapIn) {
      if ((this.m_OnSnapInAddedDelegate != null)) {
        this.m_OnSnapInAddedDelegate(document, snapIn);
      }
    }
    
    public void OnDocumentClose(MMC20.Document document) {
      if ((this.m_OnDocumentCloseDelegate != null)) {
        this.m_OnDocumentCloseDelegate(document);
      }
    }
    
    /// <summary>
    /// The integer argument is passed through untouched, and the handler decides what it means.
    /// </summary>
    public void OnDocumentOpen(MMC20.Document document, int value) {
      if ((this.m_OnDocumentOpenDelegate != null)) {
        this.m_OnDocumentOpenDelegate(document, value);
      }
    }
    
    public void OnQuit(MMC20.Application application) {
      if ((this.m_OnQuitDelegate != null)) {
        this.m_OnQuitDelegate(application);
      }
    }

    // Prevent an external caller (non private constructors) from creating instances of this event sink helper class.
    internal AppEvents_SinkHelper() {
      // These assignments repeat the defaults the runtime already gives fields, which makes the
      // empty starting state explicit.
      this.m_dwCookie = 0;
      this.m_OnListUpdatedDelegate = null;
      this.m_OnToolbarButtonClickedDelegate = null;
      this.m_OnContextMenuExecutedDelegate = null;
      this.m_OnSelectionChangeDelegate = null;
      this.m_OnViewChangeDelegate = null;
      this.m_OnViewCloseDelegate = null;
      this.m_OnNewViewDelegate = null;
      this.m_OnSnapInRemovedDelegate = null;
      this.m_OnSnapInAddedDelegate = null;
      this.m_OnDocumentCloseDelegate = null;
      this.m_OnDocumentOpenDelegate = null;
      this.m_OnQuitDelegate = null;
    }
  }
}
