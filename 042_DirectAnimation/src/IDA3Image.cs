/*
 * Declares a COM interop view of a native image-behavior object, so managed code calls it through
 * the runtime's COM layer and no member has a managed body. The interface derives from IDA2Image
 * yet redeclares the inherited behavior and image members, because for an imported COM interface
 * the order of declaration alone decides which native vtable slot each call reaches. Strings cross
 * as BSTRs and objects as COM interface pointers, and many members hand back a DABehavior or
 * IDAImage that can be fed into further calls.
 */
namespace DirectAnimation
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// This GUID is the interface ID used when casting a COM object to this type; if it differs
    /// from the native one the cast fails with InvalidCastException.
    /// </summary>
    [Guid("AD083DBB-5817-11D2-ABA1-00C04FD92B6B")]
    [TypeLibType(4176)]
    [ComImport()]
    public interface IDA3Image : DirectAnimation.IDA2Image
    {
        
        /// <summary>
        /// From here through IsReady the behavior-level members are repeated in native order;
        /// moving, adding or removing one shifts every later slot and sends calls to the wrong
        /// native function.
        /// </summary>
        [DispId(1610743808)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        string GetClassName();
        
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Init([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior toBvr);
        
        [DispId(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Importance([In()] double relativeImportance);
        
        [DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior RunOnce();
        
        [DispId(1610743812)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior SubstituteTime([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber xform);
        
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchTo([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DABehavior SwitchTo);
        
        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In()] double numToSwitchTo);
        
        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToString([In()] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        
        [DispId(1610743816)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Hook([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDABvrHook notifier);
        
        [DispId(1610743817)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Duration([In()] double Duration);
        
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior DurationAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber Duration);
        
        [DispId(1610743819)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior Repeat([In()] int count);
        
        [DispId(1610743820)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.DABehavior RepeatForever();
        
        [DispId(1610743821)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsReady([In()] bool bBlock);
        
        /// <summary>
        /// The DispIds jump to a new range here, where the image-level members begin; the
        /// consecutive numbering continues from this point.
        /// </summary>
        [DispId(1610809344)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.DAPickableResult Pickable();
        
        [DispId(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.DAPickableResult PickableOccluded();
        
        [DispId(1610809346)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage ApplyBitmapEffect([In()] [MarshalAs(UnmanagedType.IUnknown)] object effectToApply_0, [In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAEvent firesWhenChanged_1);
        /// <summary>
        /// The runtime treats a member with this name as a placeholder that reserves one vtable
        /// slot, matching the DispId skipped between ApplyBitmapEffect and Crop; removing it moves
        /// Crop and every later member onto the wrong native function, and it is not meant to be
        /// called.
        /// </summary>
        void _VtblGap1_1();
        
        [DispId(1610809348)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage Crop([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 min_0, [In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAPoint2 max_1);
        
        [DispId(1610809349)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage Transform([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DATransform2 xf_0);
        
        [DispId(1610809350)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage OpacityAnim([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DANumber opacity_0);
        
        [DispId(1610809351)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage Opacity([In()] double opacity_0);
        
        [DispId(1610809352)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage Undetectable();
        
        [DispId(1610809353)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage Tile();
        
        [DispId(1610809354)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage Clip([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DAMatte m_0);
        
        [DispId(1610809355)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage MapToUnitSquare();
        
        [DispId(1610809356)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(1)))]
        DirectAnimation.IDAImage ClipPolygonImageEx([In()] int points_0size, [In()] [MarshalAs(UnmanagedType.Interface)] ref DirectAnimation.DAPoint2 points_0);
        
        [DispId(1610809357)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage ClipPolygonImage([In()] [MarshalAs(UnmanagedType.Struct)] object points_0);
        
        /// <summary>
        /// Another jump in DispIds starts the next group of image members; the first argument is
        /// passed as a plain IUnknown, so any COM object can serve as the pick identifier.
        /// </summary>
        [DispId(1610874880)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage AddPickData([In()] [MarshalAs(UnmanagedType.IUnknown)] object id_0, [In()] bool ignoresOcclusion_1);
        
        [DispId(1610874881)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage RenderResolution([In()] int width_0, [In()] int height_1);
        
        [DispId(1610874882)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage ImageQuality([In()] uint dwQualityFlags_0);
        
        [DispId(1610874883)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage ColorKey([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.IDAColor colorKey_0);
        
        /// <summary>
        /// This is the last slot declared, so a new member has to go after it to keep every earlier
        /// slot where the native object expects it.
        /// </summary>
        [DispId(1610940416)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DirectAnimation.IDAImage TransformColorRGB([In()] [MarshalAs(UnmanagedType.Interface)] DirectAnimation.DATransform3 xf_0);
    }
}
