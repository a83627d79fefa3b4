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

#if COMCTL3_OTHER_VERSION
    // Another version of _Band and _Bands under other Guids; the build takes the fuller copies in
    // BandTypes.cs.
    [ComImport]
    [TypeLibType((TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable))]
    [Guid("5522DAF7-06D6-11D2-8D70-00A0C98B28E2")]
    public interface _Band
    {

        /// <summary>
        /// The setter and getter share one DispId as the put and get halves of a single Picture
        /// property; the setter takes a StdPicture, while the getter returns the value as a VARIANT
        /// object.
        /// </summary>
        [DispId(0x68030020)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Picture([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p0);

        [DispId(0x68030020)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Picture();

        /// <summary>
        /// Tag travels as a VARIANT by reference, so any automation-compatible value can be stored
        /// and read back through get_Tag.
        /// </summary>
        [SpecialName]
        [DispId(0x68030019)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Tag([In, Out, MarshalAs(UnmanagedType.Struct)] ref object p0);

        [DispId(0x68030019)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Tag();
    }
    
    [ComImport]
    [TypeLibType((TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable))]
    [Guid("5522DAF9-06D6-11D2-8D70-00A0C98B28E2")]
    public interface _Bands : IEnumerable
    {

        /// <summary>
        /// Optional parameters default to the values shown: Index -1, empty Key and Caption, Image
        /// 0 and NewRow false. Child is passed as an IDispatch constant when omitted, and Visible
        /// defaults to true.
        /// </summary>
        [DispId(0x6003000B)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Band Add([In, Optional, DefaultParameterValue(-1)] int Index, [In, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] string Key, [In, Optional, DefaultParameterValue(""), MarshalAs(UnmanagedType.BStr)] string Caption, [In, Optional, DefaultParameterValue((short)0), MarshalAs(UnmanagedType.Struct)] object Image, [In, Optional, DefaultParameterValue(false)] bool NewRow, [In, Optional, MarshalAs(UnmanagedType.Struct), IDispatchConstant] object Child, [In] bool Visible = true);

        /// <summary>
        /// Index is marshalled as a VARIANT, so the caller can pass either a numeric position or a
        /// string key.
        /// </summary>
        [DispId(0x6003000C)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Remove([In, MarshalAs(UnmanagedType.Struct)] object Index);
        
        [DispId(0x6003000D)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clear();

        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM; the custom marshaler wraps the returned
        /// enumerator so a foreach over the collection walks the control's IEnumVARIANT.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
#endif
}
