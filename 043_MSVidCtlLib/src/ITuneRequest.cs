/*
 * Describes a COM tune request that exposes the tuning space and components it carries, can clone
 * itself, and holds a locator that callers may read or replace. With no InterfaceType attribute
 * the interface is dual, so callers reach each member either through the vtable in declaration
 * order or through IDispatch by its DispId.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [TypeLibType(((short)(4288)))]
    [Guid("07DDC146-FC3D-11D2-9D8C-00C04F72D980")]
    public interface ITuneRequest
    {
        
        [DispId(1)]
        ITuningSpace TuningSpace
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(2)]
        IComponents Components
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ITuneRequest Clone();
        
        /// <summary>
        /// The getter and setter share DispId 4, as a property get and put do under IDispatch.
        /// Setting the property passes the new locator to the native object as a COM interface
        /// pointer.
        /// </summary>
        [DispId(4)]
        ILocator Locator
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
    }
}
