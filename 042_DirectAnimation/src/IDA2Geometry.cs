/*
 * Declares the managed view of a COM geometry object, so that .NET code can call its methods
 * through the object's vtable or through IDispatch by DispId. The interface repeats every
 * behavior-level member before the geometry-level ones, because a ComImport interface does not
 * inherit its base's vtable slots and must list all of them itself, in slot order. Each method has
 * no PreserveSig, so a failing HRESULT is thrown as an exception, and the declared return value is
 * the COM [out, retval] parameter. Most geometry calls return an IDAGeometry, so they can be
 * chained.
 */
namespace DirectAnimation
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    /// <summary>
    /// ComImport with this Guid binds the interface to an existing COM IID. FDual lets callers use
    /// either vtable or IDispatch dispatch, so both the declaration order and the DispId values
    /// must stay exactly as written.
    /// </summary>
    [ComImport, Guid("B90E5258-574A-11D1-8E7B-00C04FC29D46"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IDA2Geometry : IDAGeometry
    {
        /// <summary>
        /// The BStr marshaling turns the returned COM string into a managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020000)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        /// <summary>
        /// Init takes another behavior and returns nothing, unlike most members here, which hand
        /// back an interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020001)]
        void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        /// <summary>
        /// The time substitute is given as a DANumber behavior rather than a plain double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        /// <summary>
        /// SwitchTo, SwitchToNumber and SwitchToString have distinct names because COM interfaces
        /// cannot overload a method by argument type. Each takes a different kind of value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005)]
        void SwitchTo([In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020006)]
        void SwitchToNumber([In] double numToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020007)]
        void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        /// <summary>
        /// Several members come in pairs: one takes a plain double, and an Anim twin takes a
        /// DANumber behavior. Duration and DurationAnim are one such pair, and so are
        /// SpecularExponent, Opacity, LightAttenuation and LightRange with their Anim versions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([In] double Duration);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        /// <summary>
        /// The count is a 32-bit int passed by value, so its range is that of a C# int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        /// <summary>
        /// The caller's flag is passed as bBlock, and the result comes back as a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002000d)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// From here the DispIds move to a new sequence. These are the geometry members that follow
        /// the behavior members in the vtable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DASound RenderSound([In, MarshalAs(UnmanagedType.Interface)] DAMicrophone mic_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPickableResult Pickable();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPickableResult PickableOccluded();
        /// <summary>
        /// This and the following attribute setters take the receiver plus one argument and return
        /// an IDAGeometry, so calls such as DiffuseColor(c).Opacity(0.5) can be chained.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry Undetectable();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry EmissiveColor([In, MarshalAs(UnmanagedType.Interface)] IDAColor col_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030005)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry DiffuseColor([In, MarshalAs(UnmanagedType.Interface)] IDAColor col_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry SpecularColor([In, MarshalAs(UnmanagedType.Interface)] IDAColor col_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry SpecularExponent([In] double power_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry SpecularExponentAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber power_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry Texture([In, MarshalAs(UnmanagedType.Interface)] IDAImage texture_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry Opacity([In] double level_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry OpacityAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber level_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry Transform([In, MarshalAs(UnmanagedType.Interface)] DATransform3 xf_0);
        /// <summary>
        /// In a ComImport interface, a member named _VtblGapN_M reserves M vtable slots and is
        /// never called. Here it reserves one slot, and removing or renaming it would move every
        /// later method onto the wrong slot.
        /// </summary>
        void _VtblGap1_1();
        /// <summary>
        /// The vtable slot of DispId 0x6003000d is held by _VtblGap1_1, so Render and every later
        /// member keep their slots. Keep every id as written.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000e)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage Render([In, MarshalAs(UnmanagedType.Interface)] DACamera cam_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry LightColor([In, MarshalAs(UnmanagedType.Interface)] IDAColor color_0);
        /// <summary>
        /// The three DANumber arguments go in the order constant, linear, quadratic, matching the
        /// three doubles of LightAttenuation below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030010)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry LightAttenuationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber constant_0, [In, MarshalAs(UnmanagedType.Interface)] DANumber linear_1, [In, MarshalAs(UnmanagedType.Interface)] DANumber quadratic_2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60030011)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry LightAttenuation([In] double constant_0, [In] double linear_1, [In] double quadratic_2);
        /// <summary>
        /// id_0 is marshaled as a bare IUnknown pointer, so any COM-visible object can be passed.
        /// The flag is passed beside it in the same call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry AddPickData([In, MarshalAs(UnmanagedType.IUnknown)] object id_0, [In] bool ignoresOcclusion_1);
        /// <summary>
        /// The shadow call takes a second geometry and a plane, given as a DAPoint3 and a
        /// DAVector3.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry Shadow([In, MarshalAs(UnmanagedType.Interface)] IDAGeometry geoContainingLights_0, [In, MarshalAs(UnmanagedType.Interface)] DAPoint3 planePoint_1, [In, MarshalAs(UnmanagedType.Interface)] DAVector3 planeNormal_2);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry LightRangeAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber range_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry LightRange([In] double range_0);
        /// <summary>
        /// This takes a DABoolean behavior rather than a managed bool, so the value can be
        /// animated.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry BlendTextureDiffuse([In, MarshalAs(UnmanagedType.Interface)] DABoolean blended_0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040005)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry AmbientColor([In, MarshalAs(UnmanagedType.Interface)] IDAColor color_0);
        /// <summary>
        /// rmTex_0 is typed only as object and marshaled as IUnknown, so the compiler cannot check
        /// which texture interface the caller passes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry D3DRMTexture([In, MarshalAs(UnmanagedType.IUnknown)] object rmTex_0);
        /// <summary>
        /// The plane is given in the same point-and-vector form as Shadow's plane arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040007)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry ModelClip([In, MarshalAs(UnmanagedType.Interface)] DAPoint3 planePt_0, [In, MarshalAs(UnmanagedType.Interface)] DAVector3 planeVec_1);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040008)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry Lighting([In, MarshalAs(UnmanagedType.Interface)] DABoolean lighting_0);
        /// <summary>
        /// This is the last vtable slot. A new member must be added after it, because putting one
        /// anywhere earlier would shift the slots of every member that follows.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60040009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAGeometry TextureImage([In, MarshalAs(UnmanagedType.Interface)] IDAImage texture_0);
    }
}
