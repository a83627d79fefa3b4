/*
 * Declares a COM interface, bound by its GUID to a native object, that adds one call, Render,
 * which returns an IDAImage. The IDABehavior members are declared again first, in their original
 * order, because a ComImport interface takes its vtable layout from its own declarations. Render
 * must therefore stay in the last slot, and any member added later goes after it.
 */
namespace DirectAnimation
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(0x1050)]
    [Guid("C46C1BD5-3C52-11D0-9200-848C1D000000")]
    [ComImport]
    public interface IDAMontage : IDABehavior
    {
        [DispId(0x60020000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetClassName();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        /// <summary>
        /// Behavior-returning members such as this one return a DABehavior interface pointer from
        /// the native side; the double is passed by value.
        /// </summary>
        [DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DABehavior Importance([In] double relativeImportance);
        [DispId(0x60020003)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [DispId(0x60020004)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        void SwitchTo([In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(0x60020006)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        /// <summary>
        /// The notifier is marshaled as an interface pointer to IDABvrHook and handed to the native
        /// object, which returns a DABehavior.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020009)]
        DABehavior Duration([In] double Duration);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a)]
        DABehavior DurationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        /// <summary>
        /// count is passed as a 32-bit signed int with no range check on the managed side, so any
        /// limits are applied natively.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000b)]
        DABehavior Repeat([In] int count);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000c)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DABehavior RepeatForever();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000d)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// Render returns the IDAImage interface type itself, not a DA-prefixed type like the
        /// inherited members; both are marshaled as interface pointers.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60030000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        IDAImage Render();
    }
}
