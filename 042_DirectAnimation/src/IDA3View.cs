/*
 * Declares the managed side of a dual COM interface whose implementation lives in an unmanaged
 * object, so every call goes through a runtime-callable wrapper, either early-bound through the
 * vtable or late-bound through IDispatch by the DispIds shown. It extends IDA2View with groups of
 * operations: advancing and drawing frames, adding and removing running behaviors, starting and
 * stopping a model, device-context and window handles, viewport, clipping and repaint areas, input
 * events, and hit testing. Disabling warnings 108 and 114 silences the C# member-hiding warnings
 * that same-named inherited members would raise, and the restore at the end keeps that to this
 * file.
 */
#pragma warning disable 108
#pragma warning disable 114
namespace DirectAnimation {
    
    
    /// <summary>
    /// ComImport with this Guid ties the interface to one COM interface identifier, so a cast
    /// queries the object for exactly this IID and fails if the Guid is changed. Vtable slots
    /// follow declaration order after the base interface's, so members must not be reordered,
    /// inserted or removed.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("D5570790-57E2-11D2-933F-00A0C9B72D4D")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(4176))]
    [System.Runtime.InteropServices.ComConversionLossAttribute()]
    public interface IDA3View : IDA2View {
        
        /// <summary>
        /// PreserveSig is not set, so a failing HRESULT from the object is thrown as an exception
        /// and the bool comes from the retval slot; the same holds for every value-returning method
        /// here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        bool Tick(
                        [System.Runtime.InteropServices.InAttribute()] double simTime);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        void Render();
        
        /// <summary>
        /// The behavior crosses as a COM interface pointer, not a copy; the int result has the same
        /// type as the id parameter of RemoveRunningBvr.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        int AddBvrToRun(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.InAttribute()] DABehavior bvr);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        void RemoveRunningBvr(
                        [System.Runtime.InteropServices.In] int id);
        
        /// <summary>
        /// StartModelEx takes these same three arguments plus a uint flags word.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        void StartModel(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] IDAImage pImage, 
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DASound pSound, 
                        [System.Runtime.InteropServices.In] double startTime);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        void StopModel();
        
        /// <summary>
        /// get_DC and set_DC share one DispId, which is how IDispatch pairs a property's getter and
        /// setter; here they stay two plain methods, not a C# property. ComAliasName only records
        /// the type-library handle name and does not change marshaling.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [return: System.Runtime.InteropServices.ComAliasName("DirectAnimation.wireHDC")]
        System.IntPtr get_DC();
        
        /// <summary>
        /// The setter takes the handle as a _RemotableHandle by reference while the getter returns
        /// an IntPtr, so a caller must fill a _RemotableHandle rather than pass the getter's value
        /// straight back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        void set_DC(
                        [System.Runtime.InteropServices.ComAliasName("DirectAnimation.wireHDC")] [System.Runtime.InteropServices.InAttribute()] ref _RemotableHandle DC);
        
        /// <summary>
        /// SetViewport, SetClipRect and RePaint each take a rectangle as four ints named for an
        /// origin, a width and a height, not two corners.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        void SetViewport(
                        [System.Runtime.InteropServices.In] int xPos, 
                        [System.Runtime.InteropServices.In] int yPos, 
                        [System.Runtime.InteropServices.In] int w, 
                        [System.Runtime.InteropServices.In] int h);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        void SetClipRect(
                        [System.Runtime.InteropServices.In] int xPos, 
                        [System.Runtime.InteropServices.In] int yPos, 
                        [System.Runtime.InteropServices.In] int w, 
                        [System.Runtime.InteropServices.In] int h);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        void RePaint(
                        [System.Runtime.InteropServices.In] int xPos, 
                        [System.Runtime.InteropServices.In] int yPos, 
                        [System.Runtime.InteropServices.In] int w, 
                        [System.Runtime.InteropServices.In] int h);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        void PaletteChanged(
                        [System.Runtime.InteropServices.In] bool bNew);
        
        /// <summary>
        /// The when argument is a double like Tick's simTime; modifiers arrives as a single byte.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        void OnMouseMove(
                        [System.Runtime.InteropServices.In] double when, 
                        [System.Runtime.InteropServices.In] int xPos, 
                        [System.Runtime.InteropServices.In] int yPos, 
                        [System.Runtime.InteropServices.In] byte modifiers);
        
        /// <summary>
        /// Button and modifiers are each one byte, and bPressed tells press from release in one
        /// method.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        void OnMouseButton(
                        [System.Runtime.InteropServices.In] double when, 
                        [System.Runtime.InteropServices.In] int xPos, 
                        [System.Runtime.InteropServices.In] int yPos, 
                        [System.Runtime.InteropServices.In] byte button, 
                        [System.Runtime.InteropServices.In] bool bPressed, 
                        [System.Runtime.InteropServices.In] byte modifiers);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        void OnKey(
                        [System.Runtime.InteropServices.In] double when, 
                        [System.Runtime.InteropServices.In] int key, 
                        [System.Runtime.InteropServices.In] bool bPressed, 
                        [System.Runtime.InteropServices.In] byte modifiers);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        void OnFocus(
                        [System.Runtime.InteropServices.In] bool bHasFocus);
        
        /// <summary>
        /// The bounds rectangle goes by reference while the point goes by value, so only the
        /// rectangle is passed as a pointer to the caller's struct.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743836)]
        uint QueryHitPoint(
                        [System.Runtime.InteropServices.In] uint dwAspect, 
                        [System.Runtime.InteropServices.In] ref DirectAnimation.tagRECT prcBounds, 
                        [System.Runtime.InteropServices.In] DirectAnimation.tagPOINT ptLoc, 
                        [System.Runtime.InteropServices.In] int lCloseHint);
        
        /// <summary>
        /// TypeLibFunc flag 1 is FRestricted in TypeLibFuncFlags. cookies and points are ref
        /// parameters, so the object receives pointers to the caller's variables and may write
        /// through them; the int result is returned directly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        int QueryHitPointEx(
                        [System.Runtime.InteropServices.In] int s, 
                        [System.Runtime.InteropServices.ComAliasName("DirectAnimation.ULONG_PTR")] ref uint cookies, 
                        ref double points, 
                        [System.Runtime.InteropServices.In] ref DirectAnimation.tagRECT prcBounds, 
                        [System.Runtime.InteropServices.In] DirectAnimation.tagPOINT ptLoc);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        void StartModelEx(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] IDAImage pImage, 
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.In] DASound pSound, 
                        [System.Runtime.InteropServices.In] double startTime, 
                        [System.Runtime.InteropServices.In] uint dwFlags);
        
        /// <summary>
        /// Both results arrive as IUnknown, so the caller receives generic wrappers and must cast
        /// them to whatever interface it needs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        void GetDDD3DRM(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] out object directDraw, 
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] out object d3drm);
        
        /// <summary>
        /// The device comes back as IUnknown and the sequence number as a uint through out
        /// parameters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        void GetRMDevice(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] out object d3drmDevice, 
                        out uint sequenceNumber);
        
        /// <summary>
        /// Also restricted; pRects is a ref to a tagRECT, so the object gets a pointer to the
        /// caller's storage, with s and Flags passed by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1)))]
        int GetInvalidatedRects(
                        [System.Runtime.InteropServices.In] uint Flags, 
                        [System.Runtime.InteropServices.In] int s, 
                        ref DirectAnimation.tagRECT pRects);

        [System.Runtime.InteropServices.DispIdAttribute(1610874880)]
        void Pause();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610874881)]
        void Resume();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610874882)]
        void OnMouseLeave(
                        [System.Runtime.InteropServices.In] double when);
        
        /// <summary>
        /// get_Window2 and set_Window2 share one DispId as a getter/setter pair and follow the same
        /// IntPtr and _RemotableHandle split as the DC pair.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610874883)]
        [return: System.Runtime.InteropServices.ComAliasName("DirectAnimation.wireHWND")]
        System.IntPtr get_Window2();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610874883)]
        void set_Window2(
                        [System.Runtime.InteropServices.ComAliasName("DirectAnimation.wireHWND")] [System.Runtime.InteropServices.In] ref _RemotableHandle hwnd);
    }
}
#pragma warning restore 108
#pragma warning restore 114
