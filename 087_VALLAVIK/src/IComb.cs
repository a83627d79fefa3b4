/*
 * Declares two COM interfaces that are bound by GUID and implemented outside managed code. IComb
 * stores and reads one point for each tooth index. IDdsCompositeManager exposes a collection of
 * subordinate diagram objects and a set of calls about them. Several of those calls pass
 * coordinates or flags by reference, so the implementation can read them and change them in place.
 */
namespace VALLAVIK
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// There is no InterfaceType attribute, so the interface defaults to dual and calls bind by
    /// declaration order. Reordering or inserting members shifts every later vtable slot.
    /// TypeLibType 4112 marks the interface as hidden and dispatchable.
    /// </summary>
    [ComImport]
    [Guid("E205BEB3-692D-11D2-8D1B-006008319779")]
    [TypeLibType(4112)]
    public interface IComb
    {
        
        /// <summary>
        /// GetToothContactPt returns the same point for the same index through two out parameters.
        /// </summary>
        void SetToothContactPt([In()] int iToothIndex, [In()] int X, [In()] int Y);
        
        void GetToothContactPt([In()] int iToothIndex, out int px, out int py);
    }
    
    /// <summary>
    /// Flags 0x10C0 mark the interface as dual, non-extensible and dispatchable. The DispId values
    /// do not follow declaration order, so IDispatch callers and vtable callers index the members
    /// differently.
    /// </summary>
    [ComImport]
    [Guid("E205BEA5-692D-11D2-8D1B-006008319779")]
    [TypeLibType(0x10C0)]
    public interface IDdsCompositeManager
    {
        [DispId(5601)]
        IDdsDiagramObjects Subordinates
        {
            [DispId(5601)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// TypeLibFunc(64) hides the member from type-library browsers, and every method here
        /// except BoundingRect carries it.
        /// </summary>
        [DispId(5609)]
        [TypeLibFunc(64)]
        void Loaded([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject NewDiagramObject, [In()] int Old);
        
        [DispId(5606)]
        [TypeLibFunc(64)]
        void AddSubordinate([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject SubordinateDiagramObject);
        
        [DispId(5607)]
        [TypeLibFunc(64)]
        void RemoveSubordinate([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject SubordinateDiagramObject);
        
        /// <summary>
        /// X and Y are in/out: the caller passes a proposed position, and the implementation may
        /// overwrite it, so use the values as they come back.
        /// </summary>
        [DispId(5603)]
        [TypeLibFunc(64)]
        void GhostMove([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject SubordinateDiagramObject, [In()] [Out()] ref int X, [In()] [Out()] ref int Y);
        
        [DispId(5604)]
        [TypeLibFunc(64)]
        void MoveResize([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject SubordinateDiagramObject, [In()] [Out()] ref int X, [In()] [Out()] ref int Y, [In()] [Out()] ref int W, [In()] [Out()] ref int H);
        
        [DispId(5605)]
        [TypeLibFunc(64)]
        void Selecting([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject SubordinateDiagramObject);
        
        [DispId(5602)]
        [TypeLibFunc(64)]
        void Deselected([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject SubordinateDiagramObject);
        
        [DispId(5608)]
        [TypeLibFunc(64)]
        void VisibilityChange([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In()] bool Visible);
        
        [DispId(5610)]
        [TypeLibFunc(64)]
        void ManageZOrder([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject SubordinateDiagramObject, [In()] [Out()] ref bool ManageZOrder);
        
        /// <summary>
        /// The four values are in/out, as in MoveResize.
        /// </summary>
        [DispId(5611)]
        void BoundingRect([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject DiagramObject, [In()] [Out()] ref int X, [In()] [Out()] ref int Y, [In()] [Out()] ref int Width, [In()] [Out()] ref int Height);
        
        [DispId(5612)]
        [TypeLibFunc(64)]
        void DblClick([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject SubordinateDiagramObject);
        
        /// <summary>
        /// Reason has no In or Out attribute and is a by-value enum, so it is marshalled inward
        /// only.
        /// </summary>
        [DispId(5613)]
        [TypeLibFunc(64)]
        void ActivationChanged([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject SubordinateDiagramObject, [In()] bool bUIActive, DdsUIActivationSource Reason);
    }
}
