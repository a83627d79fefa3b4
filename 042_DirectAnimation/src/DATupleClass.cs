/*
 * Exposes a creatable COM tuple behavior to managed code. Each member is an extern InternalCall
 * stub that the runtime forwards to the COM object with the class Guid. The class shares the
 * 0x60020000-range behavior members with the other classes here. It adds Nth as its only member in
 * the 0x60030000 range.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DirectAnimation
{
    /// <summary>
    /// ClassInterfaceType.None means callers reach the object through IDATuple or DATuple rather
    /// than a generated class interface.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("5DFB2651-9668-11D0-B17B-00C04FC2A0CA")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class DATupleClass : IDATuple, DATuple
    {
        [DispId(0x60020000)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern string GetClassName();
        [DispId(0x60020001)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Init([MarshalAs(UnmanagedType.Interface), In] DABehavior toBvr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020002)]
        public virtual extern DABehavior Importance([In] double relativeImportance);
        [DispId(0x60020003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DABehavior RunOnce();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SubstituteTime([MarshalAs(UnmanagedType.Interface), In] DANumber xform);
        [DispId(0x60020005)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SwitchTo([MarshalAs(UnmanagedType.Interface), In] DABehavior SwitchTo);
        [DispId(0x60020006)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SwitchToNumber([In] double numToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        public virtual extern void SwitchToString([MarshalAs(UnmanagedType.BStr), In] string strToSwitchTo);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Hook([MarshalAs(UnmanagedType.Interface), In] IDABvrHook notifier);
        /// <summary>
        /// Duration takes a constant double, whereas DurationAnim below passes a DANumber interface
        /// pointer.
        /// </summary>
        [DispId(0x60020009)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Duration([In] double Duration);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000a)]
        public virtual extern DABehavior DurationAnim([MarshalAs(UnmanagedType.Interface), In] DANumber Duration);
        [DispId(0x6002000b)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Repeat([In] int count);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000c)]
        public virtual extern DABehavior RepeatForever();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000d)]
        public virtual extern bool IsReady([In] bool bBlock);
        /// <summary>
        /// index_0 is passed through as an int, and the managed side does no bounds check on it.
        /// The element comes back typed only as DABehavior. Callers cast it to the specific
        /// behavior interface they expect, and that cast queries the COM object for that interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030000)]
        public virtual extern DABehavior Nth([In] int index_0);
    }
}
