namespace ComCtl3
{
    using ComCtl3;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Collections;
    
    
    [ComImport]
    [TypeLibType((TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable))]
    [Guid("38911D8D-E448-11D0-84A3-00DD01104159")]
    public interface _CoolBarPage
    {

        /// <summary>
        /// Stands in for seven inherited vtable slots so that the first real method lands at the
        /// slot the COM object expects; removing it or changing the count shifts every later call
        /// onto the wrong function.
        /// </summary>
        [SpecialName]
        void _VtblGap7_445();

        [DispId(0x60030000)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PropertyChanged([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sPropertyName);
    }
    
    [ComImport]
    [TypeLibType((TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable))]
    [Guid("38911D8F-E448-11D0-84A3-00DD01104159")]
    public interface _BandsPage
    {

        /// <summary>
        /// Seven reserved vtable slots precede CoolbarPropertyChanged; the gap must stay first and
        /// keep its count or the call reaches the wrong slot.
        /// </summary>
        [SpecialName]
        void _VtblGap7_445();

        [DispId(0x60030000)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CoolbarPropertyChanged([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sPropertyName);
    }
    
    [ComImport]
    [TypeLibType((TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable))]
    [Guid("38911D91-E448-11D0-84A3-00DD01104159")]
    public interface _CoolBar
    {

        /// <summary>
        /// Reserves seven vtable slots ahead of the declared methods; the declared members must
        /// follow it in the exact native order, because dual-interface calls through the vtable go
        /// by position, not by name.
        /// </summary>
        [SpecialName]
        void _VtblGap7_482();

        [DispId(0x60030014)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OLEDrag();

        [DispId(-550)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();

        [DispId(-552)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AboutBox();
    }
    
    [ComImport]
    [Guid("38911D8E-E448-11D0-84A3-00DD01104159")]
    [ClassInterface(ClassInterfaceType.None)]
    public class CoolBarPageClass : _CoolBarPage, CoolBarPage
    {
        /// <summary>
        /// The class must declare the same gap as the interface it implements, in the same
        /// position, so the class-level vtable layout matches _CoolBarPage.
        /// </summary>
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _VtblGap7_445();

        [DispId(0x60030000)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void PropertyChanged([In, Out, MarshalAs(UnmanagedType.BStr)] ref string sPropertyName);
    }
    
    [Guid("38911D94-E448-11D0-84A3-00DD01104159")]
    public enum OLEDropConstants
    {
        cc3OLEDropNone = 0,
        cc3OLEDropManual = 1
    }

    [Guid("38911D93-E448-11D0-84A3-00DD01104159")]
    public enum OrientationConstants
    {
        cc3OrientationHorizontal = 0,
        cc3OrientationVertical = 1
    }

    [Guid("38911D95-E448-11D0-84A3-00DD01104159")]
    public enum MousePointerConstants
    {
        cc3Default = 0,
        cc3Arrow = 1,
        cc3Cross = 2,
        cc3IBeam = 3,
        cc3Icon = 4,
        cc3Size = 5,
        cc3SizeNESW = 6,
        cc3SizeNS = 7,
        cc3SizeNWSE = 8,
        cc3SizeEW = 9,
        cc3UpArrow = 10,
        cc3Hourglass = 11,
        cc3NoDrop = 12,
        cc3ArrowHourglass = 13,
        cc3ArrowQuestion = 14,
        cc3SizeAll = 15,
        /// <summary>
        /// Custom uses 99, so it lies outside the contiguous 0 to 15 range; code must not treat the
        /// values as a dense array index.
        /// </summary>
        cc3Custom = 99
    }

    [ComVisible(false)]
    public delegate void __CoolBar_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void __CoolBar_ClickEventHandler();

    [ComVisible(false)]
    public delegate void __CoolBar_ResizeEventHandler();

    [ComVisible(false)]
    public delegate void __CoolBar_HeightChangedEventHandler([In] float NewHeight);

    /// <summary>
    /// Effect comes back by reference, which lets the handler report or adjust the final drop
    /// result.
    /// </summary>
    [ComVisible(false)]
    public delegate void __CoolBar_OLECompleteDragEventHandler([In, Out] ref int Effect);

    /// <summary>
    /// Setting DefaultCursors to false lets the handler supply its own cursor for the current
    /// Effect.
    /// </summary>
    [ComVisible(false)]
    public delegate void __CoolBar_OLEGiveFeedbackEventHandler([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);

    /// <summary>
    /// Data and AllowedEffects are passed by reference so the handler can fill the data object and
    /// narrow the permitted drop effects before the drag begins.
    /// </summary>
    [ComVisible(false)]
    public delegate void __CoolBar_OLEStartDragEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data, [In, Out] ref int AllowedEffects);

    /// <summary>
    /// Button and Shift are 16-bit masks and x and y are single-precision container coordinates,
    /// following the automation signature of the stock mouse events.
    /// </summary>
    [ComVisible(false)]
    public delegate void __CoolBar_MouseDownEventHandler([In] short button, [In] short Shift, [In] float x, [In] float y);

    [ComVisible(false)]
    public delegate void __CoolBar_MouseMoveEventHandler([In] short button, [In] short Shift, [In] float x, [In] float y);

    [ComVisible(false)]
    public delegate void __CoolBar_MouseUpEventHandler([In] short button, [In] short Shift, [In] float x, [In] float y);

    [ComVisible(false)]
    public delegate void __CoolBar_OLESetDataEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data, [In, Out] ref short DataFormat);
    
    [ComVisible(false)]
    public delegate void __CoolBar_OLEDragDropEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data, [In, Out] ref int Effect, [In, Out] ref short button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y);

    /// <summary>
    /// State is passed along with the drag position in each drag-over notification; all arguments
    /// are by reference, so the handler can write Effect back to the source.
    /// </summary>
    [ComVisible(false)]
    public delegate void __CoolBar_OLEDragOverEventHandler([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data, [In, Out] ref int Effect, [In, Out] ref short button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [In, Out] ref short State);

    /// <summary>
    /// Pure dispatch interface used as the event source; calls arrive by DispId, so the DispIds
    /// must match the control's type library while the declaration order does not matter.
    /// </summary>
    [ComImport]
    [TypeLibType((TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable))]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("38911D96-E448-11D0-84A3-00DD01104159")]
    public interface __CoolBar
    {
        /// <summary>
        /// Every event sink method uses PreserveSig, so the runtime does not turn a failing HRESULT
        /// into an exception; handlers raised from native code cannot throw back into the control
        /// through this path.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OLECompleteDrag([In, Out] ref int Effect);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OLEDragDrop([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data, [In, Out] ref int Effect, [In, Out] ref short button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y);

        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OLEDragOver([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data, [In, Out] ref int Effect, [In, Out] ref short button, [In, Out] ref short Shift, [In, Out] ref float x, [In, Out] ref float y, [In, Out] ref short State);
        
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OLEGiveFeedback([In, Out] ref int Effect, [In, Out] ref bool DefaultCursors);
        
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OLESetData([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data, [In, Out] ref short DataFormat);
        
        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OLEStartDrag([In, Out, MarshalAs(UnmanagedType.Interface)] ref VBRUN.DataObject Data, [In, Out] ref int AllowedEffects);
        
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Resize();
        
        /// <summary>
        /// The negative DispIds are the standard OLE stock event identifiers, so these mouse and
        /// click events keep the numbers the container expects.
        /// </summary>
        [DispId(-606)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseMove([In] short button, [In] short Shift, [In] float x, [In] float y);
        
        [DispId(-605)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseDown([In] short button, [In] short Shift, [In] float x, [In] float y);
        
        [DispId(-607)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseUp([In] short button, [In] short Shift, [In] float x, [In] float y);
        
        [DispId(-600)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Click();
        
        [DispId(-601)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DblClick();
        
        /// <summary>
        /// Marked as the default event for the UI, so a designer that honours the flag attaches to
        /// HeightChanged first.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FUiDefault)]
        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void HeightChanged([In] float NewHeight);
    }
}
