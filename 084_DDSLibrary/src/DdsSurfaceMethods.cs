/*
 * Exposes a COM diagram surface to managed code. IDdsMethods describes the surface's COM
 * interface, and IDdsSurfaceClass is a COM class whose extern members forward each call to the
 * native object, so calling through the class or through a cast to IDdsMethods reaches the same
 * native method. Diagram objects come back as object references typed only as IUnknown, and they
 * are passed back in that same form to delete, center, pin or lay them out. Events raised by the
 * surface reach managed handlers through the source interfaces named on the class.
 */
namespace DDSLibrary {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the interface identifier the runtime asks the native object for when this
    /// interface is used. Because the interface is ComImport, its members map to native slots in
    /// declaration order, so adding, removing or reordering members shifts every later call onto
    /// the wrong native function.
    /// </summary>
    [ComImport()]
    [ComConversionLoss()]
    [Guid("AB36DE44-2BF4-11CE-AB3C-00AA004404FB")]
    [TypeLibType(4096)]
    public interface IDdsMethods {
        /// <summary>
        /// PreserveSig is not set on any member, so a failing HRESULT surfaces as an exception and
        /// a void return means the HRESULT was the native method's only result. The new object
        /// comes back through the out parameter as a plain IUnknown-based reference; casting it to
        /// a more specific interface makes the runtime query the native object for that interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddDgmObj([In()] System.Guid clsid, [In()] bool fVisible, 
            [MarshalAs(UnmanagedType.IUnknown)] out object ppIDdsDiagramObject);
        
        /// <summary>
        /// A non-void managed return stands for the native method's final out value, so the object
        /// returned here is that value and not the HRESULT. This form adds x and y to what
        /// AddDgmObj takes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object AddDgmObj2([In()] System.Guid clsid, [In()] int x, [In()] int y, [In()] bool fVisible);
        
        /// <summary>
        /// Extends the AddDgmObj2 form with Width and Height, and its return value is mapped the
        /// same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object AddDgmObj3([In()] System.Guid clsid, [In()] int x, [In()] int y, [In()] int Width, 
            [In()] int Height, [In()] bool fVisible);
        
        /// <summary>
        /// The int return is the native method's final out value, not an HRESULT. rgClsIds is
        /// passed by reference, so the callee receives the address of a single Guid, and cDgmObjs
        /// is the count passed alongside it. rgpReturnedObjs likewise comes back as one IUnknown
        /// reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        int AddDgmObjs([In()] ref System.Guid rgClsIds, [In()] int cDgmObjs, [In()] bool fVisible, 
            [MarshalAs(UnmanagedType.IUnknown)] out object rgpReturnedObjs);
        
        /// <summary>
        /// Takes the object as a plain IUnknown reference, so any object handed out by the Add
        /// methods can be passed back without a cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteDgmObj([In()] [MarshalAs(UnmanagedType.IUnknown)] object pIDdsDiagramObject);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteDgmObjs([In()] [MarshalAs(UnmanagedType.IUnknown)] object pIDdsDiagramObjects);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LayoutDiagram([In()] bool fEntireDiagramLayout);
        
        /// <summary>
        /// Pairs a reference to a single IUnknown-typed object with cDiagramObjects, the count the
        /// callee is given for it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LayoutDiagram2([In()] [MarshalAs(UnmanagedType.IUnknown)] ref object rgpIDdsDiagramObject, 
            [In()] int cDiagramObjects);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Obsolete1([In()] [MarshalAs(UnmanagedType.IUnknown)] object pIDdsDiagramObject);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoMove([In()] int x, [In()] int y);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoDragConnector();

        /// <summary>
        /// DdsSelectFlag crosses as a raw int; this declaration defines no named values for it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SelectAll([In()] int DdsSelectFlag);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeselectAll();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeselectByType([In()] int DdsSelectFlag);

        /// <summary>
        /// The object is marshaled as IUnknown, the same form the Add methods return, so no cast is
        /// needed before calling.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CenterDiagram([In()] [MarshalAs(UnmanagedType.IUnknown)] object pUnk_IDdsDiagramObject, 
            [In()] int lZoomFactor);
        
        /// <summary>
        /// Bool parameters in COM interop marshal as VARIANT_BOOL by default, but this flag is a
        /// short, so the exact number given is passed through unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDirty([In()] short fDirtyFlag);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoClipboardCopy();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void DoClipboardPaste();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void LockCanvas([In()] bool fLock);

        /// <summary>
        /// Both coordinates go in and come back, so the caller's variables hold the adjusted point
        /// after the call. Pass copies if the original values are still needed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SnapPointToGrid([In()] [Out()] ref int pptx, 
            [In()] [Out()] ref int ppty);
        
        /// <summary>
        /// Same in-place contract as SnapPointToGrid: both variables may be rewritten.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SnapPointAlways([In()] [Out()] ref int pptx, 
            [In()] [Out()] ref int ppty);
        
        /// <summary>
        /// Only the x value is passed and rewritten; SnapYToGrid does the same for y.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SnapXToGrid([In()] [Out()] ref int px);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SnapYToGrid([In()] [Out()] ref int py);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void ZoomToFit([In()] int nMinZoom, [In()] int nMaxZoom, [In()] int nBorderPercent, 
            [In()] bool fSelectedObjs);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteAllDgmObjs();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void RefreshViewNotification();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void FreezeDiagram([In()] bool fFreeze);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnSetFocus();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void FlushSelectChangeQueue();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void PrintDiagram();

        /// <summary>
        /// This method and the getters after it return their result through an out parameter
        /// instead of a return value, so callers declare a variable and pass it with out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetHwnd(out int pHwnd);
        
        /// <summary>
        /// Unlike most members, the object is marshaled as the IDdsDiagramObject interface, so the
        /// runtime passes that interface's pointer rather than IUnknown.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetControlZOrder([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject pObject, 
            out int plZOrder);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetActiveControl([MarshalAs(UnmanagedType.Interface)] out IDdsDiagramObject pActiveObject);
        
        /// <summary>
        /// The collection comes back already typed as IDdsDiagramObjects, so no cast is needed,
        /// unlike the IUnknown results of the Add methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetControls([MarshalAs(UnmanagedType.Interface)] out IDdsDiagramObjects pObjects);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetClientHeight(out int pInsideHeight);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetClientWidth(out int pInsideWidth);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetScrollLeft(out int pScrollLeft);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetScrollTop(out int pScrollTop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetSelected([MarshalAs(UnmanagedType.Interface)] out IDdsDiagramObjects pSelected);

        /// <summary>
        /// pPoint is a raw IntPtr that the marshaler passes unchanged, so the caller owns the
        /// memory it points to and must keep it valid for the call. IntPtr.Zero passes a null
        /// pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LayoutDiagram3([In()] [MarshalAs(UnmanagedType.IUnknown)] ref object rgpIDdsDiagramObject, 
            [In()] int cDiagramObjects, [In()] System.IntPtr pPoint);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LayoutDiagramFindWhiteSpace([In()] [MarshalAs(UnmanagedType.IUnknown)] ref object rgpIDdsDiagramObject, 
            [In()] int cDiagramObjects);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void PinObjForNextLayout([In()] [MarshalAs(UnmanagedType.IUnknown)] object pIDdsDiagramObject);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetScrollLeft([In()] int lScrollLeft);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetScrollTop([In()] int lScrollTop);

        /// <summary>
        /// bstrInitialText is converted to a BSTR for the call and freed by the marshaler
        /// afterwards, and a null string is passed as a null BSTR. The created control comes back
        /// as IUnknown.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddAnnotation([In()] int lScreenX, [In()] int lScreenY, 
            [In()] [MarshalAs(UnmanagedType.BStr)] string bstrInitialText,             
            [MarshalAs(UnmanagedType.IUnknown)] out object ppUnkAnnotationControl);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteAllAnnotations();

        /// <summary>
        /// The setting arrives as VARIANT_BOOL and is converted to bool, so callers see only true
        /// or false.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetViewPageBreaks(out bool pfViewPageBreaks);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetViewPageBreaks([In()] bool fViewPageBreaks);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void ResetPageBreaks();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void PrintDiagramNoDialog();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void PrintSetup();
    }
    
    [ComImport()]
    [Guid("AB36DE48-2BF4-11CE-AB3C-00AA004404FB")]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(2)]
    [ComSourceInterfaces("DDSLibrary.IDdsSurfaceEventControl\0DDSLibrary.IDdsSurfaceEventLayout\0\0")]
    public partial class IDdsSurfaceClass : IDdsMethods, IDdsSurface, 
        IDdsSurfaceEventControl_Event, IDdsProperties, IDdsSurfaceEventLayout_Event {
        /// <summary>
        /// Because IDdsSurfaceClass is ComImport with its own Guid, new IDdsSurfaceClass() creates
        /// the native object by that class identifier, and the runtime routes each extern
        /// InternalCall member to the matching native method. ClassInterfaceType.None means no
        /// class interface is generated. ComSourceInterfaces lists the event interfaces as a
        /// null-separated string ending in two nulls, and the matching _Event interfaces
        /// implemented here expose them as managed events. Every member must keep exactly the
        /// signature of its IDdsMethods counterpart.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void AddDgmObj([In()] System.Guid clsid, [In()] bool fVisible, 
            [MarshalAs(UnmanagedType.IUnknown)] out object ppIDdsDiagramObject);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        public extern virtual object AddDgmObj2([In()] System.Guid clsid, [In()] int x, [In()] int y, 
            [In()] bool fVisible);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        public extern virtual object AddDgmObj3([In()] System.Guid clsid, [In()] int x, [In()] int y, 
            [In()] int Width, [In()] int Height, [In()] bool fVisible);
        
        /// <summary>
        /// Same contract as the interface member: the int is the native final out value, and the
        /// rgClsIds reference plus cDgmObjs is what the callee receives.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual int AddDgmObjs([In()] ref System.Guid rgClsIds, [In()] int cDgmObjs, 
            [In()] bool fVisible, [MarshalAs(UnmanagedType.IUnknown)] out object rgpReturnedObjs);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void DeleteDgmObj([In()] [MarshalAs(UnmanagedType.IUnknown)] object pIDdsDiagramObject);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void DeleteDgmObjs([In()] [MarshalAs(UnmanagedType.IUnknown)] object pIDdsDiagramObjects);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void LayoutDiagram([In()] bool fEntireDiagramLayout);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void LayoutDiagram2([In()] [MarshalAs(UnmanagedType.IUnknown)] ref object rgpIDdsDiagramObject, 
            [In()] int cDiagramObjects);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void Obsolete1([In()] [MarshalAs(UnmanagedType.IUnknown)] object pIDdsDiagramObject);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void DoMove([In()] int x, [In()] int y);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void DoDragConnector();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void SelectAll([In()] int DdsSelectFlag);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void DeselectAll();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void DeselectByType([In()] int DdsSelectFlag);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void CenterDiagram([In()] [MarshalAs(UnmanagedType.IUnknown)] object pUnk_IDdsDiagramObject, 
            [In()] int lZoomFactor);
        
        /// <summary>
        /// The short flag is passed through as the given number, not as a VARIANT_BOOL like the
        /// bool parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void SetDirty([In()] short fDirtyFlag);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void DoClipboardCopy();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void DoClipboardPaste();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void LockCanvas([In()] bool fLock);

        /// <summary>
        /// The ref coordinates are rewritten in place, so the caller's variables change after the
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void SnapPointToGrid([In()] [Out()] ref int pptx, 
            [In()] [Out()] ref int ppty);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void SnapPointAlways([In()] [Out()] ref int pptx, 
            [In()] [Out()] ref int ppty);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void SnapXToGrid([In()] [Out()] ref int px);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void SnapYToGrid([In()] [Out()] ref int py);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void ZoomToFit([In()] int nMinZoom, [In()] int nMaxZoom, [In()] int nBorderPercent, 
            [In()] bool fSelectedObjs);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void DeleteAllDgmObjs();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void RefreshViewNotification();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void FreezeDiagram([In()] bool fFreeze);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void OnSetFocus();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void FlushSelectChangeQueue();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void PrintDiagram();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void GetHwnd(out int pHwnd);
        
        /// <summary>
        /// The argument must implement IDdsDiagramObject, since it is marshaled as that interface
        /// and not as IUnknown.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void GetControlZOrder([In()] [MarshalAs(UnmanagedType.Interface)] IDdsDiagramObject pObject, 
            out int plZOrder);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void GetActiveControl([MarshalAs(UnmanagedType.Interface)] out IDdsDiagramObject pActiveObject);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void GetControls([MarshalAs(UnmanagedType.Interface)] out IDdsDiagramObjects pObjects);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void GetClientHeight(out int pInsideHeight);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void GetClientWidth(out int pInsideWidth);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void GetScrollLeft(out int pScrollLeft);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void GetScrollTop(out int pScrollTop);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void GetSelected([MarshalAs(UnmanagedType.Interface)] out IDdsDiagramObjects pSelected);

        /// <summary>
        /// pPoint crosses as a raw pointer that the marshaler does not touch, so the caller keeps
        /// it valid for the duration of the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void LayoutDiagram3([In()] [MarshalAs(UnmanagedType.IUnknown)] ref object rgpIDdsDiagramObject, 
            [In()] int cDiagramObjects, [In()] System.IntPtr pPoint);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void LayoutDiagramFindWhiteSpace([In()] [MarshalAs(UnmanagedType.IUnknown)] ref object rgpIDdsDiagramObject, 
            [In()] int cDiagramObjects);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void PinObjForNextLayout([In()] [MarshalAs(UnmanagedType.IUnknown)] object pIDdsDiagramObject);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void SetScrollLeft([In()] int lScrollLeft);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void SetScrollTop([In()] int lScrollTop);

        /// <summary>
        /// The string is marshaled to a BSTR only for the duration of the call, and the annotation
        /// control returns through the out parameter as IUnknown.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void AddAnnotation([In()] int lScreenX, [In()] int lScreenY, 
            [In()] [MarshalAs(UnmanagedType.BStr)] string bstrInitialText, 
            [MarshalAs(UnmanagedType.IUnknown)] out object ppUnkAnnotationControl);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void DeleteAllAnnotations();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void GetViewPageBreaks(out bool pfViewPageBreaks);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void SetViewPageBreaks([In()] bool fViewPageBreaks);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void ResetPageBreaks();

        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void PrintDiagramNoDialog();

        /// <summary>
        /// As with every member of this class, a failing HRESULT from the native method is thrown
        /// as an exception rather than returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public extern virtual void PrintSetup();
    }
}
