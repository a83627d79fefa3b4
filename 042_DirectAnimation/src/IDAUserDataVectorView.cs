/*
 * Declares managed COM interop views of five DirectAnimation interfaces so that managed code can
 * call native objects: a user-data behavior, 2-D and 3-D vector behaviors, a view that handles
 * ticking, rendering, viewport and input events, and a view site that receives status text. Every
 * method is an InternalCall stub with no managed body, so the runtime forwards each call to the
 * native object's vtable slot, which follows declaration order. The DispId values serve late-bound
 * IDispatch callers. The three behavior interfaces repeat the shared behavior members first and
 * then append their own. Values cross the boundary as BSTR strings, interface pointers, numbers or
 * small structs.
 */
namespace DirectAnimation
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Adds nothing beyond the behavior set. The fourteen members below are redeclared from
    /// IDABehavior because a ComImport interface's vtable is built only from its own declarations,
    /// placed after the IUnknown and IDispatch slots of the default dual layout. Dropping or
    /// reordering any member would send calls to the wrong native slot.
    /// </summary>
    [ComImport, 
    Guid("AF868305-AB0B-11D0-876A-00C04FC29D46"), TypeLibType((short) 0x1050)]
    public interface IDAUserData : IDABehavior
    {
        /// <summary>
        /// The return is marshalled as a BSTR and arrives as a managed string, so callers never
        /// handle the native string themselves.
        /// </summary>
        [DispId(1610743808), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        /// <summary>
        /// Parameters typed DABehavior or DANumber go across as COM interface pointers because of
        /// MarshalAs Interface, never as managed objects.
        /// </summary>
        [DispId(1610743809), MethodImpl(MethodImplOptions.InternalCall)]
        void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(1610743810), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [DispId(1610743811), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [DispId(1610743812), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        /// <summary>
        /// These three members switch to a behavior, a number or a string. They carry separate
        /// names because COM methods cannot be overloaded, and each keeps its own slot and dispatch
        /// id.
        /// </summary>
        [DispId(1610743813), MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchTo([In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(1610743815), MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        /// <summary>
        /// Duration takes a fixed double, while DurationAnim takes a DANumber. The same double
        /// versus DANumber pairing recurs for the vector Mul and Div members.
        /// </summary>
        [DispId(1610743817), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([In] double Duration);
        [DispId(1610743818), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        /// <summary>
        /// Repeat takes an explicit int count. RepeatForever is a separate parameterless slot
        /// rather than a special count value.
        /// </summary>
        [DispId(1610743819), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [DispId(1610743820), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        /// <summary>
        /// The caller chooses whether to block through bBlock. The result is a plain bool.
        /// </summary>
        [DispId(1610743821), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsReady([In] bool bBlock);
    }

    /// <summary>
    /// Begins with the same fourteen behavior slots, in the same order as IDAUserData. Only after
    /// them come the vector operations, whose dispatch ids use the separate 1610809346 series, so
    /// they never clash with the shared ones.
    /// </summary>
    [ComImport, 
    Guid("C46C1BC9-3C52-11D0-9200-848C1D000000"), TypeLibType((short) 0x1050)]
    public interface IDAVector2 : IDABehavior
    {
        [DispId(1610743808), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        [DispId(1610743809), MethodImpl(MethodImplOptions.InternalCall)]
        void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(1610743810), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [DispId(1610743811), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [DispId(1610743812), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(1610743813), MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchTo([In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(1610743815), MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [DispId(1610743817), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([In] double Duration);
        [DispId(1610743818), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [DispId(1610743819), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [DispId(1610743820), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        [DispId(1610743821), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// Each vector operation returns a DAVector2 interface pointer, so the calls can be chained
        /// on the result.
        /// </summary>
        [DispId(1610809346), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Normalize();
        /// <summary>
        /// Scalar multiply and divide each come in two forms: the Anim form takes a DANumber
        /// interface and the plain form takes a double.
        /// </summary>
        [DispId(1610809347), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 MulAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber scalar);
        [DispId(1610809348), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Mul([In] double scalar);
        [DispId(1610809349), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 DivAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber scalar);
        [DispId(1610809350), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Div([In] double scalar);
        /// <summary>
        /// The dispatch id 1610809355 is not consecutive with the ids just above it, so it has to
        /// be kept exactly as written for late-bound calls to reach this member.
        /// </summary>
        [DispId(1610809355), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector2 Transform([In, MarshalAs(UnmanagedType.Interface)] DATransform2 xf);
    }

    /// <summary>
    /// Mirrors IDAVector2 slot for slot. The differences are that results are DAVector3 and that
    /// Transform takes a DATransform3 under dispatch id 1610809357.
    /// </summary>
    [ComImport, 
    Guid("C46C1BD9-3C52-11D0-9200-848C1D000000"), TypeLibType((short) 0x1050)]
    public interface IDAVector3 : IDABehavior
    {
        /// <summary>
        /// Splitting the attributes over two lines has no effect on marshalling.
        /// </summary>
        [DispId(1610743808), MethodImpl(MethodImplOptions.InternalCall)] 
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        [DispId(1610743809), MethodImpl(MethodImplOptions.InternalCall)]
        void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(1610743810), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [DispId(1610743811), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [DispId(1610743812), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(1610743813), MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchTo([In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(1610743815), MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [DispId(1610743816), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [DispId(1610743817), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([In] double Duration);
        [DispId(1610743818), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [DispId(1610743819), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [DispId(1610743820), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        [DispId(1610743821), MethodImpl(MethodImplOptions.InternalCall)]
        bool IsReady([In] bool bBlock);
        [DispId(1610809346), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Normalize();
        [DispId(1610809347), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 MulAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber scalar);
        [DispId(1610809348), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Mul([In] double scalar);
        [DispId(1610809349), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 DivAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber scalar);
        [DispId(1610809350), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Div([In] double scalar);
        /// <summary>
        /// Keep this member last. Its vtable position, not its dispatch id, is what early-bound
        /// calls rely on.
        /// </summary>
        [DispId(1610809357), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)]
        DAVector3 Transform([In, MarshalAs(UnmanagedType.Interface)] DATransform3 xf);
    }

    /// <summary>
    /// Does not derive from IDABehavior, so its own slots start directly with Tick.
    /// ComConversionLoss records that some type-library information could not be expressed in these
    /// managed signatures.
    /// </summary>
    [ComImport, 
    Guid("283807B4-2C60-11D0-A31D-00AA00B92C03"), ComConversionLoss, TypeLibType((short) 0x1050)]
    public interface IDAView
    {
        /// <summary>
        /// Tick takes a simulation time as a double and reports a bool. Render is a separate
        /// parameterless call.
        /// </summary>
        [DispId(1610743809), MethodImpl(MethodImplOptions.InternalCall)]
        bool Tick([In] double simTime);
        [DispId(1610743810), MethodImpl(MethodImplOptions.InternalCall)]
        void Render();
        /// <summary>
        /// The int id returned here is the handle that RemoveRunningBvr expects, so callers must
        /// keep it to stop that behavior later.
        /// </summary>
        [DispId(1610743811), MethodImpl(MethodImplOptions.InternalCall)]
        int AddBvrToRun([In, MarshalAs(UnmanagedType.Interface)] DABehavior bvr);
        [DispId(1610743812), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveRunningBvr([In] int id);
        /// <summary>
        /// Starts from an image interface, a sound interface and a start time. StopModel is the
        /// matching parameterless call.
        /// </summary>
        [DispId(1610743813), MethodImpl(MethodImplOptions.InternalCall)]
        void StartModel([In, MarshalAs(UnmanagedType.Interface)] IDAImage pImage, [In, MarshalAs(UnmanagedType.Interface)] DASound pSound, [In] double startTime);
        [DispId(1610743814), MethodImpl(MethodImplOptions.InternalCall)]
        void StopModel();
        /// <summary>
        /// SpecialName and the shared dispatch id 1610743819 mark get_DC and set_DC as the two
        /// accessors of one DC property. The getter yields a raw IntPtr, but the setter needs a
        /// _RemotableHandle passed by reference, so callers must build that struct themselves; both
        /// sides carry the wireHDC alias.
        /// </summary>
        [return: ComAliasName("DirectAnimation.wireHDC")]
        [SpecialName, DispId(1610743819), MethodImpl(MethodImplOptions.InternalCall)]
        IntPtr get_DC();
        /// <summary>
        /// The handle is passed by ref, so the setter receives a pointer to the caller's struct
        /// rather than a copy of the handle value.
        /// </summary>
        [SpecialName, DispId(1610743819), MethodImpl(MethodImplOptions.InternalCall)]
        void set_DC(
        [In, ComAliasName("DirectAnimation.wireHDC")] ref _RemotableHandle DC);
        /// <summary>
        /// SetViewport, SetClipRect and RePaint all take the same x, y, width and height as four
        /// ints, not a rectangle struct.
        /// </summary>
        [DispId(1610743823), MethodImpl(MethodImplOptions.InternalCall)]
        void SetViewport([In] int xPos, [In] int yPos, [In] int w, [In] int h);
        [DispId(1610743824), MethodImpl(MethodImplOptions.InternalCall)]
        void SetClipRect([In] int xPos, [In] int yPos, [In] int w, [In] int h);
        [DispId(1610743825), MethodImpl(MethodImplOptions.InternalCall)]
        void RePaint([In] int xPos, [In] int yPos, [In] int w, [In] int h);
        [DispId(1610743826), MethodImpl(MethodImplOptions.InternalCall)]
        void PaletteChanged([In] bool bNew);
        /// <summary>
        /// Each input call carries its event time as a double, and modifier state packed into one
        /// byte.
        /// </summary>
        [DispId(1610743831), MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseMove([In] double when, [In] int xPos, [In] int yPos, [In] byte modifiers);
        /// <summary>
        /// The button number is a byte, and bPressed separates press from release, so both edges
        /// use this one slot.
        /// </summary>
        [DispId(1610743832), MethodImpl(MethodImplOptions.InternalCall)]
        void OnMouseButton([In] double when, [In] int xPos, [In] int yPos, [In] byte button, [In] bool bPressed, [In] byte modifiers);
        [DispId(1610743833), MethodImpl(MethodImplOptions.InternalCall)]
        void OnKey([In] double when, [In] int key, [In] bool bPressed, [In] byte modifiers);
        [DispId(1610743834), MethodImpl(MethodImplOptions.InternalCall)]
        void OnFocus([In] bool bHasFocus);
        /// <summary>
        /// The bounds rectangle goes by reference while the point goes by value. That mix must stay
        /// as written for the call to match the native slot, and the result is returned as a uint.
        /// </summary>
        [DispId(1610743836), MethodImpl(MethodImplOptions.InternalCall)]
        uint QueryHitPoint([In] uint dwAspect, [In] ref tagRECT prcBounds, [In] tagPOINT ptLoc, [In] int lCloseHint);
    }

    /// <summary>
    /// The only interface here whose TypeLibType value differs from 0x1050. Its whole vtable is a
    /// single method after the base slots.
    /// </summary>
    [ComImport, Guid("283807B3-2C60-11D0-A31D-00AA00B92C03"), TypeLibType((short) 0x1040)]
    public interface IDAViewSite
    {
        /// <summary>
        /// The status text is passed to the native side as a BSTR.
        /// </summary>
        [DispId(1610743808), MethodImpl(MethodImplOptions.InternalCall)]
        void SetStatusText([In, MarshalAs(UnmanagedType.BStr)] string StatusText);
    }
}
