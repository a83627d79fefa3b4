/*
 * Forwards each callback of the IDdsSurfaceEventControl interface to a delegate stored in a
 * matching public field. Every method tests its own field for null and, if it is set, invokes it
 * with the same arguments and returns at once. When the field is null, methods with out parameters
 * fill them with null, 0 or false, and the rest do nothing. The internal constructor starts every
 * delegate field at null and m_dwCookie at 0, so no callback reaches anything until the code
 * holding the helper assigns delegates.
 */
namespace DDSLibrary {
    
    
    /// <summary>
    /// ClassInterfaceType.None stops COM from generating a class interface for this type, so COM
    /// callers reach the object only through IDdsSurfaceEventControl.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IDdsSurfaceEventControl_SinkHelper : IDdsSurfaceEventControl {
        
        /// <summary>
        /// Each delegate field belongs to the interface method of the same name, and null means
        /// that event is ignored. The fields are public and not synchronized, so whoever assigns or
        /// clears them decides when each handler takes effect. If a field holds a combined
        /// delegate, every target runs in turn, and any out or ref value the caller gets back is
        /// the one left by the last target.
        /// </summary>
        public IDdsSurfaceEventControl_DDS_NotifyDragVisualizationEventHandler m_DDS_NotifyDragVisualizationDelegate;
        
        public IDdsSurfaceEventControl_NotifySelectionChangesCompleteEventHandler m_NotifySelectionChangesCompleteDelegate;
        
        public IDdsSurfaceEventControl_DDS_ZoomEventHandler m_DDS_ZoomDelegate;
        
        public IDdsSurfaceEventControl_NotifySelectionChangeEventHandler m_NotifySelectionChangeDelegate;
        
        public IDdsSurfaceEventControl_DDS_NotifyStartControlPastingEventHandler m_DDS_NotifyStartControlPastingDelegate;
        
        public IDdsSurfaceEventControl_DDS_RequestControlPasteEventHandler m_DDS_RequestControlPasteDelegate;
        
        public IDdsSurfaceEventControl_DDS_NotifyEndControlPastingEventHandler m_DDS_NotifyEndControlPastingDelegate;
        
        public IDdsSurfaceEventControl_DDS_OverrideControlDragEventHandler m_DDS_OverrideControlDragDelegate;
        
        public IDdsSurfaceEventControl_FormDoubleClickEventHandler m_FormDoubleClickDelegate;
        
        public IDdsSurfaceEventControl_FormRightClickConnectorEventHandler m_FormRightClickConnectorDelegate;
        
        public IDdsSurfaceEventControl_FormRightClickEventHandler m_FormRightClickDelegate;
        
        public IDdsSurfaceEventControl_DDS_DropEventHandler m_DDS_DropDelegate;
        
        public IDdsSurfaceEventControl_DDS_DragLeaveEventHandler m_DDS_DragLeaveDelegate;
        
        public IDdsSurfaceEventControl_DDS_DragOverEventHandler m_DDS_DragOverDelegate;
        
        public IDdsSurfaceEventControl_DDS_DragEnterEventHandler m_DDS_DragEnterDelegate;
        
        public IDdsSurfaceEventControl_RequestControlMoveEventHandler m_RequestControlMoveDelegate;
        
        public IDdsSurfaceEventControl_RequestDropEventHandler m_RequestDropDelegate;
        
        public IDdsSurfaceEventControl_RequestGroupDeletedEventHandler m_RequestGroupDeletedDelegate;
        
        public IDdsSurfaceEventControl_NotifyGroupDeletedEventHandler m_NotifyGroupDeletedDelegate;
        
        public IDdsSurfaceEventControl_NotifyControlDeletedEventHandler m_NotifyControlDeletedDelegate;
        
        public IDdsSurfaceEventControl_RequestControlDeletedEventHandler m_RequestControlDeletedDelegate;
        
        public IDdsSurfaceEventControl_NotifyControlCreatedEventHandler m_NotifyControlCreatedDelegate;
        
        /// <summary>
        /// Only the constructor writes this value, which it sets to 0, and no method of this class
        /// reads it.
        /// </summary>
        public int m_dwCookie;
        
        public void DDS_NotifyDragVisualization(object control, int x, int y, int keyState, int effect) {
            if ((this.m_DDS_NotifyDragVisualizationDelegate != null)) {
                this.m_DDS_NotifyDragVisualizationDelegate(control, x, y, keyState, effect);
                return;
            }
        }
        
        public void NotifySelectionChangesComplete() {
            if ((this.m_NotifySelectionChangesCompleteDelegate != null)) {
                this.m_NotifySelectionChangesCompleteDelegate();
                return;
            }
        }
        
        /// <summary>
        /// zoom is passed by ref, so a handler can change it and the caller sees the new value. For
        /// example, with zoom 100 and delta 10, a handler that writes zoom + delta hands back 110.
        /// With no handler, the caller's zoom stays 100.
        /// </summary>
        public void DDS_Zoom(ref short zoom, short delta) {
            if ((this.m_DDS_ZoomDelegate != null)) {
                this.m_DDS_ZoomDelegate(ref zoom, delta);
                return;
            }
        }
        
        public void NotifySelectionChange(object control, bool selected) {
            if ((this.m_NotifySelectionChangeDelegate != null)) {
                this.m_NotifySelectionChangeDelegate(control, selected);
                return;
            }
        }
        
        /// <summary>
        /// controlCount is passed through unchanged, and the helper does not check it against the
        /// number of DDS_RequestControlPaste calls.
        /// </summary>
        public void DDS_NotifyStartControlPasting(object data, int controlCount) {
            if ((this.m_DDS_NotifyStartControlPastingDelegate != null)) {
                this.m_DDS_NotifyStartControlPastingDelegate(data, controlCount);
                return;
            }
        }
        
        /// <summary>
        /// Although it is named as a request, this method has no out or ref parameter, so the
        /// handler cannot send a result back through it.
        /// </summary>
        public void DDS_RequestControlPaste(object control, object data, int x, int y, int flags) {
            if ((this.m_DDS_RequestControlPasteDelegate != null)) {
                this.m_DDS_RequestControlPasteDelegate(control, data, x, y, flags);
                return;
            }
        }
        
        public void DDS_NotifyEndControlPasting(object data, int controlCount) {
            if ((this.m_DDS_NotifyEndControlPastingDelegate != null)) {
                this.m_DDS_NotifyEndControlPastingDelegate(data, controlCount);
                return;
            }
        }
        
        /// <summary>
        /// The out parameters that the surface passes in are out arguments for the handler too. The
        /// handler must assign every one of them, and the incoming values of dataObject,
        /// dropSource, allowedEffects, offsetX and offsetY never reach it. When no handler is
        /// attached, they go back to the caller as null and 0.
        /// </summary>
        public void DDS_OverrideControlDrag(ref object control, int x, int y, out object dataObject, out object dropSource, System.IntPtr window, out int allowedEffects, out int offsetX, out int offsetY) {
            // control is by ref, so the handler may replace the control the caller sees; when no
            // handler is attached, control keeps the reference the caller passed in. window is an
            // IntPtr passed through unchanged.
            if ((this.m_DDS_OverrideControlDragDelegate != null)) {
                this.m_DDS_OverrideControlDragDelegate(ref control, x, y, out dataObject, out dropSource, window, out allowedEffects, out offsetX, out offsetY);
                return;
            }
            // The out parameters must be assigned before the method returns, so these defaults are
            // required whenever no handler is set.
            dataObject = null;
            dropSource = null;
            allowedEffects = 0;
            offsetX = 0;
            offsetY = 0;
        }
        
        public void FormDoubleClick(object control, int x, int y) {
            if ((this.m_FormDoubleClickDelegate != null)) {
                this.m_FormDoubleClickDelegate(control, x, y);
                return;
            }
        }
        
        /// <summary>
        /// The connector comes in as a plain object, and the helper passes it on without any cast
        /// or check.
        /// </summary>
        public void FormRightClickConnector(object connector, int x, int y) {
            if ((this.m_FormRightClickConnectorDelegate != null)) {
                this.m_FormRightClickConnectorDelegate(connector, x, y);
                return;
            }
        }
        
        public void FormRightClick(object control, int x, int y) {
            if ((this.m_FormRightClickDelegate != null)) {
                this.m_FormRightClickDelegate(control, x, y);
                return;
            }
        }
        
        /// <summary>
        /// effect reaches the handler as out, so the handler must set it and cannot see the value
        /// the surface supplied. With no handler, effect is returned as 0.
        /// </summary>
        public void DDS_Drop(object dataObject, int keyState, int x, int y, out int effect) {
            // keyState, x and y are passed to the handler unchanged.
            if ((this.m_DDS_DropDelegate != null)) {
                this.m_DDS_DropDelegate(dataObject, keyState, x, y, out effect);
                return;
            }
            effect = 0;
        }
        
        /// <summary>
        /// Takes no arguments and returns nothing, so with no handler the call has no effect at
        /// all.
        /// </summary>
        public void DDS_DragLeave() {
            if ((this.m_DDS_DragLeaveDelegate != null)) {
                this.m_DDS_DragLeaveDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Same pattern as DDS_Drop: the handler must assign effect, which is 0 when no handler is
        /// attached.
        /// </summary>
        public void DDS_DragOver(int keyState, int x, int y, out int effect) {
            if ((this.m_DDS_DragOverDelegate != null)) {
                this.m_DDS_DragOverDelegate(keyState, x, y, out effect);
                return;
            }
            effect = 0;
        }
        
        /// <summary>
        /// Of the three drag methods that return effect, only this one and DDS_Drop receive
        /// dataObject. DDS_DragOver gets only keyState and coordinates.
        /// </summary>
        public void DDS_DragEnter(object dataObject, int keyState, int x, int y, out int effect) {
            if ((this.m_DDS_DragEnterDelegate != null)) {
                this.m_DDS_DragEnterDelegate(dataObject, keyState, x, y, out effect);
                return;
            }
            effect = 0;
        }
        
        /// <summary>
        /// The Request* methods let the handler veto an operation through cancel. The handler must
        /// assign cancel as out. When no handler is attached, cancel comes back false.
        /// </summary>
        public void RequestControlMove(object control, out bool cancel) {
            // Because the last target of a combined delegate decides the final value of cancel, a
            // veto set by an earlier target is lost if a later one writes false.
            if ((this.m_RequestControlMoveDelegate != null)) {
                this.m_RequestControlMoveDelegate(control, out cancel);
                return;
            }
            cancel = false;
        }
        
        /// <summary>
        /// format is an int passed through unchanged, and the helper does not check it.
        /// </summary>
        public void RequestDrop(int format, out bool cancel) {
            if ((this.m_RequestDropDelegate != null)) {
                this.m_RequestDropDelegate(format, out cancel);
                return;
            }
            cancel = false;
        }
        
        /// <summary>
        /// groupId and the group object both go to the handler as given, and the helper does not
        /// check that they match each other.
        /// </summary>
        public void RequestGroupDeleted(int groupId, object group, out bool cancel) {
            if ((this.m_RequestGroupDeletedDelegate != null)) {
                this.m_RequestGroupDeletedDelegate(groupId, group, out cancel);
                return;
            }
            cancel = false;
        }
        
        /// <summary>
        /// NotifyGroupDeleted is a separate callback from RequestGroupDeleted. Nothing here links
        /// the two, so this one runs whether or not a handler vetoed the request.
        /// </summary>
        public void NotifyGroupDeleted(int groupId) {
            if ((this.m_NotifyGroupDeletedDelegate != null)) {
                this.m_NotifyGroupDeletedDelegate(groupId);
                return;
            }
        }
        
        /// <summary>
        /// NotifyControlDeleted is a separate callback from RequestControlDeleted, and this helper
        /// does not track whether a deletion was cancelled.
        /// </summary>
        public void NotifyControlDeleted(object control) {
            if ((this.m_NotifyControlDeletedDelegate != null)) {
                this.m_NotifyControlDeletedDelegate(control);
                return;
            }
        }
        
        public void RequestControlDeleted(object control, out bool cancel) {
            if ((this.m_RequestControlDeletedDelegate != null)) {
                this.m_RequestControlDeletedDelegate(control, out cancel);
                return;
            }
            cancel = false;
        }
        
        /// <summary>
        /// The created control is handed over as a plain object, and a null field makes the call a
        /// no-op.
        /// </summary>
        public void NotifyControlCreated(object control) {
            if ((this.m_NotifyControlCreatedDelegate != null)) {
                this.m_NotifyControlCreatedDelegate(control);
                return;
            }
        }
        /// <summary>
        /// The constructor is internal, so only code in this assembly can create a helper. These
        /// assignments give the same values the fields would hold by default, so a new helper
        /// ignores every callback and returns the default out values until delegates are assigned.
        /// </summary>
        internal IDdsSurfaceEventControl_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_DDS_NotifyDragVisualizationDelegate = null;
            this.m_NotifySelectionChangesCompleteDelegate = null;
            this.m_DDS_ZoomDelegate = null;
            this.m_NotifySelectionChangeDelegate = null;
            this.m_DDS_NotifyStartControlPastingDelegate = null;
            this.m_DDS_RequestControlPasteDelegate = null;
            this.m_DDS_NotifyEndControlPastingDelegate = null;
            this.m_DDS_OverrideControlDragDelegate = null;
            this.m_FormDoubleClickDelegate = null;
            this.m_FormRightClickConnectorDelegate = null;
            this.m_FormRightClickDelegate = null;
            this.m_DDS_DropDelegate = null;
            this.m_DDS_DragLeaveDelegate = null;
            this.m_DDS_DragOverDelegate = null;
            this.m_DDS_DragEnterDelegate = null;
            this.m_RequestControlMoveDelegate = null;
            this.m_RequestDropDelegate = null;
            this.m_RequestGroupDeletedDelegate = null;
            this.m_NotifyGroupDeletedDelegate = null;
            this.m_NotifyControlDeletedDelegate = null;
            this.m_RequestControlDeletedDelegate = null;
            this.m_NotifyControlCreatedDelegate = null;
        }
    }
}
