/*
 * Declares two COM interfaces through which managed code drives a native animation engine:
 * IDAGeometry for geometry values that can be rendered through a camera into images, and IDAImage
 * for image values. Neither interface has a managed body. The runtime forwards every call through
 * the native vtable, so slot order, dispatch ids and marshalling attributes are the whole
 * contract. Each interface first restates the behaviour members shared with IDABehavior, then
 * lists its own members, with _VtblGap1_1 holding one slot in each. Most members return another
 * interface pointer, so calls chain: geometry.DiffuseColor(c).Transform(xf).Render(cam) yields an
 * IDAImage. No member uses PreserveSig, so a failing HRESULT from the native side surfaces as an
 * exception rather than a return code.
 */
namespace DirectAnimation {
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// Imported rather than implemented: with ComImport and this Guid, a cast of a COM object to
    /// this interface queries the native side, and an object that lacks it fails the cast with
    /// InvalidCastException. No InterfaceType attribute overrides the dual default, so the native
    /// slots bound here come after the IUnknown and IDispatch slots. The nth member declared here
    /// reaches the nth slot after them, so members must not be reordered.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(4176)))]
    [System.Runtime.InteropServices.GuidAttribute("C46C1BDF-3C52-11D0-9200-848C1D000000")]
    public interface IDAGeometry : IDABehavior {
        
        /// <summary>
        /// Restated from the behaviour interface because a ComImport interface's vtable holds only
        /// the members it declares itself. This block of fourteen, ids 1610743808 through
        /// 1610743821, must stay first and in this order, or every geometry member below would
        /// reach the wrong native slot. The marshaller copies the returned BSTR into a managed
        /// string and frees it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        string GetClassName();
        
        /// <summary>
        /// Returns nothing, so its only result is its effect on the native object. It takes a
        /// DABehavior rather than an IDAGeometry, so the parameter type alone does not limit the
        /// argument to geometry.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void Init([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DABehavior toBvr);
        
        /// <summary>
        /// Like every member of the restated block, it returns DABehavior rather than IDAGeometry.
        /// Code that needs geometry members on the result must cast it, and that cast queries the
        /// native object and throws InvalidCastException if the interface is absent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        DirectAnimation.DABehavior Importance([System.Runtime.InteropServices.InAttribute()] double relativeImportance);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        DirectAnimation.DABehavior RunOnce();
        
        /// <summary>
        /// Takes a DANumber interface pointer rather than a double, so a number behaviour built
        /// elsewhere in the library is passed in, not a plain value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        DirectAnimation.DABehavior SubstituteTime([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber xform);
        
        /// <summary>
        /// Like Init it returns nothing. SwitchToNumber and SwitchToString below take a double and
        /// a BSTR in place of a behaviour, and each has its own dispatch id and slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        void SwitchTo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DABehavior SwitchTo);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        void SwitchToNumber([System.Runtime.InteropServices.InAttribute()] double numToSwitchTo);
        
        /// <summary>
        /// The managed string is converted to a BSTR for the duration of the call only. Because the
        /// parameter is In, nothing the native side writes to it comes back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        void SwitchToString([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strToSwitchTo);
        
        /// <summary>
        /// If the notifier is a managed object, the runtime hands the native side a COM-callable
        /// wrapper for it, so native code can call back into managed code through IDABvrHook. That
        /// wrapper keeps the managed object alive for as long as native code holds a reference to
        /// it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        DirectAnimation.DABehavior Hook([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.IDABvrHook notifier);
        
        /// <summary>
        /// Takes the length as a plain double, while DurationAnim just below takes it as a DANumber
        /// interface. Because COM has no overloading, the pair occupies two separate slots rather
        /// than one overloaded name, and the same double/DANumber pairing recurs below.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        DirectAnimation.DABehavior Duration([System.Runtime.InteropServices.InAttribute()] double Duration);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        DirectAnimation.DABehavior DurationAnim([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber Duration);
        
        /// <summary>
        /// The count crosses as a 32-bit int with no range check on the managed side, so zero or
        /// negative counts reach the native code as given. RepeatForever is a separate slot that
        /// takes no count at all.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        DirectAnimation.DABehavior Repeat([System.Runtime.InteropServices.InAttribute()] int count);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        DirectAnimation.DABehavior RepeatForever();
        
        /// <summary>
        /// bBlock and the result carry no MarshalAs, so they use the runtime's default for COM
        /// interface methods, the two-byte VARIANT_BOOL. Without PreserveSig, the native out value
        /// becomes the C# return value and a failing HRESULT becomes an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsReady([System.Runtime.InteropServices.InAttribute()] bool bBlock);
        
        /// <summary>
        /// First member of the geometry's own run, whose ids restart at 1610809344 and climb by one
        /// per slot. It returns a DASound rather than geometry, so it ends a geometry chain rather
        /// than extending it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        DirectAnimation.DASound RenderSound([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DAMicrophone mic_0);
        
        /// <summary>
        /// Pickable and PickableOccluded both return DAPickableResult, not geometry, so neither
        /// extends a chain. They are separate slots with consecutive ids, and which native method
        /// runs depends only on which of the two is called.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        DirectAnimation.DAPickableResult Pickable();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        DirectAnimation.DAPickableResult PickableOccluded();
        
        /// <summary>
        /// Returns IDAGeometry directly, as do the colour, texture, opacity, transform and light
        /// members below, so these chain without a cast, e.g.
        /// g.Undetectable().Opacity(0.5).Transform(xf).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        DirectAnimation.IDAGeometry Undetectable();
        
        /// <summary>
        /// EmissiveColor, DiffuseColor and SpecularColor share one signature, an IDAColor in and an
        /// IDAGeometry out. Swapping two of them still compiles but calls a different native slot,
        /// so keep each name matched to its dispatch id when editing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        DirectAnimation.IDAGeometry EmissiveColor([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.IDAColor col_0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        DirectAnimation.IDAGeometry DiffuseColor([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.IDAColor col_0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        DirectAnimation.IDAGeometry SpecularColor([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.IDAColor col_0);
        
        /// <summary>
        /// Plain-double form; SpecularExponentAnim takes a DANumber instead and sits in the next
        /// slot, with an id one higher.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        DirectAnimation.IDAGeometry SpecularExponent([System.Runtime.InteropServices.InAttribute()] double power_0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        DirectAnimation.IDAGeometry SpecularExponentAnim([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber power_0);
        
        /// <summary>
        /// Takes an IDAImage, the other interface in this file, so an image, including one produced
        /// by Render, can be applied to geometry; the two interfaces refer to each other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        DirectAnimation.IDAGeometry Texture([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.IDAImage texture_0);
        
        /// <summary>
        /// Here the double form comes before the DANumber form, while IDAImage declares its pair in
        /// the opposite order, so copy slot order within each interface, never from one to the
        /// other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809354)]
        DirectAnimation.IDAGeometry Opacity([System.Runtime.InteropServices.InAttribute()] double level_0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809355)]
        DirectAnimation.IDAGeometry OpacityAnim([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber level_0);
        
        /// <summary>
        /// Takes a DATransform3, while IDAImage.Transform takes a DATransform2. The names match,
        /// but they are unrelated slots on different interfaces, and a transform of one type cannot
        /// be passed to the other.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809356)]
        DirectAnimation.IDAGeometry Transform([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DATransform3 xf_0);
        void _VtblGap1_1();
        
        /// <summary>
        /// The dispatch id jumps by two from Transform to Render. The vtable slot between them is
        /// held by _VtblGap1_1, so Render and every later member keep their slots. Keep every id
        /// as written.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809358)]
        DirectAnimation.IDAImage Render([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DACamera cam_0);
        
        /// <summary>
        /// Takes an IDAColor like the three colour members above, but its id comes after Render, so
        /// it is not part of that group's run of slots.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809359)]
        DirectAnimation.IDAGeometry LightColor([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.IDAColor color_0);
        
        /// <summary>
        /// Three DANumber pointers in the order constant, linear, quadratic, and the plain-double
        /// form below keeps the same order. Arguments are matched by position, so
        /// LightAttenuation(1, 0, 0) passes constant 1, linear 0 and quadratic 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809360)]
        DirectAnimation.IDAGeometry LightAttenuationAnim([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber constant_0, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber linear_1, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber quadratic_2);
        
        /// <summary>
        /// Last slot of IDAGeometry, id 1610809361. A member added after it binds to the next
        /// native slot, so that slot must exist on the native interface at exactly that position,
        /// or calls reach whatever the native vtable holds there.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809361)]
        DirectAnimation.IDAGeometry LightAttenuation([System.Runtime.InteropServices.In()] double constant_0, [System.Runtime.InteropServices.In()] double linear_1, [System.Runtime.InteropServices.In()] double quadratic_2);
    }
    
    /// <summary>
    /// Follows the same layout rules as IDAGeometry: the fourteen restated behaviour members come
    /// first, then the image members from 1610809344 upward, with one gap slot. Its Guid differs,
    /// so a COM object may support either interface, both or neither, and each is found only by its
    /// own cast.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("C46C1BD3-3C52-11D0-9200-848C1D000000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((System.Int16)(4176)))]
    public interface IDAImage : IDABehavior {
        
        /// <summary>
        /// Restated for the same vtable reason as on IDAGeometry. Its ids repeat IDAGeometry's, but
        /// dispatch ids are scoped to each interface, so the repeat causes no clash.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        string GetClassName();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void Init([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DABehavior toBvr);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        DirectAnimation.DABehavior Importance([System.Runtime.InteropServices.In()] double relativeImportance);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        DirectAnimation.DABehavior RunOnce();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        DirectAnimation.DABehavior SubstituteTime([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber xform);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        void SwitchTo([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DABehavior SwitchTo);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        void SwitchToNumber([System.Runtime.InteropServices.In()] double numToSwitchTo);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        void SwitchToString([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string strToSwitchTo);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        DirectAnimation.DABehavior Hook([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.IDABvrHook notifier);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        DirectAnimation.DABehavior Duration([System.Runtime.InteropServices.In()] double Duration);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        DirectAnimation.DABehavior DurationAnim([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber Duration);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        DirectAnimation.DABehavior Repeat([System.Runtime.InteropServices.In()] int count);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        DirectAnimation.DABehavior RepeatForever();
        
        /// <summary>
        /// Last of the restated block; the next member starts the image run, so nothing may be
        /// inserted between here and Pickable without shifting every image slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsReady([System.Runtime.InteropServices.In()] bool bBlock);
        
        /// <summary>
        /// IDAImage has no RenderSound, so its own run starts with Pickable at 1610809344, where
        /// IDAGeometry's Pickable sits at 1610809345. Ids and slots do not carry across the two
        /// interfaces.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809344)]
        DirectAnimation.DAPickableResult Pickable();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        DirectAnimation.DAPickableResult PickableOccluded();
        
        /// <summary>
        /// The effect is typed object and marshalled as a bare IUnknown pointer, so any COM object,
        /// or a managed object through its COM-callable wrapper, can be passed. No managed check is
        /// made, so any rejection can come only from the native side as a failing HRESULT, which
        /// becomes an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809346)]
        DirectAnimation.IDAImage ApplyBitmapEffect([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object effectToApply_0, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.IDAEvent firesWhenChanged_1);
        void _VtblGap1_1();
        
        /// <summary>
        /// The dispatch id jumps by two from ApplyBitmapEffect to Crop. The vtable slot between
        /// them is held by _VtblGap1_1, so Crop and every later member keep their slots. Keep
        /// every id as written.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        DirectAnimation.IDAImage Crop([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DAPoint2 min_0, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DAPoint2 max_1);
        
        /// <summary>
        /// Takes a DATransform2, where IDAGeometry.Transform takes a DATransform3, so neither
        /// transform type can be passed to the other interface's member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        DirectAnimation.IDAImage Transform([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DATransform2 xf_0);
        
        /// <summary>
        /// The DANumber form comes first here, reversed from IDAGeometry. Reordering the two to
        /// match would swap which native method each name reaches.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        DirectAnimation.IDAImage OpacityAnim([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DANumber opacity_0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        DirectAnimation.IDAImage Opacity([System.Runtime.InteropServices.In()] double opacity_0);
        
        /// <summary>
        /// Returns IDAImage, so unlike the results of the restated block it needs no cast before
        /// further image calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        DirectAnimation.IDAImage Undetectable();
        
        /// <summary>
        /// Takes no arguments and returns a new IDAImage pointer from the native side, so it chains
        /// like the other image members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809353)]
        DirectAnimation.IDAImage Tile();
        
        /// <summary>
        /// Clips by a DAMatte, whereas Crop above takes a min and a max DAPoint2, and the two
        /// polygon members below take points.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809354)]
        DirectAnimation.IDAImage Clip([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DirectAnimation.DAMatte m_0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809355)]
        DirectAnimation.IDAImage MapToUnitSquare();
        
        /// <summary>
        /// The count and the points travel as separate parameters: points_0size as a plain int, and
        /// points_0 as a reference to a DAPoint2 interface variable, so the native side receives a
        /// pointer to that variable. Nothing here ties the count to how many points lie behind that
        /// reference, so the caller supplies both, e.g. 4 for a four-point outline.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809356)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Int16)(1)))]
        DirectAnimation.IDAImage ClipPolygonImageEx([System.Runtime.InteropServices.In()] int points_0size, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DirectAnimation.DAPoint2 points_0);
        
        /// <summary>
        /// Takes the points as one object marshalled as a VARIANT, so no separate count is passed.
        /// A managed array given here travels as a SAFEARRAY inside that VARIANT and carries its
        /// own bounds.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809357)]
        DirectAnimation.IDAImage ClipPolygonImage([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object points_0);
    }
}
