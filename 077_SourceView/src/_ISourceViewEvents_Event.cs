using System.Runtime.InteropServices;

namespace SourceView
{
    [ComEventInterface(typeof(_ISourceViewEvents), typeof(_ISourceViewEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ISourceViewEvents_Event
    {
        event _ISourceViewEvents_SelectionChangedEventHandler SelectionChanged;

        event _ISourceViewEvents_TextDeletedEventHandler TextDeleted;

        event _ISourceViewEvents_TextInsertedEventHandler TextInserted;

        event _ISourceViewEvents_DragEnterVBEventHandler DragEnterVB;

        event _ISourceViewEvents_DocPathChangeEventHandler DocPathChange;

        event _ISourceViewEvents_DocModifiedChangeEventHandler DocModifiedChange;

        event _ISourceViewEvents_NumFramesChangedEventHandler NumFramesChanged;

        event _ISourceViewEvents_ExecuteCommandEventHandler ExecuteCommand;

        event _ISourceViewEvents_DragLeaveEventHandler DragLeave;

        event _ISourceViewEvents_DragEnterEventHandler DragEnter;

        event _ISourceViewEvents_LinesChangedEventHandler LinesChanged;

        event _ISourceViewEvents_RequestScrollEventHandler RequestScroll;

        event _ISourceViewEvents_DoTextNotFoundEventHandler DoTextNotFound;

        event _ISourceViewEvents_CaretMoveEventHandler CaretMove;

        event _ISourceViewEvents_KillFocusEventHandler KillFocus;

        event _ISourceViewEvents_DoCreateCaretEventHandler DoCreateCaret;

        event _ISourceViewEvents_MouseUpEventHandler MouseUp;

        event _ISourceViewEvents_MouseMoveEventHandler MouseMove;

        event _ISourceViewEvents_MouseDownEventHandler MouseDown;

        event _ISourceViewEvents_KeyUpEventHandler KeyUp;

        event _ISourceViewEvents_KeyPressEventHandler KeyPress;

        event _ISourceViewEvents_KeyDownEventHandler KeyDown;

        event _ISourceViewEvents_DblClickEventHandler DblClick;

        event _ISourceViewEvents_ClickEventHandler Click;
    }
}
