/*
 * Declares the COM dual interface for a line-routing service. It offers batch routing of a
 * collection, ghost routes returned as point lists, a drag-edit group of calls, hit testing of
 * segments, a cursor lookup, and a drag-create group of calls. The drag calls share state on the
 * COM side, because later calls in each group name no layout object. Outputs are IDdsPoints lists,
 * DdsConnectorHitResult values and ref parameters. All members are InternalCall stubs whose vtable
 * order follows the declaration order.
 */
namespace BRADELIX {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("5F84750D-3E17-11D3-BABB-00C04F72FB4E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IDdsLineRoute {
        
        /// <summary>
        /// Takes the objects as an IDdsLayoutObjects collection. Incremental is required, and
        /// KeepExistingAttachPtIdxs is optional with default false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8906)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Route([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects, [System.Runtime.InteropServices.In()] bool Incremental, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(false)] bool KeepExistingAttachPtIdxs);
        
        /// <summary>
        /// Returns an IDdsPoints point list. The move is described by a DdsMovingObjectType plus x
        /// and y deltas, in the same x-then-y order as IDdsLayoutShape.MoveByDelta.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8907)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsPoints GhostRoute([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [System.Runtime.InteropServices.In()] DdsMovingObjectType MovingObjectType, [System.Runtime.InteropServices.In()] int MoveByDeltaX, [System.Runtime.InteropServices.In()] int MoveByDeltaY);
        
        [System.Runtime.InteropServices.DispIdAttribute(8908)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsPoints GhostRouteToPoint([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject SrcLayoutObject, [System.Runtime.InteropServices.In()] int x, [System.Runtime.InteropServices.In()] int y);
        
        /// <summary>
        /// Takes DragIndex1, DragIndex2 and HitResult in the same types that HitTestSegment
        /// produces through its ref indices and return value. ModifierKeys is a short here and in
        /// the two calls that follow, but an int in the DragCreate methods.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8909)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InitDragEdit([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [System.Runtime.InteropServices.In()] int DragIndex1, [System.Runtime.InteropServices.In()] int DragIndex2, [System.Runtime.InteropServices.In()] DdsConnectorHitResult HitResult, [System.Runtime.InteropServices.In()] int MousePtX, [System.Runtime.InteropServices.In()] int MousePtY, [System.Runtime.InteropServices.In()] short ModifierKeys, [System.Runtime.InteropServices.In()] bool MouseMovedAfterDown);
        
        /// <summary>
        /// Passes only the mouse position and modifier keys. The object and indices given to
        /// InitDragEdit are not passed again, so they are not restated on this call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8910)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsPoints UpdateDragEdit([System.Runtime.InteropServices.In()] int MousePosX, [System.Runtime.InteropServices.In()] int MousePosY, [System.Runtime.InteropServices.In()] short ModifierKeys);
        
        /// <summary>
        /// The Commit flag comes first, before the final mouse position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8911)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EndDragEdit([System.Runtime.InteropServices.In()] bool Commit, [System.Runtime.InteropServices.In()] int MousePosX, [System.Runtime.InteropServices.In()] int MousePosY, [System.Runtime.InteropServices.In()] short ModifierKeys);
        
        /// <summary>
        /// StartIndex and EndIndex are ref parameters marked In and Out. The caller's values are
        /// sent to the COM object and replaced on return, so C# requires them to be initialized
        /// before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8912)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        DdsConnectorHitResult HitTestSegment([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [System.Runtime.InteropServices.In()] int MousePosX, [System.Runtime.InteropServices.In()] int MousePosY, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int StartIndex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int EndIndex);
        
        /// <summary>
        /// Returns an OLE picture as stdole.StdPicture, so any project using this interface needs a
        /// reference to the stdole interop assembly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8913)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        stdole.StdPicture HitResultToCursor([System.Runtime.InteropServices.In()] DdsConnectorHitResult HitResult);

        /// <summary>
        /// Returns a VARIANT_BOOL. Here ModifierKeys is an int, so it does not take the short used
        /// by the drag-edit calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8914)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool DragCreateObjValid([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [System.Runtime.InteropServices.In()] int InitialX, [System.Runtime.InteropServices.In()] int InitialY, [System.Runtime.InteropServices.In()] int ModifierKeys);
        
        [System.Runtime.InteropServices.DispIdAttribute(8915)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DragCreateStart([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObjectSrc, [System.Runtime.InteropServices.In()] int InitialX, [System.Runtime.InteropServices.In()] int InitialY, [System.Runtime.InteropServices.In()] int ModifierKeys);
        
        /// <summary>
        /// Commit is the last argument, unlike EndDragEdit, where it comes first. Each call returns
        /// an IDdsPoints list.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8916)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsPoints DragCreateUpdate([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObjectOver, [System.Runtime.InteropServices.In()] int x, [System.Runtime.InteropServices.In()] int y, [System.Runtime.InteropServices.In()] int ModifierKeys, [System.Runtime.InteropServices.In()] bool Commit);
        
        /// <summary>
        /// All four arguments are ref In/Out, with two interface pointers and two indices. The
        /// caller must initialize them, and the COM object can replace each one, including swapping
        /// the wrappers passed in.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8917)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsPoints DragCreateFinish([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref IDdsLayoutObject LayoutObjectSrc, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int SrcAttPtIndex, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref IDdsLayoutObject LayoutObjectDest, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int DestAttPtIndex);
        
        /// <summary>
        /// Takes the layout object as an interface pointer. Its DispId is 8918, and
        /// EndLineRouteStyle's is 8920.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8918)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InitLineRouteStyle([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);
        
        [System.Runtime.InteropServices.DispIdAttribute(8920)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void EndLineRouteStyle([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);
    }
}
