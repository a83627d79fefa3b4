/*
 * Binds a creatable COM 2D transform object to managed code through extern InternalCall stubs,
 * which the runtime forwards to the COM object with the class Guid. The class carries the same
 * 0x60020000-range behavior members, in the same DispId order, as the other classes here. Inverse
 * is its only member in the 0x60030000 range. Each returned interface pointer comes back wrapped
 * in a runtime-callable wrapper.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DirectAnimation
{
    /// <summary>
    /// No class interface is generated, so the object is used through IDATransform2 or
    /// DATransform2. Members such as Duration or Repeat return a DABehavior, and callers cast it to
    /// DATransform2 before treating it as a transform again.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("C46C1BCC-3C52-11D0-9200-848C1D000000")]
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class DATransform2Class : IDATransform2, DATransform2
    {
        [DispId(0x60020000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetClassName();
        /// <summary>
        /// Init, SwitchTo, SwitchToNumber and SwitchToString return nothing, so any change they
        /// make happens inside the COM object that this wrapper refers to.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        public virtual extern void Init([MarshalAs(UnmanagedType.Interface), In] DABehavior toBvr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Importance([In] double relativeImportance);
        [DispId(0x60020003)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior RunOnce();
        [DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DABehavior SubstituteTime([MarshalAs(UnmanagedType.Interface), In] DANumber xform);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        public virtual extern void SwitchTo([MarshalAs(UnmanagedType.Interface), In] DABehavior SwitchTo);
        [DispId(0x60020006)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SwitchToString([MarshalAs(UnmanagedType.BStr), In] string strToSwitchTo);
        [DispId(0x60020008)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Hook([MarshalAs(UnmanagedType.Interface), In] IDABvrHook notifier);
        [DispId(0x60020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Duration([In] double Duration);
        [DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DABehavior DurationAnim([MarshalAs(UnmanagedType.Interface), In] DANumber Duration);
        /// <summary>
        /// count is passed to the COM side as a 32-bit int, and the managed side does no range
        /// check on it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Repeat([In] int count);
        [DispId(0x6002000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DABehavior RepeatForever();
        [DispId(0x6002000d)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool IsReady([In] bool bBlock);
        /// <summary>
        /// Declared to return DATransform2 directly, so the result needs no cast before it is used
        /// as a transform or inverted again.
        /// </summary>
        [DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DATransform2 Inverse();
    }
}
