/*
 * Declares the managed side of a COM animation runtime. It has enums whose integer values are
 * passed to COM methods, three coclass wrappers for a view and two viewer controls, and the
 * bind-context interface IBindCtx. None of the classes hold managed state or have managed method
 * bodies. Each method is extern with InternalCall, so the runtime forwards the call and its
 * marshaled arguments to the COM object. No argument is checked on the managed side, and the
 * managed side enforces no order of calls.
 */
namespace DirectAnimation
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    /// <summary>
    /// This enumerated type specifies the end styles for the stroke.
    /// The end styles add points to the stroke outline to extend the
    /// stroke at each end.
    /// </summary>
    public enum DA_END_STYLE
    {
        // Don't add extra points.
        DAEndFlat = 0,

        // Add points to extend the stroke area.
        DAEndSquare = 1,

        // Add points for a nice round end.
        DAEndRound = 2,
    }

    /// <summary>
    /// This enum uses the same three end-style names as DA_END_STYLE but numbers them differently:
    /// round is 0 here and 2 there, and flat is 2 here and 0 there. Casting one enum to the other
    /// by integer value therefore turns ENDSTYLE_ROUND into DAEndFlat. Convert between them by name
    /// instead.
    /// </summary>
    public enum DA_ENDSTYLE_ENUM
    {
        ENDSTYLE_ROUND = 0,
        ENDSTYLE_SQUARE = 1,
        ENDSTYLE_FLAT = 2,
    }

    /// <summary>
    /// This enumerated type specifies the possible join combinations.
    /// The join style adds extra points to the stroke outline to
    /// provide a join to the next segment.
    /// </summary>

    public enum DA_JOIN_STYLE
    {
        // A bevel style join
        DAJoinBevel = 0,

        // A round style join
        DAJoinRound = 1,

        // A miter style join
        DAJoinMiter = 2,
    }

    /// <summary>
    /// Only miter has the same value (2) here as in DA_JOIN_STYLE. Round and bevel swap places, so
    /// an integer cast of JOINSTYLE_ROUND (0) gives DAJoinBevel.
    /// </summary>
    public enum DA_JOINSTYLE_ENUM
    {
        JOINSTYLE_ROUND = 0,
        JOINSTYLE_BEVEL = 1,
        JOINSTYLE_MITER = 2,
    }

    /// <summary>
    /// This enumerated type specifies a default dashstyle of solid,
    /// or selects user defined dash and space lengths to define a
    /// dash pattern.
    /// </summary>
    public enum DA_DASH_STYLE
    {
        // No dash pattern - same as solid.
        DAEmpty = 0,

        // Solid stroke pattern.
        DASolid = 1,

        // User defined stroke pattern.
        DADash = 2,
    }

    /// <summary>
    /// Solid is 0 here, but 0 in DA_DASH_STYLE is DAEmpty and solid there is 1. An integer cast of
    /// DASHSTYLE_SOLID into DA_DASH_STYLE therefore gives DAEmpty. The six members are named
    /// patterns running from 0 to 5, with no user-defined pattern value.
    /// </summary>
    public enum DA_DASHSTYLE_ENUM
    {
        DASHSTYLE_SOLID = 0,
        DASHSTYLE_DASH = 1,
        DASHSTYLE_DOT = 2,
        DASHSTYLE_DASHDOT = 3,
        DASHSTYLE_DASHDOTDOT = 4,
        DASHSTYLE_NULL = 5,
    }

    /// <summary>
    /// This enum defines the source for the millisecond timer used
    /// by Direct Animation.  All of Direct Animation's time information
    /// will be relative to a millisecond timer obtained from one of the
    /// these sources.
    /// </summary>
    public enum DA_TIMER_SOURCE
    {

        // Query the machine for a multimedia millisecond timer.
        DAMultimediaTimer = 0,

        // Query the host Container for its millisecond timer.
        DAContainerTimer = 1,

        // Query Direct Animation for a windows millisecond timer.
        DAWMTimer = 2,
    }


    /// <summary>
    /// This enumerated type allows customization of the QUALITY section
    /// of the ImageMetadata structure. The ImageMetadata structure tells
    /// us the recommended operating characteristics for an image.  These
    /// enumeration values overide the recommended settings in the Image.
    /// </summary>

    public enum DA_IMAGE_QUALITY_FLAGS
    {
        /// <summary>
        /// Each member is a distinct power of two, and each feature owns an adjacent ON/OFF pair of
        /// bits, so values combine with bitwise OR. For example, DAQUAL_AA_TEXT_ON |
        /// DAQUAL_AA_LINES_OFF is 1 | 8 = 9. The enum has no [Flags] attribute, so ToString on such
        /// a combined value prints the number rather than the member names.
        /// </summary>
        DAQUAL_AA_TEXT_ON = 1,
        DAQUAL_AA_TEXT_OFF = 2,
        DAQUAL_AA_LINES_ON = 4,
        DAQUAL_AA_LINES_OFF = 8,
        DAQUAL_AA_SOLIDS_ON = 16,
        DAQUAL_AA_SOLIDS_OFF = 32,
        DAQUAL_AA_CLIP_ON = 64,
        DAQUAL_AA_CLIP_OFF = 128,
        DAQUAL_MSHTML_COLORS_ON = 256,
        DAQUAL_MSHTML_COLORS_OFF = 512,
        DAQUAL_QUALITY_TRANSFORMS_ON = 1024,
        DAQUAL_QUALITY_TRANSFORMS_OFF = 2048
    }

    /// <summary>
    /// This enumerated type defines the values for the flags field in
    /// IDA2View::GetInvalidatedRects.
    /// </summary>

    public enum DA_INVALIDATED_RECTS_FLAGS
    {

        // Default.  Output a "super set" rect which encompasses all the
        // dirty regions.
        DAINVRECT_MERGE_BOXES = 0x00000001,
    }

    /// <summary>
    /// ComImport with this GUID makes `new DAViewClass()` create the COM object rather than a
    /// managed one, and ClassInterfaceType.None exposes no generated class interface. The
    /// ComSourceInterfaces string lists event interfaces in the usual null-separated,
    /// double-null-terminated form, naming _IDAViewEvents as the source. Through
    /// _IDAViewEvents_Event, managed handlers can subscribe to that source.
    /// </summary>
    [ComImport(), Guid("283807B5-2C60-11D0-A31D-00AA00B92C03"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("DirectAnimation._IDAViewEvents\0\0")]
    public class DAViewClass : IDA3View, DAView, _IDAViewEvents_Event
    {

        // Methods:
        [DispId(1610743809), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool Tick([In] double simTime);
        [DispId(1610743810), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Render();
        /// <summary>
        /// This returns an int, and RemoveRunningBvr takes an int id, so hold on to the returned
        /// value if the behavior may need removing later.
        /// </summary>
        [DispId(1610743811), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern int AddBvrToRun([In, MarshalAs(UnmanagedType.Interface)] DABehavior bvr);
        [DispId(1610743812), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RemoveRunningBvr([In] int id);
        [DispId(1610743813), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void StartModel([In, MarshalAs(UnmanagedType.Interface)] IDAImage pImage, [In, MarshalAs(UnmanagedType.Interface)] DASound pSound, [In] double startTime);
        [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void StopModel();
        /// <summary>
        /// set_DC and get_DC carry the same DispId, which makes them the put and get halves of one
        /// COM property. The setter takes a _RemotableHandle by ref, while the getter returns a raw
        /// IntPtr, so a value read back cannot be passed straight to the setter.
        /// </summary>
        [DispId(1610743819), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_DC([In, ComAliasName("DirectAnimation.wireHDC")] ref _RemotableHandle DC);
        [DispId(1610743819), MethodImpl(MethodImplOptions.InternalCall)][return: ComAliasName("DirectAnimation.wireHDC")]
        public virtual extern IntPtr get_DC();
        /// <summary>
        /// SetViewport, SetClipRect and RePaint all take four ints in the same order: xPos, yPos,
        /// then w and h. An example call is (0, 0, 640, 480).
        /// </summary>
        [DispId(1610743823), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetViewport([In] int xPos, [In] int yPos, [In] int w, [In] int h);
        [DispId(1610743824), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetClipRect([In] int xPos, [In] int yPos, [In] int w, [In] int h);
        [DispId(1610743825), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RePaint([In] int xPos, [In] int yPos, [In] int w, [In] int h);
        [DispId(1610743826), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PaletteChanged([In] bool bNew);
        /// <summary>
        /// The input methods OnMouseMove, OnMouseButton, OnKey and OnMouseLeave all begin with a
        /// double `when`. The mouse and key methods pass their modifier state as a single byte, and
        /// OnMouseButton passes its button as a byte too.
        /// </summary>
        [DispId(1610743831), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void OnMouseMove([In] double when, [In] int xPos, [In] int yPos, [In] byte modifiers);
        [DispId(1610743832), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void OnMouseButton([In] double when, [In] int xPos, [In] int yPos, [In] byte button, [In] bool bPressed, [In] byte modifiers);
        [DispId(1610743833), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void OnKey([In] double when, [In] int key, [In] bool bPressed, [In] byte modifiers);
        [DispId(1610743834), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void OnFocus([In] bool bHasFocus);
        /// <summary>
        /// prcBounds is marked [In] and passed by ref, so the marshaler sends the rectangle's
        /// address in one direction only. ptLoc is copied by value.
        /// </summary>
        [DispId(1610743836), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern uint QueryHitPoint([In] uint dwAspect, [In] ref tagRECT prcBounds, [In] tagPOINT ptLoc, [In] int lCloseHint);
        /// <summary>
        /// Because of TypeLibFuncFlags.FRestricted, the type library hides this method from
        /// scripting callers. Since cookies, points and prcBounds are ref parameters, the marshaler
        /// passes the address of one managed variable for each, with the int s passed alongside.
        /// </summary>
        [DispId(1610809344), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        public virtual extern int QueryHitPointEx([In] int s, [ComAliasName("DirectAnimation.ULONG_PTR")] ref uint cookies, ref double points, [In] ref tagRECT prcBounds, [In] tagPOINT ptLoc);
        /// <summary>
        /// This takes the same arguments as StartModel plus a trailing uint dwFlags.
        /// </summary>
        [DispId(1610809345), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void StartModelEx([In, MarshalAs(UnmanagedType.Interface)] IDAImage pImage, [In, MarshalAs(UnmanagedType.Interface)] DASound pSound, [In] double startTime, [In] uint dwFlags);
        /// <summary>
        /// Both results come back as bare IUnknown references wrapped in managed objects. Cast them
        /// to the needed COM interface before use.
        /// </summary>
        [DispId(1610809346), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetDDD3DRM([MarshalAs(UnmanagedType.IUnknown)] out object directDraw, [MarshalAs(UnmanagedType.IUnknown)] out object d3drm);
        [DispId(1610809347), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetRMDevice([MarshalAs(UnmanagedType.IUnknown)] out object d3drmDevice, out uint sequenceNumber);
        /// <summary>
        /// Flags is a uint, so values from DA_INVALIDATED_RECTS_FLAGS need a cast:
        /// (uint)DAINVRECT_MERGE_BOXES is 1. pRects is passed by ref, so the marshaler passes the
        /// address of one tagRECT variable, and the int s is passed alongside it.
        /// </summary>
        [DispId(1610809348), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        public virtual extern int GetInvalidatedRects([In] uint Flags, [In] int s, ref tagRECT pRects);
        [DispId(1610874880), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Pause();
        [DispId(1610874881), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Resume();
        [DispId(1610874882), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void OnMouseLeave([In] double when);
        /// <summary>
        /// Like DC, Window2 is a property formed by a setter and getter that share a DispId. The
        /// setter takes a _RemotableHandle by ref, and the getter returns an IntPtr.
        /// </summary>
        [DispId(1610874883), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void set_Window2([In, ComAliasName("DirectAnimation.wireHWND")] ref _RemotableHandle hwnd);
        [DispId(1610874883), MethodImpl(MethodImplOptions.InternalCall)][return: ComAliasName("DirectAnimation.wireHWND")]
        public virtual extern IntPtr get_Window2();
    }

    [ComImport(), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("B6FFC24C-7E13-11D0-9B47-00C04FC2F51D"), ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("DirectAnimation._IDAViewerControlEvents\0\0")]
    public partial class DAViewerControlClass : IDA3ViewerControl, DAViewerControl, _IDAViewerControlEvents_Event
    {

        // Methods:
        [DispId(1610743820), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddBehaviorToRun([In, MarshalAs(UnmanagedType.Interface)] DABehavior pBehavior);
        /// <summary>
        /// This class is also a ComImport coclass with its own GUID. Its event source, named in
        /// ComSourceInterfaces, is _IDAViewerControlEvents. Its Tick takes no arguments and returns
        /// nothing, unlike DAViewClass.Tick, which takes a double and returns a bool.
        /// </summary>
        [DispId(1610743821), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Start();
        [DispId(1610743827), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RegisterErrorHandler([In, MarshalAs(UnmanagedType.BStr)] string scriptlet);
        /// <summary>
        /// val is marshaled as a VARIANT (UnmanagedType.Struct), so a boxed int arrives as a
        /// VARIANT holding an integer. GetPreference reverses this, unwrapping the returned VARIANT
        /// into a managed object keyed by the same BSTR name.
        /// </summary>
        [DispId(1610809344), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetPreference([In, MarshalAs(UnmanagedType.BStr)] string pref, [In, MarshalAs(UnmanagedType.Struct)] object val);
        [DispId(1610809345), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetPreference([In, MarshalAs(UnmanagedType.BStr)] string pref);
        [DispId(1610874880), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Stop();
        [DispId(1610874881), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Pause();
        [DispId(1610874882), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Resume();
        [DispId(1610874883), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Tick();
    }

    [ComImport(), TypeLibType(TypeLibTypeFlags.FCanCreate), ComSourceInterfaces("DirectAnimation._IDAViewerControlEvents\0\0"), Guid("69AD90EF-1C20-11D1-8801-00C04FC29D46"), ClassInterface(ClassInterfaceType.None)]
    public partial class DAViewerControlWindowedClass : IDA3ViewerControlWindowed, DAViewerControlWindowed, _IDAViewerControlEvents_Event
    {

        // Methods:
        [DispId(1610743820), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AddBehaviorToRun([In, MarshalAs(UnmanagedType.Interface)] DABehavior pBehavior);
        [DispId(1610743821), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Start();
        [DispId(1610743827), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RegisterErrorHandler([In, MarshalAs(UnmanagedType.BStr)] string scriptlet);
        /// <summary>
        /// The method names match DAViewerControlClass, but SetPreference, GetPreference, Stop,
        /// Pause, Resume and Tick carry different DispIds here. Late-bound callers must therefore
        /// use the DispIds of the class they actually hold.
        /// </summary>
        [DispId(1610874880), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetPreference([In, MarshalAs(UnmanagedType.BStr)] string pref, [In, MarshalAs(UnmanagedType.Struct)] object val);
        [DispId(1610874881), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetPreference([In, MarshalAs(UnmanagedType.BStr)] string pref);
        [DispId(1610940416), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Stop();
        [DispId(1610940417), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Pause();
        [DispId(1610940418), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Resume();
        [DispId(1610940419), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Tick();
    }
    /// <summary>
    /// Interface IBindCtx
    /// </summary>
    [ComImport()]
    [Guid("0000000E-0000-0000-C000-000000000046")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IBindCtx
    {
        /// <summary>
        /// InterfaceIsIUnknown means calls bind by vtable slot in declaration order, not by name or
        /// DispId. Reordering, inserting or removing a method shifts every later slot and sends
        /// calls to the wrong native function.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RegisterObjectBound([In, MarshalAs(UnmanagedType.IUnknown)] object punk);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RevokeObjectBound([In, MarshalAs(UnmanagedType.IUnknown)] object punk);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ReleaseBoundObjects();
        /// <summary>
        /// The option struct is marked [In] and passed by ref, so changes the callee makes to it
        /// are not copied back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteSetBindOptions([In] ref tagBIND_OPTS2 pbindopts);
        /// <summary>
        /// [In, Out] copies the struct to native code and copies the filled-in struct back into the
        /// caller's variable when the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteGetBindOptions([In, Out] ref tagBIND_OPTS2 pbindopts);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetRunningObjectTable([MarshalAs(UnmanagedType.Interface)] out IRunningObjectTable pprot);
        /// <summary>
        /// The key is marshaled as a null-terminated UTF-16 string (LPWStr). GetObjectParam and
        /// RevokeObjectParam look up or remove the object by the same key.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RegisterObjectParam([In, MarshalAs(UnmanagedType.LPWStr)] string pszKey, [In, MarshalAs(UnmanagedType.IUnknown)] object punk);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetObjectParam([In, MarshalAs(UnmanagedType.LPWStr)] string pszKey, [MarshalAs(UnmanagedType.IUnknown)] out object ppunk);
        /// <summary>
        /// The out parameter receives an enumerator over strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void EnumObjectParam([MarshalAs(UnmanagedType.Interface)] out IEnumString ppenum);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RevokeObjectParam([In, MarshalAs(UnmanagedType.LPWStr)] string pszKey);
    }
}
