namespace MSRTEDITLib
{
    using System.Runtime.InteropServices;

    [ComEventInterface(typeof(_IMSREditcontrolEvents), typeof(_IMSREditcontrolEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IMSREditcontrolEvents_Event
    {
        event _IMSREditcontrolEvents_ClickEventHandler Click;

        event _IMSREditcontrolEvents_DblClickEventHandler DblClick;

        event _IMSREditcontrolEvents_KeyDownEventHandler KeyDown;

        event _IMSREditcontrolEvents_KeyPressEventHandler KeyPress;

        event _IMSREditcontrolEvents_KeyUpEventHandler KeyUp;

        event _IMSREditcontrolEvents_MouseDownEventHandler MouseDown;

        event _IMSREditcontrolEvents_MouseMoveEventHandler MouseMove;

        event _IMSREditcontrolEvents_MouseUpEventHandler MouseUp;

        event _IMSREditcontrolEvents_ChangeEventHandler Change;
    }

    // The coclass interface takes the Guid of its class's default interface, IMSREdit.
    [ComImport, Guid("2F7FC18D-292B-11D2-A795-DFAA798E9148"), CoClass(typeof(AMSREditClass))]
    public interface AMSREdit : IMSREdit, _IMSREditcontrolEvents_Event
    {
    }
}
