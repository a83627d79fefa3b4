/*
 * Declares a COM interface, bound by its GUID to a native object, that adds calls for reading a
 * double, for animating with a property path and a scripting language, and for producing strings.
 * The IDABehavior members are declared again first, in order, so the vtable slots match. Extract
 * returns a plain double. AnimateProperty, ToStringAnim and ToString each return another interface
 * pointer produced by the native object.
 */
namespace DirectAnimation
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport]
    [Guid("9CDE7340-3C20-11D0-A330-00AA00B92C03")]
    [TypeLibType(0x1050)]
    public interface IDANumber : IDABehavior
    {
        /// <summary>
        /// GetClassName returns a BSTR, which the marshaler turns into a managed string.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020000)]
        string GetClassName();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        void Init([In, MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Importance([In] double relativeImportance);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020003)]
        DABehavior RunOnce();
        [DispId(0x60020004)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior SubstituteTime([In, MarshalAs(UnmanagedType.Interface)] DANumber xform);
        [DispId(0x60020005)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchTo([In, MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
        /// <summary>
        /// SwitchToNumber and SwitchToString take raw values, a double and a BSTR string, where
        /// SwitchTo takes a DABehavior interface pointer.
        /// </summary>
        [DispId(0x60020006)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToNumber([In] double numToSwitchTo);
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SwitchToString([In, MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020008)]
        DABehavior Hook([In, MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020009)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DABehavior Duration([In] double Duration);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000a)]
        DABehavior DurationAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber Duration);
        [DispId(0x6002000b)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DABehavior Repeat([In] int count);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002000c)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        DABehavior RepeatForever();
        /// <summary>
        /// bBlock is passed to the native object, and its bool result is read back through the
        /// hidden out parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000d)]
        bool IsReady([In] bool bBlock);
        /// <summary>
        /// Extract is the only added member that returns a value type; the double comes back
        /// through the hidden out parameter with no interface marshaling.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030000)]
        double Extract();
        /// <summary>
        /// The four arguments pass straight through, two strings as BSTRs, then a bool and a
        /// double, and the native object returns a new DANumber. The _0 to _3 suffixes on the names
        /// have no effect on marshaling.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DANumber AnimateProperty([In, MarshalAs(UnmanagedType.BStr)] string propertyPath_0, [In, MarshalAs(UnmanagedType.BStr)] string scriptingLanguage_1, [In] bool invokeAsMethod_2, [In] double minUpdateInterval_3);
        /// <summary>
        /// ToStringAnim takes precision as a DANumber interface pointer, while ToString below takes
        /// a plain double; each has its own DispId and vtable slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030002)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DAString ToStringAnim([In, MarshalAs(UnmanagedType.Interface)] DANumber precision_0);
        /// <summary>
        /// ToString(double) has a parameter, so it neither overrides nor hides the parameterless
        /// object.ToString(); a call with no argument still goes to the managed object method and
        /// not to this COM slot.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60030003)]
        DAString ToString([In] double precision_0);
    }
}
