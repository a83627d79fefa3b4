/*
 * Declares a COM interface that the runtime binds by its GUID to an existing native object, so
 * each call is forwarded through COM and none runs in managed code. The members inherited from
 * IDABehavior are declared again, in the same order, ahead of the one member this interface adds.
 * A ComImport interface takes its vtable slots from its own declaration order, so moving or
 * dropping a member shifts every later slot and sends calls to the wrong native method.
 */
namespace DirectAnimation
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The GUID is the interface ID the runtime asks the native object for when casting; if it does
    /// not match an ID the object answers to, the cast fails.
    /// </summary>
    [Guid("C46C1BE5-3C52-11D0-9200-848C1D000000")]
    [TypeLibType(0x1050)]
    [ComImport]
    public interface IDAMicrophone : IDABehavior
    {
        /// <summary>
        /// No member sets PreserveSig, so the native HRESULT stays hidden: a failing one is thrown
        /// as a .NET exception, and the declared return value is filled from the native out
        /// parameter.
        /// </summary>
        [DispId(0x60020000)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        string GetClassName();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020002)]
        DABehavior Importance([In] double relativeImportance);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RunOnce();
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020004)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        void SwitchTo([In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        [DispId(0x60020006)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In] double numToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        /// <summary>
        /// The inherited members use DispIds in the 0x60020000 range, rising by one per member;
        /// late-bound callers go by these numbers rather than by the vtable.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020009)]
        DABehavior Duration([In] double Duration);
        [DispId(0x6002000a)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior DurationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000b)]
        DABehavior Repeat([In] int count);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000c)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior RepeatForever();
        [DispId(0x6002000d)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// The only member this interface adds takes the next DispId range and passes a
        /// DATransform3 interface pointer to the native object, which returns a DAMicrophone.
        /// </summary>
        [DispId(0x60030000)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DAMicrophone Transform([In, MarshalAs(UnmanagedType.Interface)] DATransform3 xf_0);
    }
}
