/*
 * Declares managed COM interop definitions for reference collections, reports and sections, and
 * the delegate types used to handle their events. Calls on the `ComImport` interfaces are
 * implemented by the runtime, which forwards them to the underlying COM object, so none of them
 * has a body here. Data enters as marshaled arguments: strings become BSTRs, `object` values
 * become VARIANTs, and collections come back as .NET enumerators. Each event interface is paired
 * with one delegate per method, and each delegate has the same parameter list. That lets managed
 * handlers receive the same `ref` and `out` values the COM source passes and send them back.
 */
namespace Access {
    /// <summary>
    /// `ComVisible(false)` keeps this delegate out of COM's view, so it is used only as a managed
    /// handler type. Its four values are declared `ref` with `In` and `Out`, so changes a handler
    /// makes to `Button`, `Shift`, `X` or `Y` are copied back to the caller.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _RectangleEvents_MouseUpEventHandler([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short Button, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short Shift, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref float X, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref float Y);
    
    /// <summary>
    /// No `InterfaceType` is given, so the interface is treated as dual. Its methods therefore map
    /// to vtable slots in declaration order, and reordering or inserting members would bind calls
    /// to the wrong slots. `DefaultMember("Item")` names `Item` as the default member for
    /// reflection and late-bound callers. It does not give C# callers an indexer, so they must call
    /// `Item(...)` explicitly.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Reflection.DefaultMemberAttribute("Item")]
    [System.Runtime.InteropServices.GuidAttribute("EB106213-9C89-11CF-A2B3-00A0C90542FF")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)4288)]
    public interface _References : System.Collections.IEnumerable {
        
        /// <summary>
        /// Dispatch id 0 is the COM default-value slot, which matches the `DefaultMember`
        /// attribute. `var` is marshaled as a VARIANT, so any boxed value can be passed, and the
        /// COM object decides how to interpret it. Because `PreserveSig` is absent, a failing
        /// HRESULT, such as a lookup that fails, is raised as a `COMException` rather than
        /// returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        Reference Item([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object var);
        
        /// <summary>
        /// Dispatch id -4 is the id COM reserves for enumeration. The
        /// `EnumeratorToEnumVariantMarshaler` wraps the returned COM enumerator as a .NET
        /// `IEnumerator`, which is what lets `foreach` work on this collection. `new` hides the
        /// inherited `IEnumerable.GetEnumerator` so that this marshaled version is used.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
            "CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d" +
            "50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Returns the added `Reference`. `Guid` travels as a BSTR, and `Major` and `Minor` are
        /// passed by value as 32-bit integers. Any failure reported by the COM object surfaces as a
        /// `COMException`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        Reference AddFromGuid([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Guid, [System.Runtime.InteropServices.In()] int Major, [System.Runtime.InteropServices.In()] int Minor);
        
        /// <summary>
        /// `FileName` is marshaled as a BSTR. Whatever the COM object reports as an error, for
        /// example a path it cannot use, comes back as a `COMException`, not as a null result.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        Reference AddFromFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// Takes the `Reference` object itself rather than a key, passed as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        void Remove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Reference Reference);
    }
    
    /// <summary>
    /// `InterfaceType` value 2 is `InterfaceIsIDispatch`, so calls reach these members through
    /// `IDispatch::Invoke` by dispatch id rather than by vtable position. Because of that, the ids
    /// 0 and 1 below must stay as they are, while declaration order does not matter here.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute((short)2)]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)4240)]
    [System.Runtime.InteropServices.GuidAttribute("F163F201-ADA2-11CF-89A9-00A0C9054129")]
    [System.Reflection.DefaultMemberAttribute("ItemAdded")]
    public interface _References_Events {
        
        /// <summary>
        /// `PreserveSig` stops the runtime from converting the call result into an exception.
        /// Together with the `void` return, this means a failure here does not raise an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        void ItemAdded([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Reference Reference);
        
        /// <summary>
        /// Same binding rules as `ItemAdded`, reached through dispatch id 1 with no
        /// HRESULT-to-exception translation.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void ItemRemoved([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Reference Reference);
    }
    
    /// <summary>
    /// Mirrors `_References_Events.ItemAdded` parameter for parameter, so a handler can be attached
    /// wherever that event is exposed to managed code.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _References_Events_ItemAddedEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Reference Reference);
    
    /// <summary>
    /// Mirrors `_References_Events.ItemRemoved` and receives the same interface-marshaled
    /// `Reference`.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _References_Events_ItemRemovedEventHandler([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] Reference Reference);
    
    /// <summary>
    /// With no `InterfaceType` given, the interface is dual, so member order decides vtable slots
    /// and must be kept. It extends `IEnumerable`, so a report object can be enumerated through the
    /// marshaled `GetEnumerator` below.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("3E8B6B00-91FF-101B-AF4E-00AA003F0F07")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)4176)]
    public interface _Report : System.Collections.IEnumerable {
        
        /// <summary>
        /// All eight arguments are passed by value and marked `In`, so nothing flows back to the
        /// caller. An error from the COM object arrives as a `COMException`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2118)]
        void Circle([System.Runtime.InteropServices.In()] short flags, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] float radius, [System.Runtime.InteropServices.In()] int color, [System.Runtime.InteropServices.In()] float start, [System.Runtime.InteropServices.In()] float end, [System.Runtime.InteropServices.In()] float aspect);
        
        /// <summary>
        /// Takes two coordinate pairs, `(x1, y1)` and `(x2, y2)`, plus `color`, all passed by
        /// value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2152)]
        void Line([System.Runtime.InteropServices.In()] short flags, [System.Runtime.InteropServices.In()] float x1, [System.Runtime.InteropServices.In()] float y1, [System.Runtime.InteropServices.In()] float x2, [System.Runtime.InteropServices.In()] float y2, [System.Runtime.InteropServices.In()] int color);
        
        /// <summary>
        /// Takes one coordinate pair and `color`, with the same `flags` leading argument as
        /// `Circle` and `Line`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2117)]
        void PSet([System.Runtime.InteropServices.In()] short flags, [System.Runtime.InteropServices.In()] float X, [System.Runtime.InteropServices.In()] float Y, [System.Runtime.InteropServices.In()] int color);
        
        /// <summary>
        /// Takes two coordinate pairs after `flags`, like `Line`, but has no `color` argument.
        /// Nothing is returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2116)]
        void Scale([System.Runtime.InteropServices.In()] short flags, [System.Runtime.InteropServices.In()] float x1, [System.Runtime.InteropServices.In()] float y1, [System.Runtime.InteropServices.In()] float x2, [System.Runtime.InteropServices.In()] float y2);
        
        /// <summary>
        /// Returns a `float` computed by the COM object from the BSTR `Expr`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2114)]
        float TextWidth([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Expr);
        
        /// <summary>
        /// The counterpart of `TextWidth`: it takes the same BSTR input and also returns a `float`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2115)]
        float TextHeight([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Expr);
        
        /// <summary>
        /// `Expr` is marshaled as a BSTR, and the call returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2153)]
        void Print([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Expr);
        
        /// <summary>
        /// Written as a method named like a property getter, so C# callers invoke it as
        /// `get_Section(index)`. `Index` travels as a VARIANT, so any boxed value is accepted at
        /// the managed boundary.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2088)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _Section get_Section([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);
        
        /// <summary>
        /// Unlike `get_Section`, the index here is a plain 32-bit integer rather than a VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2098)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        GroupLevel get_GroupLevel([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Uses dispatch id -4, the COM enumeration id, with the same custom marshaler as
        /// `_References.GetEnumerator`, so the returned COM enumerator is seen as a .NET
        /// `IEnumerator`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)65)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
            "CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d" +
            "50a3a")]
        System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Dispatch id -5 is the id COM reserves for evaluation. `bstrExpr` goes in as a BSTR, and
        /// `ppsa` is marshaled both ways as a SAFEARRAY of VARIANTs, so the array the caller holds
        /// may be replaced on return. The result comes back as a VARIANT, unboxed into `object`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-5)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute((short)64)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object _Evaluate([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrExpr, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_VARIANT)] ref object[] ppsa);
    }
    
    /// <summary>
    /// `InterfaceType` value 1 is `InterfaceIsIUnknown`, so these members bind purely by vtable
    /// position, with no dispatch ids. Reordering or adding methods would misroute every call after
    /// the change.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute((short)1)]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("BC9E4357-F037-11CD-8701-00AA003F0F07")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)16)]
    public interface _ReportEvents {
        
        /// <summary>
        /// `Cancel` is `out`, so every implementation must assign it before returning, and any
        /// value passed in is not visible to it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Open(out short Cancel);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Close();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Activate();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Deactivate();
        
        /// <summary>
        /// `DataErr` flows both ways as `ref` with `In` and `Out`, so a handler can read it and
        /// overwrite it. `Response` is `out` and must always be assigned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Error([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short DataErr, out short Response);
        
        /// <summary>
        /// Like `Open`, this method returns its only value through `out Cancel`, which the
        /// implementation must set.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void NoData(out short Cancel);
        
        /// <summary>
        /// Declared last, so it occupies the final vtable slot of this interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Page();
    }
    
    /// <summary>
    /// This delegate and the six that follow mirror the seven `_ReportEvents` methods one for one.
    /// Each is hidden from COM and used only as a managed handler type.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ReportEvents_ActivateEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ReportEvents_CloseEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ReportEvents_DeactivateEventHandler();
    
    /// <summary>
    /// Keeps the `ref DataErr` and `out Response` shape of `_ReportEvents.Error`, so a handler must
    /// assign `Response` and may change `DataErr` before returning.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ReportEvents_ErrorEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short DataErr, out short Response);
    
    /// <summary>
    /// A handler must assign `Cancel`, because C# rejects an `out` parameter left unset on any
    /// return path.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ReportEvents_NoDataEventHandler(out short Cancel);
    
    /// <summary>
    /// Same `out Cancel` rule as the `NoData` handler.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ReportEvents_OpenEventHandler(out short Cancel);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ReportEvents_PageEventHandler();
    
    /// <summary>
    /// Bound by vtable position as an `IUnknown` interface, like `_ReportEvents`, so member order
    /// is part of the contract.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute((short)1)]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("BC9E4353-F037-11CD-8701-00AA003F0F07")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)16)]
    public interface _SectionEvents {
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Click();
        
        /// <summary>
        /// `Cancel` is output only. `Click` has no parameters, whereas this method must return a
        /// value through `Cancel`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DblClick(out short Cancel);
        
        /// <summary>
        /// This method, `MouseMove` and `MouseUp` share one signature: four values passed by
        /// reference in both directions, so an implementation may rewrite `Button`, `Shift`, `X`
        /// and `Y`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseDown([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Button, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float Y);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseMove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Button, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float Y);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MouseUp([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Button, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float Y);
    }
    
    /// <summary>
    /// This delegate and the four that follow mirror the five `_SectionEvents` methods, with
    /// identical parameter directions.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _SectionEvents_ClickEventHandler();
    
    /// <summary>
    /// The handler must set `Cancel` because it is an `out` parameter.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _SectionEvents_DblClickEventHandler(out short Cancel);
    
    /// <summary>
    /// Its parameter list matches `_RectangleEvents_MouseUpEventHandler` exactly, so the same
    /// handler method body shape fits both.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _SectionEvents_MouseDownEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Button, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float Y);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _SectionEvents_MouseMoveEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Button, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float Y);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _SectionEvents_MouseUpEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Button, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Shift, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref float Y);
    
    /// <summary>
    /// Another `IUnknown` interface bound by vtable position, so the order `Format`, `Print`,
    /// `Retreat` must be preserved.
    /// </summary>
    [System.Runtime.InteropServices.InterfaceTypeAttribute((short)1)]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("BC9E4361-F037-11CD-8701-00AA003F0F07")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)16)]
    public interface _SectionInReportEvents {
        
        /// <summary>
        /// `Cancel` is output only, while `FormatCount` is passed in and may be changed on the way
        /// back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Format(out short Cancel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short FormatCount);
        
        /// <summary>
        /// Has the same shape as `Format`: an `out Cancel` plus an in/out counter, here
        /// `PrintCount`.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Print(out short Cancel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short PrintCount);
        
        /// <summary>
        /// The only member of this interface that takes no arguments and returns nothing to the
        /// caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Retreat();
    }
    
    /// <summary>
    /// Mirrors `_SectionInReportEvents.Format`, so a handler must assign `Cancel` and may update
    /// `FormatCount`.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _SectionInReportEvents_FormatEventHandler(out short Cancel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short FormatCount);
    
    /// <summary>
    /// Mirrors `_SectionInReportEvents.Print`, with the same `out Cancel` obligation and in/out
    /// `PrintCount`.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _SectionInReportEvents_PrintEventHandler(out short Cancel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short PrintCount);
    
    /// <summary>
    /// Handler type for `_SectionInReportEvents.Retreat`. It has no parameters, so no values travel
    /// in either direction.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _SectionInReportEvents_RetreatEventHandler();
}
