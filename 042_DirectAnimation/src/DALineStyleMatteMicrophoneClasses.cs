/*
 * Declares three runtime-callable wrapper classes for COM coclasses: a line style, a matte and a
 * microphone. None has a managed body, and the runtime forwards each extern InternalCall method to
 * the COM object the wrapper holds. The attributes tell the runtime how to marshal each argument
 * and result. All three classes repeat the same fourteen base members with the same dispatch IDs
 * in the 0x6002 range and then add their own members in 0x6003, and the line style adds a further
 * group in 0x6004. Most members return an interface reference, so calls can be chained on the
 * result.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DirectAnimation
{

/// <summary>
/// ComImport with this Guid makes `new DALineStyleClass()` ask COM to create the coclass with that
/// class ID instead of building a managed object. FCanCreate marks it creatable, and
/// ClassInterfaceType.None means callers reach its members only through the listed interfaces
/// IDA2LineStyle and DALineStyle.
/// </summary>
[ComImport]
[Guid("C46C1BF2-3C52-11D0-9200-848C1D000000")]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
[ClassInterface(ClassInterfaceType.None)]
public class DALineStyleClass : IDA2LineStyle, DALineStyle
{
    /// <summary>
    /// The result comes back as a BSTR, which the marshaler copies into a managed string and then
    /// frees.
    /// </summary>
    [DispId(0x60020000)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string GetClassName();
    /// <summary>
    /// Init returns nothing, and its DABehavior argument crosses as a COM interface pointer rather
    /// than by value.
    /// </summary>
    [DispId(0x60020001)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Init([In][MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
    /// <summary>
    /// From here to RepeatForever each member returns the DABehavior interface rather than
    /// IDALineStyle, so a caller that wants the line style members again must cast the result.
    /// </summary>
    [DispId(0x60020002)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Importance([In] double relativeImportance);
    [DispId(0x60020003)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior RunOnce();
    [DispId(0x60020004)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior SubstituteTime([In][MarshalAs(UnmanagedType.Interface)] DANumber xform);
    /// <summary>
    /// SwitchTo, SwitchToNumber and SwitchToString all return void; they differ only in how the
    /// value crosses: an interface pointer, a double passed by value, and a BSTR.
    /// </summary>
    [DispId(0x60020005)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchTo([In][MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
    [DispId(0x60020006)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchToNumber([In] double numToSwitchTo);
    [DispId(0x60020007)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchToString([In][MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
    /// <summary>
    /// The notifier is passed as an IDABvrHook interface pointer, so a managed object implementing
    /// that interface reaches COM through a COM-callable wrapper.
    /// </summary>
    [DispId(0x60020008)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Hook([In][MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
    /// <summary>
    /// Duration takes a fixed double, while DurationAnim takes a DANumber interface in the same
    /// position.
    /// </summary>
    [DispId(0x60020009)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Duration([In] double Duration);
    [DispId(0x6002000A)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior DurationAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber Duration);
    /// <summary>
    /// The count is a 32-bit int passed by value; RepeatForever below takes no argument at all.
    /// </summary>
    [DispId(0x6002000B)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Repeat([In] int count);
    [DispId(0x6002000C)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior RepeatForever();
    /// <summary>
    /// IsReady has no MarshalAs, so the default COM interop marshaling for bool applies to both
    /// bBlock and the result.
    /// </summary>
    [DispId(0x6002000D)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern bool IsReady([In] bool bBlock);
    /// <summary>
    /// The 0x6003 group holds the members specific to the line style. End, Join and Dash take their
    /// argument as an interface, while EndStyle, JoinStyle and DashStyle in the 0x6004 group
    /// further down take a uint instead.
    /// </summary>
    [DispId(0x60030000)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle End([In][MarshalAs(UnmanagedType.Interface)] DAEndStyle obsolete_0);
    [DispId(0x60030001)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle Join([In][MarshalAs(UnmanagedType.Interface)] DAJoinStyle obsolete_0);
    [DispId(0x60030002)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle Dash([In][MarshalAs(UnmanagedType.Interface)] DADashStyle obsolete_0);
    /// <summary>
    /// WidthAnim takes a DANumber interface and width takes a plain double; MiterLimitAnim and
    /// MiterLimit below repeat this split between an interface argument and a fixed double.
    /// </summary>
    [DispId(0x60030003)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle WidthAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber sty_0);
    [DispId(0x60030004)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle width([In] double sty_0);
    [DispId(0x60030005)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle AntiAliasing([In] double aaStyle_0);
    /// <summary>
    /// Detail takes no argument and, like every other member of this group, returns IDALineStyle,
    /// so calls can be chained on the result.
    /// </summary>
    [DispId(0x60030006)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle Detail();
    /// <summary>
    /// The clr_0 parameter is typed as IDAColor rather than a DA-prefixed interface, and the
    /// marshaler passes whatever interface pointer that reference yields.
    /// </summary>
    [DispId(0x60030007)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle Color([In][MarshalAs(UnmanagedType.Interface)] IDAColor clr_0);
    /// <summary>
    /// These uint parameters cross as 32-bit unsigned values passed by value. The wrapper performs
    /// no range check, so any value the COM object refuses comes back as a failing HRESULT, which
    /// the runtime raises as a managed exception.
    /// </summary>
    [DispId(0x60040000)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle DashStyle([In] uint ds_enum_0);
    [DispId(0x60040001)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle MiterLimit([In] double mtrlim_0);
    [DispId(0x60040002)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle MiterLimitAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber mtrlim_0);
    [DispId(0x60040003)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle JoinStyle([In] uint js_enum_0);
    [DispId(0x60040004)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern IDALineStyle EndStyle([In] uint es_enum_0);
}

/// <summary>
/// Follows the same ComImport pattern under its own class ID and exposes IDAMatte and DAMatte. The
/// base behavior members are declared again because a C# class must declare every member of the
/// interfaces it lists.
/// </summary>
[ComImport]
[Guid("C46C1BD2-3C52-11D0-9200-848C1D000000")]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
public class DAMatteClass : IDAMatte, DAMatte
{
    [DispId(0x60020000)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string GetClassName();
    [DispId(0x60020001)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Init([In][MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
    [DispId(0x60020002)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Importance([In] double relativeImportance);
    [DispId(0x60020003)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior RunOnce();
    [DispId(0x60020004)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior SubstituteTime([In][MarshalAs(UnmanagedType.Interface)] DANumber xform);
    [DispId(0x60020005)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchTo([In][MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
    [DispId(0x60020006)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchToNumber([In] double numToSwitchTo);
    [DispId(0x60020007)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchToString([In][MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
    [DispId(0x60020008)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Hook([In][MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
    [DispId(0x60020009)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Duration([In] double Duration);
    [DispId(0x6002000A)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior DurationAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber Duration);
    [DispId(0x6002000B)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Repeat([In] int count);
    [DispId(0x6002000C)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior RepeatForever();
    [DispId(0x6002000D)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern bool IsReady([In] bool bBlock);
    /// <summary>
    /// Transform is the only member specific to the matte. It takes a DATransform2 and returns
    /// DAMatte, unlike the line style members, which return the I-prefixed interface.
    /// </summary>
    [DispId(0x60030000)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DAMatte Transform([In][MarshalAs(UnmanagedType.Interface)] DATransform2 xf_0);
}

/// <summary>
/// The third wrapper follows the same pattern and exposes IDAMicrophone and DAMicrophone through
/// its own class ID.
/// </summary>
[ComImport]
[Guid("C46C1BE6-3C52-11D0-9200-848C1D000000")]
[ClassInterface(ClassInterfaceType.None)]
[TypeLibType(TypeLibTypeFlags.FCanCreate)]
public class DAMicrophoneClass : IDAMicrophone, DAMicrophone
{
    /// <summary>
    /// GetClassName's result crosses as a BSTR here too, and a null BSTR comes back as a null
    /// string.
    /// </summary>
    [DispId(0x60020000)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.BStr)]
    public virtual extern string GetClassName();
    [DispId(0x60020001)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void Init([In][MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
    [DispId(0x60020002)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Importance([In] double relativeImportance);
    [DispId(0x60020003)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior RunOnce();
    [DispId(0x60020004)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior SubstituteTime([In][MarshalAs(UnmanagedType.Interface)] DANumber xform);
    [DispId(0x60020005)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchTo([In][MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
    [DispId(0x60020006)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchToNumber([In] double numToSwitchTo);
    [DispId(0x60020007)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern void SwitchToString([In][MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
    [DispId(0x60020008)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Hook([In][MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
    [DispId(0x60020009)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Duration([In] double Duration);
    [DispId(0x6002000A)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior DurationAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber Duration);
    [DispId(0x6002000B)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior Repeat([In] int count);
    [DispId(0x6002000C)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DABehavior RepeatForever();
    /// <summary>
    /// This is the last shared base member, at 0x6002000D. The microphone's own member then starts
    /// the 0x6003 range, just as the matte's does.
    /// </summary>
    [DispId(0x6002000D)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    public virtual extern bool IsReady([In] bool bBlock);
    /// <summary>
    /// Mirrors the matte's Transform, but takes a DATransform3 where the matte takes a
    /// DATransform2, and returns DAMicrophone.
    /// </summary>
    [DispId(0x60030000)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [return: MarshalAs(UnmanagedType.Interface)]
    public virtual extern DAMicrophone Transform([In][MarshalAs(UnmanagedType.Interface)] DATransform3 xf_0);
}

}
