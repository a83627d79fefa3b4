/*
 * Exposes a COM geometry object to .NET as a class whose methods are all extern stubs, so no logic
 * runs in C# and each call is forwarded by the runtime through COM interop. Creating the class
 * activates the COM class named by the Guid. Each call marshals strings as BSTRs and objects as
 * interface pointers, and the interface pointers that come back are wrapped for managed use.
 * Members returning DABehavior come first, followed by members returning IDAGeometry,
 * DAPickableResult, DASound or IDAImage. The DispId values are the identifiers the COM side uses
 * for late-bound calls, so they must stay as declared.
 */
namespace DirectAnimation
{
  using System.Runtime.CompilerServices;
  using System.Runtime.InteropServices;
  using System;
  
  
  /// <summary>
  /// TypeLibType(2) marks the type as creatable. ClassInterface with 0 (None) stops the runtime
  /// from generating a class interface, so only the listed interfaces are exposed. ComImport
  /// together with Guid makes new DAGeometryClass() create the COM object with that class ID
  /// instead of a managed instance.
  /// </summary>
  [TypeLibType(2)]
  [ClassInterface(((short)(0)))]
  [Guid("C46C1BE0-3C52-11D0-9200-848C1D000000")]
  [ComImport()]
  public class DAGeometryClass : IDA3Geometry, DAGeometry
  {
    /// <summary>
    /// The BSTR result is converted to a managed string by the marshaler. The DispIds of this first
    /// block start at 1610743808 and rise by one per member through IsReady.
    /// </summary>
    [DispId(1610743808)]
    [return: MarshalAs(UnmanagedType.BStr)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern string GetClassName();

    /// <summary>
    /// Init returns nothing, so whatever it does to the passed behavior shows only in the COM
    /// object's later results.
    /// </summary>
    [DispId(1610743809)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Init([In()] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);

    /// <summary>
    /// Importance, RunOnce and SubstituteTime are statically typed to return DABehavior, not
    /// IDAGeometry, so a caller must convert the result before using geometry members on it.
    /// </summary>
    [DispId(1610743810)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DABehavior Importance([In()] double relativeImportance);

    [DispId(1610743811)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DABehavior RunOnce();

    [DispId(1610743812)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DABehavior SubstituteTime([In()] [MarshalAs(UnmanagedType.Interface)] DANumber xform);

    /// <summary>
    /// The three SwitchTo members differ only in argument type: a behavior, a double, or a string
    /// marshaled as a BSTR. The parameter here shares the method's name, which C# permits.
    /// </summary>
    [DispId(1610743813)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchTo([In()] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);

    [DispId(1610743814)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchToNumber([In()] double numToSwitchTo);

    [DispId(1610743815)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchToString([In()] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);

    [DispId(1610743816)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DABehavior Hook([In()] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);

    /// <summary>
    /// Duration takes a fixed double while DurationAnim takes a DANumber. The same
    /// double-versus-DANumber pairing recurs in SpecularExponent, Opacity, LightAttenuation and
    /// LightRange.
    /// </summary>
    [DispId(1610743817)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DABehavior Duration([In()] double Duration);

    [DispId(1610743818)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DABehavior DurationAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);

    /// <summary>
    /// The count crosses as a 32-bit int. RepeatForever below takes no count at all.
    /// </summary>
    [DispId(1610743819)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DABehavior Repeat([In()] int count);

    [DispId(1610743820)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DABehavior RepeatForever();

    /// <summary>
    /// Neither bBlock nor the result carries a MarshalAs attribute, so both cross with the default
    /// bool marshaling.
    /// </summary>
    [DispId(1610743821)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern bool IsReady([In()] bool bBlock);

    /// <summary>
    /// RenderSound opens the second DispId block at 1610809344, which is 65536 above the first
    /// block's start. It takes a DAMicrophone and returns a DASound.
    /// </summary>
    [DispId(1610809344)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DASound RenderSound([In()] [MarshalAs(UnmanagedType.Interface)] DAMicrophone mic_0);

    /// <summary>
    /// Pickable and PickableOccluded take no arguments, and both return a DAPickableResult rather
    /// than geometry.
    /// </summary>
    [DispId(1610809345)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DAPickableResult Pickable();

    [DispId(1610809346)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern DAPickableResult PickableOccluded();

    [DispId(1610809347)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry Undetectable();

    /// <summary>
    /// EmissiveColor, DiffuseColor and SpecularColor share one shape: each takes an IDAColor and
    /// returns an IDAGeometry.
    /// </summary>
    [DispId(1610809348)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry EmissiveColor([In()] [MarshalAs(UnmanagedType.Interface)] IDAColor col_0);

    [DispId(1610809349)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry DiffuseColor([In()] [MarshalAs(UnmanagedType.Interface)] IDAColor col_0);

    [DispId(1610809350)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry SpecularColor([In()] [MarshalAs(UnmanagedType.Interface)] IDAColor col_0);

    [DispId(1610809351)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry SpecularExponent([In()] double power_0);

    [DispId(1610809352)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry SpecularExponentAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber power_0);

    /// <summary>
    /// Texture and TextureImage have identical signatures taking an IDAImage, but they sit in
    /// different DispId blocks and are separate members.
    /// </summary>
    [DispId(1610809353)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry Texture([In()] [MarshalAs(UnmanagedType.Interface)] IDAImage texture_0);

    [DispId(1610809354)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry Opacity([In()] double level_0);

    [DispId(1610809355)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry OpacityAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber level_0);

    /// <summary>
    /// The DispId after this one is skipped, so Render is one higher than the sequence would
    /// suggest. Keep it as is to match the type library. _VtblGap1_1 holds the skipped slot.
    /// </summary>
    [DispId(1610809356)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry Transform([In()] [MarshalAs(UnmanagedType.Interface)] DATransform3 xf_0);

    /// <summary>
    /// Unlike its neighbours, this placeholder carries no DispId and no parameters, and it is not
    /// part of the geometry API.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void _VtblGap1_1();

    /// <summary>
    /// Render is the only member here that returns an IDAImage. It takes a DACamera.
    /// </summary>
    [DispId(1610809358)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAImage Render([In()] [MarshalAs(UnmanagedType.Interface)] DACamera cam_0);

    [DispId(1610809359)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry LightColor([In()] [MarshalAs(UnmanagedType.Interface)] IDAColor color_0);

    /// <summary>
    /// The three DANumber arguments are positional in the order constant, linear, quadratic,
    /// matching the double version below. Swapping arguments would silently swap coefficients.
    /// </summary>
    [DispId(1610809360)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry LightAttenuationAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber constant_0, [In()] [MarshalAs(UnmanagedType.Interface)] DANumber linear_1, [In()] [MarshalAs(UnmanagedType.Interface)] DANumber quadratic_2);

    [DispId(1610809361)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry LightAttenuation([In()] double constant_0, [In()] double linear_1, [In()] double quadratic_2);

    /// <summary>
    /// AddPickData opens the third DispId block at 1610874880. id_0 crosses as a plain IUnknown, so
    /// any object the marshaler can expose through IUnknown is accepted.
    /// </summary>
    [DispId(1610874880)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry AddPickData([In()] [MarshalAs(UnmanagedType.IUnknown)] object id_0, [In()] bool ignoresOcclusion_1);

    /// <summary>
    /// Shadow takes a second geometry plus a plane given by a DAPoint3 on it and a DAVector3
    /// normal.
    /// </summary>
    [DispId(1610874881)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry Shadow([In()] [MarshalAs(UnmanagedType.Interface)] IDAGeometry geoContainingLights_0, [In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 planePoint_1, [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 planeNormal_2);

    [DispId(1610874882)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry LightRangeAnim([In()] [MarshalAs(UnmanagedType.Interface)] DANumber range_0);

    /// <summary>
    /// LightRange takes a double, while LightRangeAnim above takes a DANumber for the same setting.
    /// </summary>
    [DispId(1610874883)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry LightRange([In()] double range_0);

    [DispId(1610874884)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry BlendTextureDiffuse([In()] [MarshalAs(UnmanagedType.Interface)] DABoolean blended_0);

    [DispId(1610874885)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry AmbientColor([In()] [MarshalAs(UnmanagedType.Interface)] IDAColor color_0);

    /// <summary>
    /// Like AddPickData, the argument crosses as IUnknown rather than a typed interface. The
    /// marshaler therefore checks it against no specific interface on the way in.
    /// </summary>
    [DispId(1610874886)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry D3DRMTexture([In()] [MarshalAs(UnmanagedType.IUnknown)] object rmTex_0);

    /// <summary>
    /// The clipping plane is given the same way as in Shadow: a DAPoint3 and a DAVector3.
    /// </summary>
    [DispId(1610874887)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry ModelClip([In()] [MarshalAs(UnmanagedType.Interface)] DAPoint3 planePt_0, [In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 planeVec_1);

    /// <summary>
    /// Lighting, like BlendTextureDiffuse, takes a DABoolean behavior rather than a .NET bool.
    /// </summary>
    [DispId(1610874888)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry Lighting([In()] [MarshalAs(UnmanagedType.Interface)] DABoolean lighting_0);

    [DispId(1610874889)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry TextureImage([In()] [MarshalAs(UnmanagedType.Interface)] IDAImage texture_0);

    /// <summary>
    /// Billboard alone forms the fourth DispId block, starting at 1610940416, and takes a DAVector3
    /// axis.
    /// </summary>
    [DispId(1610940416)]
    [return: MarshalAs(UnmanagedType.Interface)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern IDAGeometry Billboard([In()] [MarshalAs(UnmanagedType.Interface)] DAVector3 axis_0);
  }
}
