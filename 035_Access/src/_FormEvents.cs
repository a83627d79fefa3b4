/*
 * Declares a COM form-event interface together with a matching set of delegate types. _FormEvents
 * has thirty methods, and each corresponds to a delegate with the same name suffix and the same
 * parameter list, so a managed class implementing the interface can forward each call to a handler
 * of matching shape. Parameters come in three styles: none, out short values that an
 * implementation must assign, and by-ref values that are read on entry and copied back on return.
 * Nothing is stored here, and all data moves through the call parameters.
 */
namespace Access
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// InterfaceIsIUnknown binds calls only through the vtable and never through IDispatch, so no
    /// DispIds are declared and the method order below is the slot order. Moving, adding or
    /// removing a method makes the COM side reach the wrong method or pass the wrong parameters.
    /// The GUID is the interface ID used when an implementation is queried.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(16)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("331FDCFB-CF31-11CD-8701-00AA003F0F07")]
    public interface _FormEvents
    {
        void Load();
        
        void Current();
        
        /// <summary>
        /// Cancel is out, so C# requires every implementation to assign it on every path before
        /// returning; the value written goes back to the caller as a 16-bit integer.
        /// </summary>
        void BeforeInsert(out short Cancel);
        
        void AfterInsert();
        
        void BeforeUpdate(out short Cancel);
        
        void AfterUpdate();
        
        void Delete(out short Cancel);
        
        /// <summary>
        /// Both Cancel and Response are out, so an implementation must set each of them, even when
        /// it only needs one.
        /// </summary>
        void BeforeDelConfirm(out short Cancel, out short Response);
        
        /// <summary>
        /// Status is both In and Out by ref: the implementation sees the value the caller passed,
        /// and anything it stores is marshaled back.
        /// </summary>
        void AfterDelConfirm([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Status);
        
        void Open(out short Cancel);
        
        void Resize();
        
        void Unload(out short Cancel);
        
        void Close();
        
        void Activate();
        
        void Deactivate();
        
        void GotFocus();
        
        void LostFocus();
        
        void Click();
        
        void DblClick(out short Cancel);
        
        /// <summary>
        /// MouseDown, MouseMove and MouseUp share one shape, with Button and Shift as shorts and X
        /// and Y as single-precision floats, all by ref. Their delegates below must keep the same
        /// types and order.
        /// </summary>
        void MouseDown([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        void MouseMove([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        void MouseUp([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float Y);
        
        void KeyDown([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Shift);
        
        /// <summary>
        /// KeyAscii is by ref, so the implementation reads the incoming value, and any new value it
        /// assigns is returned to the caller.
        /// </summary>
        void KeyPress([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short KeyAscii);
        
        void KeyUp([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Shift);
        
        /// <summary>
        /// Error mixes both styles: DataErr is read and may be written back, while Response is out
        /// and must always be assigned.
        /// </summary>
        void Error([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short DataErr, out short Response);
        
        void Timer();
        
        /// <summary>
        /// Filter and ApplyFilter put the out Cancel first and then a by-ref short, and their
        /// delegates keep that same order.
        /// </summary>
        void Filter(out short Cancel, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short FilterType);
        
        void ApplyFilter(out short Cancel, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short ApplyType);
        
        void Dirty(out short Cancel);
    }
    
    /// <summary>
    /// Each delegate here is ComVisible(false), so it is not exposed to COM. It only gives managed
    /// code a typed handler whose parameters match the interface method with the same name, so a
    /// signature change above must be repeated here.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_LoadEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_CurrentEventHandler();
    
    /// <summary>
    /// If several handlers are combined into one multicast delegate, each must assign Cancel, and
    /// the value left after invocation is the one written by the last handler.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_BeforeInsertEventHandler(out short Cancel);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_AfterInsertEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_BeforeUpdateEventHandler(out short Cancel);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_AfterUpdateEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_DeleteEventHandler(out short Cancel);
    
    /// <summary>
    /// Every handler must assign both Cancel and Response. In a multicast chain, the last handler's
    /// values are the ones that remain.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_BeforeDelConfirmEventHandler(out short Cancel, out short Response);
    
    /// <summary>
    /// Because Status is passed by ref, chained handlers share one variable, and each sees the
    /// value left by the one before it.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_AfterDelConfirmEventHandler([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Status);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_OpenEventHandler(out short Cancel);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_ResizeEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_UnloadEventHandler(out short Cancel);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_CloseEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_ActivateEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_DeactivateEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_GotFocusEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_LostFocusEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_ClickEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_DblClickEventHandler(out short Cancel);
    
    /// <summary>
    /// The mouse delegates pass coordinates as float by ref, so in a chain, a change to X or Y made
    /// by one handler is visible to the next.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_MouseDownEventHandler([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float Y);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_MouseMoveEventHandler([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float Y);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_MouseUpEventHandler([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Button, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Shift, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float X, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref float Y);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_KeyDownEventHandler([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Shift);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_KeyPressEventHandler([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short KeyAscii);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_KeyUpEventHandler([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short KeyCode, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short Shift);
    
    /// <summary>
    /// Response must be assigned by each handler, while DataErr arrives with the caller's value and
    /// carries back whatever the handlers leave in it.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_ErrorEventHandler([System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short DataErr, out short Response);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_TimerEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_FilterEventHandler(out short Cancel, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short FilterType);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_ApplyFilterEventHandler(out short Cancel, [System.Runtime.InteropServices.InAttribute(), System.Runtime.InteropServices.OutAttribute()] ref short ApplyType);
    
    /// <summary>
    /// Dirty is the last delegate and mirrors the last interface method. The two lists must be kept
    /// in step whenever either one changes.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _FormEvents_DirtyEventHandler(out short Cancel);
}
