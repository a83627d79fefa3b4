/*
 * Wraps a creatable COM 3D transform object for managed code. Each member is an extern
 * InternalCall stub that the runtime forwards to the COM object named by the class Guid. The
 * 0x60020000-range behavior members match those of the other classes here. Inverse and
 * ParallelTransform2 make up the 0x60030000 range, and a placeholder member sits between them so
 * each keeps its DispId position.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DirectAnimation
{
    /// <summary>
    /// No class interface is generated, so the object is reached through IDATransform3 or
    /// DATransform3. FCanCreate lets managed code create the object with new.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    [Guid("C46C1BDC-3C52-11D0-9200-848C1D000000")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class DATransform3Class : IDATransform3, DATransform3
    {
        [DispId(0x60020000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetClassName();
        [DispId(0x60020001)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Init([MarshalAs(UnmanagedType.Interface), In] DABehavior toBvr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Importance([In] double relativeImportance);
        [DispId(0x60020003)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RunOnce();
        /// <summary>
        /// xform crosses as a DANumber interface pointer. The result is a DABehavior, which callers
        /// cast to DATransform3 before using the transform members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020004)]
        public virtual extern DABehavior SubstituteTime([MarshalAs(UnmanagedType.Interface), In] DANumber xform);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        public virtual extern void SwitchTo([MarshalAs(UnmanagedType.Interface), In] DABehavior SwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020006)]
        public virtual extern void SwitchToNumber([In] double numToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        public virtual extern void SwitchToString([MarshalAs(UnmanagedType.BStr), In] string strToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        public virtual extern DABehavior Hook([MarshalAs(UnmanagedType.Interface), In] IDABvrHook notifier);
        [DispId(0x60020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Duration([In] double Duration);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a)]
        public virtual extern DABehavior DurationAnim([MarshalAs(UnmanagedType.Interface), In] DANumber Duration);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Repeat([In] int count);
        [DispId(0x6002000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DABehavior RepeatForever();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000d)]
        public virtual extern bool IsReady([In] bool bBlock);
        /// <summary>
        /// Returns a DATransform3, so the result stays in the 3D family without a cast.
        /// </summary>
        [DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DATransform3 Inverse();
        /// <summary>
        /// This member carries no DispId. It occupies the position between Inverse (0x60030000) and
        /// ParallelTransform2 (0x60030002) and mirrors a reserved entry in the interface's member
        /// order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void _VtblGap1_1();
        /// <summary>
        /// Goes from this 3D transform to a DATransform2 result, which is returned as an interface
        /// pointer wrapped for managed use.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030002)]
        public virtual extern DATransform2 ParallelTransform2();
    }
}
