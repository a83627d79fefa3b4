#pragma warning disable CS1591

namespace VALLAVIK
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this Guid binds the interface to an existing COM interface identity instead
    /// of defining a new managed one. InterfaceIsIDispatch with FDispatchable means calls reach an
    /// implementer only through IDispatch::Invoke, never through a vtable. A managed class
    /// implementing the interface can therefore act as the event sink. The Guid must stay exactly
    /// as written, because any change makes the interop layer see a different interface. DispIds 1
    /// through 49 each appear exactly once below.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("E205BEA9-692D-11D2-8D1B-006008319779")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _IDdsDiagramEvents {
        
        /// <summary>
        /// Passes one diagram object in as a COM interface pointer and expects nothing back. Like
        /// ObjectDeleted, ObjectChangingView, SpecifyObjectsForGroupAttach and
        /// CreateVirtualConnector, it adds PreserveSig to InternalCall, which keeps the signature
        /// exactly as declared rather than mapping it around an HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void ObjectCreated([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject);

        /// <summary>
        /// Same shape and flags as ObjectCreated: a single input-only diagram object, with no value
        /// returned to the source.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void ObjectDeleted([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject);

        /// <summary>
        /// DiagramObject is input only, while X, Y and AllowMove are in and out, so the source
        /// reads back whatever the handler leaves in them. For example, a handler that rounds X
        /// from 133 to 120 to fit a 20-unit step causes 120, not 133, to be returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void ObjectMoving([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool AllowMove);
        
        /// <summary>
        /// Both the object and the Selected flag are input only, so a handler can react to the
        /// change but cannot alter it through this call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void SelectionChange([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] bool Selected);
        
        /// <summary>
        /// Carries no arguments, so a handler learns only that the call happened. Any detail it
        /// needs must come from state it kept during earlier calls such as SelectionChange.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void SelectionChangesComplete();
        
        /// <summary>
        /// The single in/out value is a 16-bit short named like the method itself; the handler may
        /// overwrite it, and the new value goes back. A handler computing in int must narrow into
        /// the range -32768 to 32767 before assigning, or the cast wraps.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void Zoom([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref short Zoom);
        
        /// <summary>
        /// Delivers the object, a DdsMouseButton, a KeyState integer and X, Y, all input only, so
        /// nothing flows back. The _IDdsDiagramEvents_ClickEventHandler delegate below has the
        /// identical parameter list, so a method matching one matches the other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void Click([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] DdsMouseButton Button, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] int X, [System.Runtime.InteropServices.In()] int Y);
        
        /// <summary>
        /// Takes the same input-only parameters in the same order as Click and PanNavMouseUp, so
        /// one handler body can serve all three.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        void DblClick([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] DdsMouseButton Button, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] int X, [System.Runtime.InteropServices.In()] int Y);

        /// <summary>
        /// Receives a collection, IDdsDiagramObjects, instead of a single object. DataObject and
        /// DragSource are out ints whose ComAliasName records pointer types from the type library;
        /// the handler must assign both before returning, as C# requires for out parameters.
        /// DoRubberBanding and AllowDragDrop are in/out flags read back after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        void OLEStartDragDrop([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObjects DiagramObjects, [System.Runtime.InteropServices.ComAliasNameAttribute("VALLAVIK.IDataObjectPointer")] out int DataObject, [System.Runtime.InteropServices.ComAliasNameAttribute("VALLAVIK.IDropSourcePointer")] out int DragSource, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool DoRubberBanding, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool AllowDragDrop);
        
        /// <summary>
        /// Follows the OLEStartDragDrop pattern with less: one out DataObject int that the handler
        /// must set, and an in/out AllowCopy flag.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        void OLEStartCopy([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObjects DiagramObjects, [System.Runtime.InteropServices.ComAliasNameAttribute("VALLAVIK.IDataObjectPointer")] out int DataObject, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool AllowCopy);

        /// <summary>
        /// DataObject arrives as a plain int carrying the aliased pointer type, and KeyState is
        /// input only. X, Y, Effect and DrawGhosts are in and out, so the handler can return an
        /// adjusted position, a different Effect code and a changed ghost flag in one call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        void OLEDragEnter([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasNameAttribute("VALLAVIK.IDataObjectPointer")] int DataObject, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int Effect, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool DrawGhosts);

        /// <summary>
        /// Has the same in/out set as OLEDragEnter but no DataObject. A handler that needs the
        /// dragged data during this call must have kept the value it received in OLEDragEnter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        void OLEDragOver([System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int Effect, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool DrawGhosts);

        /// <summary>
        /// Takes no arguments, so a handler holding state from OLEDragEnter or OLEDragOver gets
        /// nothing here that identifies which drag it refers to.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        void OLEDragLeave();
        
        /// <summary>
        /// Every parameter, including the Show flag, is input only. Nothing returns to the source,
        /// so any visual work this event prompts has to be done by the handler itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        void OLEDragCustomVisualization([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasNameAttribute("VALLAVIK.IDataObjectPointer")] int DataObject, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] int X, [System.Runtime.InteropServices.In()] int Y, [System.Runtime.InteropServices.In()] bool Show);
        
        /// <summary>
        /// Like OLEDragEnter, except there is no DrawGhosts. DataObject and KeyState are input
        /// only; X, Y and Effect are in/out and read back after the handler returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        void OLEDragDrop([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasNameAttribute("VALLAVIK.IDataObjectPointer")] int DataObject, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int X, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int Effect);
        
        /// <summary>
        /// The data object int, the target object, a DdsPasteContext and the WasDefault flag are
        /// input only. AllowPaste is the one value the handler can hand back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        void OLEObjectPasting([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasNameAttribute("VALLAVIK.IDataObjectPointer")] int DataObject, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] DdsPasteContext PasteContext, [System.Runtime.InteropServices.In()] bool WasDefault, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool AllowPaste);
        
        /// <summary>
        /// Argument-free member at DispId 18, with no way for the handler to return a value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        void OLECompleteDragDrop();

        /// <summary>
        /// Argument-free member at DispId 20. DispId 19, which lies between this member and
        /// OLECompleteDragDrop, belongs to ObjectUIActivationChanged further down.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        void OLECompleteCopy();
        
        /// <summary>
        /// The object and the DdsViewChange value are both input only, and PreserveSig is set as on
        /// ObjectCreated.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        void ObjectChangingView([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] DdsViewChange ViewChange);

        /// <summary>
        /// The handler must assign AttachPoints before returning, since C# rejects a method that
        /// leaves an out parameter unset. The object it assigns travels back to the source as a COM
        /// interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        void UpdateAttachPoints([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IDdsPoints AttachPoints);
        
        /// <summary>
        /// Unlike MouseDown and MouseUp, this member carries no DdsMouseButton. AllowMouseMove is
        /// the only in/out value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        void MouseMove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] int X, [System.Runtime.InteropServices.In()] int Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool AllowMouseMove);
        
        /// <summary>
        /// Takes the Click parameters plus an in/out AllowMouseDown flag, which the source reads
        /// back after the handler runs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        void MouseDown([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] DdsMouseButton Button, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] int X, [System.Runtime.InteropServices.In()] int Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool AllowMouseDown);
        
        /// <summary>
        /// Same shape as MouseDown, with the returned flag named AllowMouseUp.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        void MouseUp([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] DdsMouseButton Button, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] int X, [System.Runtime.InteropServices.In()] int Y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool AllowMouseUp);
        
        /// <summary>
        /// Two input-only ints, dx and dy. The DispId is 27 because 26 belongs to
        /// DragCreateConnectorCreated, which is declared further down.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        void Scrolled([System.Runtime.InteropServices.In()] int dx, [System.Runtime.InteropServices.In()] int dy);
        
        /// <summary>
        /// A single input-only connector, marshaled as a COM interface. It matches
        /// _IDdsDiagramEvents_ConnectorRoutedEventHandler below.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        void ConnectorRouted([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramConnector Connector);
        
        /// <summary>
        /// The only parameter is the in/out Allow flag, so the handler's whole answer is the bool
        /// it leaves there.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        void DragCreateConnectorModeStart([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Allow);
        
        /// <summary>
        /// Argument-free; DispId 30 follows DragCreateConnectorModeStart at 29.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        void DragCreateConnectorModeEnd();
        
        /// <summary>
        /// The parameter order here is X, Y, KeyState, whereas Click and the mouse members use
        /// KeyState, X, Y. Dispatch arguments are positional, so the order must not be changed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        void DragCreateConnectorValidSrcObj([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObjectSrc, [System.Runtime.InteropServices.In()] int X, [System.Runtime.InteropServices.In()] int Y, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Allow);

        /// <summary>
        /// Takes both source and destination objects, then X, Y and KeyState in the same order as
        /// DragCreateConnectorValidSrcObj, followed by the in/out Allow flag.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        void DragCreateConnectorValidDestObj([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObjectSrc, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObjectDest, [System.Runtime.InteropServices.In()] int X, [System.Runtime.InteropServices.In()] int Y, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Allow);
        
        /// <summary>
        /// Passes the source and destination objects, each with an int attach-point index, then
        /// KeyState and a Route point collection, all input only; it has no X or Y. Allow is the
        /// only value returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        void DragCreateConnectorCreating([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObjectSrc, [System.Runtime.InteropServices.In()] int SrcAttachPtIndex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObjectDest, [System.Runtime.InteropServices.In()] int DestAttachPtIndex, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsPoints Route, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Allow);
        
        /// <summary>
        /// Besides the two input objects, it has three out parameters: two diagram objects and a
        /// ProgID marshaled as a BSTR. The handler must assign all three before returning.
        /// PreserveSig is set as on ObjectCreated.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        void SpecifyObjectsForGroupAttach([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject SrcObject, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DestObject, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IDdsDiagramObject NewSrcObject, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IDdsDiagramObject NewDestObject, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string ProgID);
        
        /// <summary>
        /// ProgID is an in/out BSTR, so the handler can read the incoming string and replace it.
        /// The value left there goes back to the source. It matches
        /// _IDdsDiagramEvents_CreateVirtualConnectorEventHandler below.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        void CreateVirtualConnector([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramConnector Connector, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string ProgID);
        
        /// <summary>
        /// Carries DispId 26 even though it is declared after DispId 35. Only the number matters
        /// for dispatch, so moving the declaration leaves calls unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        void DragCreateConnectorCreated([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramConnector DiagramConnector, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Allow);
        
        /// <summary>
        /// Carries DispId 19, filling the gap between OLECompleteDragDrop and OLECompleteCopy. The
        /// UIActivated flag and the DdsUIActivationSource value are input only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        void ObjectUIActivationChanged([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] bool UIActivated, [System.Runtime.InteropServices.In()] DdsUIActivationSource UIActivationSource);
        
        /// <summary>
        /// Carries DispId 10, between OLEStartDragDrop and OLEStartCopy. Width, Height and
        /// AllowResize are in/out; for example, a handler that caps Width at 400 when it arrives as
        /// 450 returns 400 to the source.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        void ObjectResizing([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int Width, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int Height, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool AllowResize);
        
        /// <summary>
        /// The connector is input only, and the handler's answer is the in/out Manage flag.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        void ManageConnectorZOrder([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramConnector DiagramConnector, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Manage);
        
        /// <summary>
        /// wParam and lParam carry the LONG_PTR alias but are declared as int. Accessible is an
        /// in/out interface reference, so the handler can replace the incoming reference with its
        /// own IAccessible object. The member name is used as spelled.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        void ProvideIAccessable([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasNameAttribute("VALLAVIK.LONG_PTR")] int wParam, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.ComAliasNameAttribute("VALLAVIK.LONG_PTR")] int lParam, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref IAccessible Accessible);

        /// <summary>
        /// Passes the connector, the DdsConnectorSide being changed and the new object as inputs,
        /// plus the in/out Allow flag. It matches the
        /// _IDdsDiagramEvents_ConnectorChangingAttachmentObjectEventHandler delegate below.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        void ConnectorChangingAttachmentObject([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramConnector DiagramConnector, [System.Runtime.InteropServices.In()] DdsConnectorSide SideChanging, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject NewObject, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Allow);
        
        /// <summary>
        /// The same member is called for both values of Start, so a handler branches on the flag to
        /// tell the two cases apart.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        void DiagramUpdate([System.Runtime.InteropServices.In()] bool Start);
        
        /// <summary>
        /// One member serves both directions and the Loading input tells them apart. In either case
        /// the clsid BSTR is in/out and can be replaced by the handler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        void PersistingClsid([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string clsid, [System.Runtime.InteropServices.In()] bool Loading);
        
        /// <summary>
        /// Same pattern as PersistingClsid, applied to a ProgID string instead of a clsid string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        void PersistingProgId([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string ProgID, [System.Runtime.InteropServices.In()] bool Loading);
        
        /// <summary>
        /// Rows and Cols are input only. PrintBackgroundColorsAndImages is the in/out flag the
        /// handler can change.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        void PrintStart([System.Runtime.InteropServices.In()] int Rows, [System.Runtime.InteropServices.In()] int Cols, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool PrintBackgroundColorsAndImages);
        
        /// <summary>
        /// Argument-free; its DispId 43 follows PrintStart at 42.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        void PrintEnd();
        
        /// <summary>
        /// PrinterDC arrives as an int, followed by the page row and column and four diagram
        /// extents. Of the three per-page print members, only this one has an in/out Allow flag.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        void PrintPageBeforeStart([System.Runtime.InteropServices.In()] int PrinterDC, [System.Runtime.InteropServices.In()] int pageRow, [System.Runtime.InteropServices.In()] int pageCol, [System.Runtime.InteropServices.In()] int diagramTop, [System.Runtime.InteropServices.In()] int diagramLeft, [System.Runtime.InteropServices.In()] int diagramWidth, [System.Runtime.InteropServices.In()] int diagramHeight, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Allow);

        /// <summary>
        /// Takes fifteen input-only ints in a fixed order: the device context, page row and column,
        /// the diagram's top, left, width and height, then the printer page's and the maximum
        /// printer page's top, left, width and height. Top always comes before Left, and positional
        /// dispatch depends on keeping that order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        void PrintPageStart([System.Runtime.InteropServices.In()] int PrinterDC, [System.Runtime.InteropServices.In()] int pageRow, [System.Runtime.InteropServices.In()] int pageCol, [System.Runtime.InteropServices.In()] int diagramTop, [System.Runtime.InteropServices.In()] int diagramLeft, [System.Runtime.InteropServices.In()] int diagramWidth, [System.Runtime.InteropServices.In()] int diagramHeight, [System.Runtime.InteropServices.In()] int PrinterPagePxlTop, [System.Runtime.InteropServices.In()] int PrinterPagePxlLeft, [System.Runtime.InteropServices.In()] int PrinterPagePxlWidth, [System.Runtime.InteropServices.In()] int PrinterPagePxlHeight, [System.Runtime.InteropServices.In()] int MaxPrinterPagePxlTop, [System.Runtime.InteropServices.In()] int MaxPrinterPagePxlLeft, [System.Runtime.InteropServices.In()] int MaxPrinterPagePxlWidth, [System.Runtime.InteropServices.In()] int MaxPrinterPagePxlHeight);
        
        /// <summary>
        /// Takes exactly the same fifteen input-only ints, in the same order, as PrintPageStart. A
        /// handler can therefore share one routine for both.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        void PrintPageEnd([System.Runtime.InteropServices.In()] int PrinterDC, [System.Runtime.InteropServices.In()] int pageRow, [System.Runtime.InteropServices.In()] int pageCol, [System.Runtime.InteropServices.In()] int diagramTop, [System.Runtime.InteropServices.In()] int diagramLeft, [System.Runtime.InteropServices.In()] int diagramWidth, [System.Runtime.InteropServices.In()] int diagramHeight, [System.Runtime.InteropServices.In()] int PrinterPagePxlTop, [System.Runtime.InteropServices.In()] int PrinterPagePxlLeft, [System.Runtime.InteropServices.In()] int PrinterPagePxlWidth, [System.Runtime.InteropServices.In()] int PrinterPagePxlHeight, [System.Runtime.InteropServices.In()] int MaxPrinterPagePxlTop, [System.Runtime.InteropServices.In()] int MaxPrinterPagePxlLeft, [System.Runtime.InteropServices.In()] int MaxPrinterPagePxlWidth, [System.Runtime.InteropServices.In()] int MaxPrinterPagePxlHeight);
        
        /// <summary>
        /// A single in/out int named like the method. Whatever int the handler leaves in it goes
        /// back to the source.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        void PageScale([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int PageScale);
        
        /// <summary>
        /// Has the Click parameter list, with no Allow flag, unlike MouseUp. The handler therefore
        /// cannot return anything through this member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        void PanNavMouseUp([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] DdsMouseButton Button, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] int X, [System.Runtime.InteropServices.In()] int Y);
        
        /// <summary>
        /// The only parameter is the in/out DiscardMouse flag, so the handler's answer is the bool
        /// it leaves in it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        void DiscardMouseMessageOnActivate([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool DiscardMouse);
    }
    
    /// <summary>
    /// Delegate declaration for Click
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IDdsDiagramEvents_ClickEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [System.Runtime.InteropServices.In()] DdsMouseButton Button, [System.Runtime.InteropServices.In()] int KeyState, [System.Runtime.InteropServices.In()] int X, [System.Runtime.InteropServices.In()] int Y);
    
    /// <summary>
    /// Delegate declaration for ConnectorChangingAttachmentObject
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IDdsDiagramEvents_ConnectorChangingAttachmentObjectEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramConnector DiagramConnector, [System.Runtime.InteropServices.In()] DdsConnectorSide SideChanging, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramObject NewObject, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Allow);
    
    /// <summary>
    /// Delegate declaration for ConnectorRouted
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IDdsDiagramEvents_ConnectorRoutedEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramConnector Connector);
    
    /// <summary>
    /// Delegate declaration for CreateVirtualConnector
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _IDdsDiagramEvents_CreateVirtualConnectorEventHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsDiagramConnector Connector, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string ProgID);
}
