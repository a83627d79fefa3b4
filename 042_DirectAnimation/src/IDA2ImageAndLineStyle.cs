/*
 * Declares two COM interop interfaces through which managed code calls native objects that expose
 * an extended image interface and an extended line-style interface. Each extends a base interface,
 * first redeclares the shared behavior members, then lists its own members in native vtable order.
 * A caller casts a runtime-callable wrapper to one of these types, which makes the runtime query
 * the native object for the interface's GUID. Calls go to native code by slot position, not by
 * name, so inserting, removing or reordering members sends calls to the wrong slot. Most methods
 * return another interface reference, so results are chained by passing them on.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DirectAnimation
{
    /// <summary>
    /// If the native object does not support this GUID, casting a wrapper to this type fails with
    /// InvalidCastException. COM interop does not lay out inherited members for a derived ComImport
    /// interface, so the behavior members from GetClassName to IsReady are repeated here and must
    /// stay ahead of the image members.
    /// </summary>
    [ComImport]
    [Guid("B90E5259-574A-11D1-8E7B-00C04FC29D46")]
    [TypeLibType(4176)]
    public interface IDA2Image : IDAImage
    {
        /// <summary>
        /// No member sets PreserveSig, so a failing HRESULT from native code is raised as an
        /// exception. The declared return type is the native out-value, here a BSTR that the
        /// marshaller turns into a managed string.
        /// </summary>
        [DispId(0x60020000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        [DispId(0x60020001)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Init([In][MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        /// <summary>
        /// The double passes through unchanged, and nothing on the managed side checks its range.
        /// </summary>
        [DispId(0x60020002)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [DispId(0x60020004)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In][MarshalAs(UnmanagedType.Interface)] DANumber xform);
        /// <summary>
        /// The three SwitchTo variants differ only in how the argument is marshalled: an interface
        /// pointer, a double, or a BSTR. None returns a value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        void SwitchTo([In][MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(0x60020006)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToString([In][MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        /// <summary>
        /// A managed object that implements IDABvrHook is handed to native code as a COM callable
        /// wrapper, so native code can call back into it.
        /// </summary>
        [DispId(0x60020008)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Hook([In][MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [DispId(0x60020009)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([In] double Duration);
        /// <summary>
        /// Duration takes a plain double, while DurationAnim takes a DANumber behavior; each has
        /// its own slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000A)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        /// <summary>
        /// count is sent as a signed 32-bit value with no managed check, so zero or negative
        /// numbers reach native code as they are.
        /// </summary>
        [DispId(0x6002000B)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000C)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        [DispId(0x6002000D)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// The image-specific slots start here and follow the inherited behavior block.
        /// </summary>
        [DispId(0x60030000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAPickableResult Pickable();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030001)]
        DAPickableResult PickableOccluded();
        /// <summary>
        /// Because the effect is marshalled as IUnknown, any COM-visible object passes the managed
        /// signature, and no interface type is checked before the call.
        /// </summary>
        [DispId(0x60030002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDAImage ApplyBitmapEffect([In][MarshalAs(UnmanagedType.IUnknown)] object effectToApply_0, [In][MarshalAs(UnmanagedType.Interface)] IDAEvent firesWhenChanged_1);
        /// <summary>
        /// Reserves one vtable slot without a callable declaration, so Crop and the members after
        /// it keep their native positions. Removing it would shift every later image member down by
        /// one slot.
        /// </summary>
        void _VtblGap1_1();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030004)]
        IDAImage Crop([In][MarshalAs(UnmanagedType.Interface)] DAPoint2 min_0, [In][MarshalAs(UnmanagedType.Interface)] DAPoint2 max_1);
        [DispId(0x60030005)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDAImage Transform([In][MarshalAs(UnmanagedType.Interface)] DATransform2 xf_0);
        /// <summary>
        /// OpacityAnim takes a DANumber and Opacity takes a double. Swapping these two declarations
        /// would swap the native methods they reach.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage OpacityAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber opacity_0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030007)]
        IDAImage Opacity([In] double opacity_0);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030008)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDAImage Undetectable();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage Tile();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003000A)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage Clip([In][MarshalAs(UnmanagedType.Interface)] DAMatte m_0);
        [DispId(0x6003000B)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDAImage MapToUnitSquare();
        /// <summary>
        /// The count travels apart from the points. The points argument is a single DAPoint2
        /// reference passed by ref, so points_0size is the only size information this call sends.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6003000C)]
        [TypeLibFunc(1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage ClipPolygonImageEx([In] int points_0size, [In][MarshalAs(UnmanagedType.Interface)] ref DAPoint2 points_0);
        /// <summary>
        /// UnmanagedType.Struct on an object parameter marshals it as a VARIANT, so a managed
        /// object[] arrives as a VARIANT that holds a SAFEARRAY of VARIANTs.
        /// </summary>
        [DispId(0x6003000D)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDAImage ClipPolygonImage([In][MarshalAs(UnmanagedType.Struct)] object points_0);
        /// <summary>
        /// id_0 is marshalled as IUnknown, so any COM-visible object can serve as pick data, and
        /// the bool is passed alongside it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60040000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage AddPickData([In][MarshalAs(UnmanagedType.IUnknown)] object id_0, [In] bool ignoresOcclusion_1);
        /// <summary>
        /// Width and height are two separate signed ints, and neither is range-checked in managed
        /// code.
        /// </summary>
        [DispId(0x60040001)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage RenderResolution([In] int width_0, [In] int height_1);
        /// <summary>
        /// The flags are passed as a raw uint. No flag values are defined on this side, so callers
        /// must supply the native constants themselves.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60040002)]
        IDAImage ImageQuality([In] uint dwQualityFlags_0);
        [DispId(0x60040003)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDAImage ColorKey([In][MarshalAs(UnmanagedType.Interface)] IDAColor colorKey_0);
    }

    /// <summary>
    /// This interface follows the same layout rule as IDA2Image: the behavior block is redeclared
    /// first, then the line-style members from End through EndStyle in slot order.
    /// </summary>
    [ComImport]
    [TypeLibType(4176)]
    [Guid("5F00F545-DF18-11D1-AB6F-00C04FD92B6B")]
    public interface IDA2LineStyle : IDALineStyle
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x60020000)]
        string GetClassName();
        [DispId(0x60020001)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Init([In][MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [DispId(0x60020002)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [DispId(0x60020003)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020004)]
        DABehavior SubstituteTime([In][MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(0x60020005)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchTo([In][MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(0x60020006)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToString([In][MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        DABehavior Hook([In][MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Duration([In] double Duration);
        [DispId(0x6002000A)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000B)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [DispId(0x6002000C)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000D)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// End, Join and Dash take style interface objects, while EndStyle, JoinStyle and DashStyle
        /// later take uint values. Each form has its own slot, so all of them stay declared.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDALineStyle End([In][MarshalAs(UnmanagedType.Interface)] DAEndStyle obsolete_0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDALineStyle Join([In][MarshalAs(UnmanagedType.Interface)] DAJoinStyle obsolete_0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030002)]
        IDALineStyle Dash([In][MarshalAs(UnmanagedType.Interface)] DADashStyle obsolete_0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030003)]
        IDALineStyle WidthAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber sty_0);
        /// <summary>
        /// The lower-case name has no effect on vtable calls, which bind by position. WidthAnim is
        /// the DANumber counterpart of this double form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDALineStyle width([In] double sty_0);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030005)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDALineStyle AntiAliasing([In] double aaStyle_0);
        [DispId(0x60030006)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDALineStyle Detail();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030007)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDALineStyle Color([In][MarshalAs(UnmanagedType.Interface)] IDAColor clr_0);
        /// <summary>
        /// ds_enum_0, like js_enum_0 and es_enum_0 below, is a raw uint that no managed enum
        /// constrains, so an out-of-range value reaches native code unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60040000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDALineStyle DashStyle([In] uint ds_enum_0);
        /// <summary>
        /// MiterLimit takes a double and MiterLimitAnim takes a DANumber, the same pairing used by
        /// width and WidthAnim.
        /// </summary>
        [DispId(0x60040001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDALineStyle MiterLimit([In] double mtrlim_0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60040002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDALineStyle MiterLimitAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber mtrlim_0);
        [DispId(0x60040003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDALineStyle JoinStyle([In] uint js_enum_0);
        /// <summary>
        /// EndStyle holds the last declared slot, so any new native member must be added after it
        /// to keep earlier slots in place.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60040004)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDALineStyle EndStyle([In] uint es_enum_0);
    }
}
