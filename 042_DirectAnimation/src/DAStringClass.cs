/*
 * Exposes a creatable COM string behavior object to managed code. Every member is an extern
 * InternalCall stub, and the runtime forwards each call to the COM object that the class Guid
 * identifies. The members in the 0x60020000 DispId range form a behavior set, and each class in
 * this namespace repeats it in the same DispId order. The members in the 0x60030000 range belong
 * to this string type only. Strings cross as BSTRs, and behaviors cross as interface pointers that
 * are wrapped in runtime-callable wrappers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DirectAnimation
{
    /// <summary>
    /// ClassInterfaceType.None means no class interface is generated, so callers reach the object
    /// through IDAString or DAString. FCanCreate marks the class as one that managed code can
    /// create with new DAStringClass().
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("C46C1BC4-3C52-11D0-9200-848C1D000000")]
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    public class DAStringClass : IDAString, DAString
    {
        [DispId(0x60020000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetClassName();
        [DispId(0x60020001)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Init([MarshalAs(UnmanagedType.Interface), In] DABehavior toBvr);
        /// <summary>
        /// The result is typed only as DABehavior, not DAString. Callers cast it before using the
        /// string members, and that cast queries the wrapped COM object for the interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior Importance([In] double relativeImportance);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020003)]
        public virtual extern DABehavior RunOnce();
        [DispId(0x60020004)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior SubstituteTime([MarshalAs(UnmanagedType.Interface), In] DANumber xform);
        [DispId(0x60020005)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SwitchTo([MarshalAs(UnmanagedType.Interface), In] DABehavior SwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020006)]
        public virtual extern void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SwitchToString([MarshalAs(UnmanagedType.BStr), In] string strToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        public virtual extern DABehavior Hook([MarshalAs(UnmanagedType.Interface), In] IDABvrHook notifier);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020009)]
        public virtual extern DABehavior Duration([In] double Duration);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern DABehavior DurationAnim([MarshalAs(UnmanagedType.Interface), In] DANumber Duration);
        [DispId(0x6002000b)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DABehavior Repeat([In] int count);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000c)]
        public virtual extern DABehavior RepeatForever();
        [DispId(0x6002000d)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool IsReady([In] bool bBlock);
        /// <summary>
        /// The BSTR that the COM side returns is converted into a new managed string.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x60030000)]
        public virtual extern string Extract();
        /// <summary>
        /// The four arguments go across in order as BSTR, BSTR, bool and double. The result is
        /// already typed DAString, so unlike the behavior-range methods above it needs no cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030001)]
        public virtual extern DAString AnimateProperty([MarshalAs(UnmanagedType.BStr), In] string propertyPath_0, [MarshalAs(UnmanagedType.BStr), In] string scriptingLanguage_1, [In] bool invokeAsMethod_2, [In] double minUpdateInterval_3);
    }
}
