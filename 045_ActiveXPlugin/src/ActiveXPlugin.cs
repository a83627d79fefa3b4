/*
 * Declares the managed COM interop view of a creatable native class and its dual interface, so
 * managed code can create the object with new and call Load, AddParam, Show, Hide and Clear on it.
 * The runtime forwards each call to the native implementation, and the class also carries a
 * separate event source interface. Every method uses PreserveSig with a void return, so the native
 * signature is kept as declared and no failure HRESULT is raised as an exception.
 */
namespace ActiveXPlugin {
    using System;
    
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    
    /// <summary>
    /// FCanCreate plus ComImport and the class GUID let new create the native object, while the
    /// source-interface string names the events raised through connection points.
    /// </summary>
    [TypeLibType(((short)(TypeLibTypeFlags.FCanCreate)))]
    [ComSourceInterfaces("ActiveXPlugin.DActiveXPluginEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [GuidAttribute("06DD38D3-D187-11CF-A80D-00C04FD74AD8")]
    [ComImport()]
    public class ActiveXPluginClass : IActiveXPlugin, ActiveXPlugin, DActiveXPluginEvents_Event {
        
        /// <summary>
        /// Each DispId here equals the matching interface member's DispId, so late-bound and
        /// early-bound calls reach the same native method.
        /// </summary>
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        public virtual extern void Load([In()] [MarshalAs(UnmanagedType.BStr)] string bstrUrl, [In()] int bDeleteRegistry);
        
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        public virtual extern void AddParam([In()] [MarshalAs(UnmanagedType.BStr)] string bstrName, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrValue);
        
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        public virtual extern void Show();
        
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        public virtual extern void Hide();
        
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        public virtual extern void Clear();
    }

    /// <summary>
    /// Dual and dispatchable flags make the interface callable both through its vtable and through
    /// IDispatch by DispId.
    /// </summary>
    [Guid("06DD38D1-D187-11CF-A80D-00C04FD74AD8")]
    [TypeLibType(((short)(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)))]
    [ComImport()]
    public interface IActiveXPlugin {
        
        /// <summary>
        /// For a ComImport interface, declaration order sets the vtable slots, so reordering these
        /// members would make calls land on different native methods.
        /// </summary>
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        void Load([In()] [MarshalAs(UnmanagedType.BStr)] string bstrUrl, [In()] int bDeleteRegistry);
        
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        void AddParam([In()] [MarshalAs(UnmanagedType.BStr)] string bstrName, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrValue);
        
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        void Show();
        
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        void Hide();
        
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        void Clear();
    }
}
