/*
 * Receives events raised through the _ISourceViewEvents interface and passes each one to a
 * matching delegate held in a public field. Each interface method checks its own field and, when
 * it is set, calls it with the same arguments. When the field is null the call does nothing, and
 * the two methods with an int result return 0. Parameters passed by ref carry any change a handler
 * makes back to whoever raised the event. Handlers are attached by assigning the fields, and the
 * constructor leaves every field null, so nothing runs until a field is assigned.
 */
namespace SourceView {
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    /// <summary>
    /// With ClassInterfaceType.None, COM sees no generated class interface, so the object is
    /// reached only through the interfaces it implements, here _ISourceViewEvents.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _ISourceViewEvents_SinkHelper : _ISourceViewEvents {
        /// <summary>
        /// Each delegate field holds one delegate for its event, and a plain assignment replaces
        /// the previous one rather than adding to it; a combined multicast delegate stored here
        /// would run all of its targets.
        /// </summary>
        public _ISourceViewEvents_SelectionChangedEventHandler m_SelectionChangedDelegate;
        public _ISourceViewEvents_TextDeletedEventHandler m_TextDeletedDelegate;
        public _ISourceViewEvents_TextInsertedEventHandler m_TextInsertedDelegate;
        public _ISourceViewEvents_DragEnterVBEventHandler m_DragEnterVBDelegate;
        public _ISourceViewEvents_DocPathChangeEventHandler m_DocPathChangeDelegate;
        public _ISourceViewEvents_DocModifiedChangeEventHandler m_DocModifiedChangeDelegate;
        public _ISourceViewEvents_NumFramesChangedEventHandler m_NumFramesChangedDelegate;
        public _ISourceViewEvents_ExecuteCommandEventHandler m_ExecuteCommandDelegate;
        public _ISourceViewEvents_DragLeaveEventHandler m_DragLeaveDelegate;
        public _ISourceViewEvents_DragEnterEventHandler m_DragEnterDelegate;
        public _ISourceViewEvents_LinesChangedEventHandler m_LinesChangedDelegate;
        public _ISourceViewEvents_RequestScrollEventHandler m_RequestScrollDelegate;
        public _ISourceViewEvents_DoTextNotFoundEventHandler m_DoTextNotFoundDelegate;
        public _ISourceViewEvents_CaretMoveEventHandler m_CaretMoveDelegate;
        public _ISourceViewEvents_KillFocusEventHandler m_KillFocusDelegate;
        public _ISourceViewEvents_DoCreateCaretEventHandler m_DoCreateCaretDelegate;
        public _ISourceViewEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _ISourceViewEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _ISourceViewEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _ISourceViewEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _ISourceViewEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _ISourceViewEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _ISourceViewEvents_DblClickEventHandler m_DblClickDelegate;
        public _ISourceViewEvents_ClickEventHandler m_ClickDelegate;
        /// <summary>
        /// Set to zero by the constructor and not read anywhere in this class; any other value must
        /// be written by outside code.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Every method below follows the same pattern: read the field, and call it only if it is
        /// non-null, so an event with no handler is dropped silently.
        /// </summary>
        public void SelectionChanged() {
            if ((this.m_SelectionChangedDelegate != null)) {
                this.m_SelectionChangedDelegate();
            }
        }
        public void TextDeleted(int a, int b, int c, int d) {
            if ((this.m_TextDeletedDelegate != null)) {
                this.m_TextDeletedDelegate(a, b, c, d);
            }
        }
        public void TextInserted(int a, int b, int c, int d) {
            if ((this.m_TextInsertedDelegate != null)) {
                this.m_TextInsertedDelegate(a, b, c, d);
            }
        }
        /// <summary>
        /// Returns the handler's int result; with no handler the result is default(int), which is
        /// 0, so the event source sees 0 whenever nothing is attached.
        /// </summary>
        public int DragEnterVB(int a, int b, int c) {
            if ((this.m_DragEnterVBDelegate != null)) {
                return this.m_DragEnterVBDelegate(a, b, c);
            }
            return default(int);
        }
        public void DocPathChange(string a) {
            if ((this.m_DocPathChangeDelegate != null)) {
                this.m_DocPathChangeDelegate(a);
            }
        }
        public void DocModifiedChange(bool a) {
            if ((this.m_DocModifiedChangeDelegate != null)) {
                this.m_DocModifiedChangeDelegate(a);
            }
        }
        public void NumFramesChanged(int a, int b) {
            if ((this.m_NumFramesChangedDelegate != null)) {
                this.m_NumFramesChangedDelegate(a, b);
            }
        }
        /// <summary>
        /// a is passed by ref, so a value the handler assigns to it is what the caller sees after
        /// the call returns.
        /// </summary>
        public void ExecuteCommand(ref int a) {
            if ((this.m_ExecuteCommandDelegate != null)) {
                this.m_ExecuteCommandDelegate(ref a);
            }
        }
        public void DragLeave() {
            if ((this.m_DragLeaveDelegate != null)) {
                this.m_DragLeaveDelegate();
            }
        }
        /// <summary>
        /// Works like DragEnterVB: the handler's int is returned, or 0 when the field is null. If a
        /// multicast delegate is stored, only the last target's return value comes back.
        /// </summary>
        public int DragEnter(object a, int b, int c, int d) {
            if ((this.m_DragEnterDelegate != null)) {
                return this.m_DragEnterDelegate(a, b, c, d);
            }
            return default(int);
        }
        public void LinesChanged(int a, int b) {
            if ((this.m_LinesChangedDelegate != null)) {
                this.m_LinesChangedDelegate(a, b);
            }
        }
        /// <summary>
        /// c goes to the handler by ref, so the handler can read the caller's value and change it;
        /// with no handler c stays as given.
        /// </summary>
        public void RequestScroll(int a, int b, ref bool c) {
            if ((this.m_RequestScrollDelegate != null)) {
                this.m_RequestScrollDelegate(a, b, ref c);
            }
        }
        /// <summary>
        /// The interface passes a by ref, but the delegate takes it as out. A handler must
        /// therefore assign it and cannot read the incoming value, while with no handler a keeps
        /// the caller's value unchanged.
        /// </summary>
        public void DoTextNotFound(ref bool a) {
            if ((this.m_DoTextNotFoundDelegate != null)) {
                this.m_DoTextNotFoundDelegate(out a);
            }
        }
        public void CaretMove(ref int a, ref int b) {
            if ((this.m_CaretMoveDelegate != null)) {
                this.m_CaretMoveDelegate(ref a, ref b);
            }
        }
        public void KillFocus(int a) {
            if ((this.m_KillFocusDelegate != null)) {
                this.m_KillFocusDelegate(a);
            }
        }
        /// <summary>
        /// Same ref-to-out bridge as DoTextNotFound: an attached handler always overwrites a,
        /// otherwise a is left as passed in.
        /// </summary>
        public void DoCreateCaret(ref bool a) {
            if ((this.m_DoCreateCaretDelegate != null)) {
                this.m_DoCreateCaretDelegate(out a);
            }
        }
        public void MouseUp(short a, short b, int c, int d) {
            if ((this.m_MouseUpDelegate != null)) {
                this.m_MouseUpDelegate(a, b, c, d);
            }
        }
        public void MouseMove(short a, short b, int c, int d) {
            if ((this.m_MouseMoveDelegate != null)) {
                this.m_MouseMoveDelegate(a, b, c, d);
            }
        }
        public void MouseDown(short a, short b, int c, int d) {
            if ((this.m_MouseDownDelegate != null)) {
                this.m_MouseDownDelegate(a, b, c, d);
            }
        }
        /// <summary>
        /// a is by ref and b by value, so a handler can change only a; KeyPress and KeyDown follow
        /// the same rule for their short argument.
        /// </summary>
        public void KeyUp(ref short a, int b) {
            if ((this.m_KeyUpDelegate != null)) {
                this.m_KeyUpDelegate(ref a, b);
            }
        }
        public void KeyPress(ref short a) {
            if ((this.m_KeyPressDelegate != null)) {
                this.m_KeyPressDelegate(ref a);
            }
        }
        public void KeyDown(ref short a, int b) {
            if ((this.m_KeyDownDelegate != null)) {
                this.m_KeyDownDelegate(ref a, b);
            }
        }
        public void DblClick() {
            if ((this.m_DblClickDelegate != null)) {
                this.m_DblClickDelegate();
            }
        }
        public void Click() {
            if ((this.m_ClickDelegate != null)) {
                this.m_ClickDelegate();
            }
        }
        /// <summary>
        /// Internal, so only code in this assembly can create the helper. Every field is set to
        /// null or zero here, so a fresh helper forwards no events.
        /// </summary>
        internal _ISourceViewEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_SelectionChangedDelegate = null;
            this.m_TextDeletedDelegate = null;
            this.m_TextInsertedDelegate = null;
            this.m_DragEnterVBDelegate = null;
            this.m_DocPathChangeDelegate = null;
            this.m_DocModifiedChangeDelegate = null;
            this.m_NumFramesChangedDelegate = null;
            this.m_ExecuteCommandDelegate = null;
            this.m_DragLeaveDelegate = null;
            this.m_DragEnterDelegate = null;
            this.m_LinesChangedDelegate = null;
            this.m_RequestScrollDelegate = null;
            this.m_DoTextNotFoundDelegate = null;
            this.m_CaretMoveDelegate = null;
            this.m_KillFocusDelegate = null;
            this.m_DoCreateCaretDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
        }
    }
}
