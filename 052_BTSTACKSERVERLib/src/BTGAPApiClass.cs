/*
 * Wraps a COM coclass whose extern methods are all carried out by the COM object, each identified
 * by its DispId for late binding. Callers can receive notifications in two ways: .NET events from
 * the source interface, or an IDispatch sink handed to RegisterSink and later to UnregisterSink.
 * Several query methods return their results as a VARIANT boxed in object, which the caller must
 * cast. They pair that with a count passed by reference and a maximum size. Two state queries take
 * the address by reference in and out, so the caller's variable can be replaced.
 */
namespace BTSTACKSERVERLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///BTGAPApiClass
    ///</summary>
    /// <remarks>
    ///<p>BTSTACKSERVERLib.BTGAPApiClass is the runtime callable wrapper for the class: CLSID_BTGAPApi (GUID: B405D36C-76B3-43F0-98FD-4193F41B7A10). </p>
    ///</remarks>
    [ComImport()]
    [ComSourceInterfaces("BTSTACKSERVERLib._IBTGAPEvents\0\0")]
    [ClassInterface(((short)(0)))]
    [TypeLibType(((short)(2)))]
    [Guid("B405D36C-76B3-43F0-98FD-4193F41B7A10")]
    public partial class BTGAPApiClass : IBTGAPApi, BTGAPApi, _IBTGAPEvents_Event {
        
        /// <summary>
        /// The PIN crosses as a VARIANT, and its length is supplied separately in pin_code_len
        /// rather than worked out by the wrapper. trusted_mask crosses unchanged as an int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern void GAPBond(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] int pin_code_len, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object pin_code, 
                        [In] int trusted_mask);
        
        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void GAPStopInquiry();
        
        /// <summary>
        /// force_new is a plain int; any nonzero or zero meaning is decided on the COM side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void GAPStartDiscovery(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] int force_new);
        
        /// <summary>
        /// The result is a VARIANT boxed in object. p_list_size is passed by reference next to the
        /// max_size bound.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GAPGetAvailableServices(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] ref int p_list_size, 
                        [In] int max_size);
        
        /// <summary>
        /// Same shape as GAPStartDiscovery plus a guid VARIANT between the address and the int
        /// flag.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern void GAPStartServiceDiscovery(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] int force_new);
        
        /// <summary>
        /// The argument is marshaled as an IDispatch pointer, so a managed object must be
        /// COM-visible for the runtime to wrap it. Otherwise the call fails during marshaling.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern void RegisterSink(
                        [MarshalAs(UnmanagedType.IDispatch)] [In] object lpDispatch);
        
        /// <summary>
        /// The parameter has no explicit [In], but a by-value int crosses in only anyway.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void GAPStartInquiry(int bEnableNoFiltersCB);
        
        /// <summary>
        /// Like GAPGetAvailableServices but without an address. The result is a VARIANT boxed in
        /// object, with the size passed by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GAPGetLocalServices(
                        [In] ref int p_list_size, 
                        [In] int max_size);
        
        /// <summary>
        /// Marshaled the same way as RegisterSink's argument, as an IDispatch pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void UnregisterSink(
                        [MarshalAs(UnmanagedType.IDispatch)] [In] object lpDispatch);
        
        /// <summary>
        /// lNumFilters counts the entries carried in the filters VARIANT. The wrapper does not
        /// check the count against the VARIANT's contents.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void GAPStartFilteredInquiry(
                        [In] int lFilterType, 
                        [In] int lDuration, 
                        [In] int lNumFilters, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object filters);
        
        /// <summary>
        /// Returns a VARIANT boxed in object. bIsServer lacks [In] but, being a by-value int, is
        /// still passed in only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(11)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GAPGetConnectionStats(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string serviceName, 
                        int bIsServer);
        
        /// <summary>
        /// The result is a VARIANT boxed in object. plListSize is passed by reference alongside
        /// lMaxSize.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(12)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GAPGetActiveConnections(
                        [In] ref int plListSize, 
                        [In] int lMaxSize);
        
        /// <summary>
        /// bda is marshaled both ways, so after the call the caller's variable may hold a value the
        /// COM side wrote. plState and pulOpParam are written only by the callee.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern void GAPGetServiceState(
                        [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string serviceName, 
                        out int plState, 
                        out int pulOpParam);
        
        /// <summary>
        /// Same signature as GAPGetServiceState: bda in and out, two out ints written by the
        /// callee.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern void GAPGetApplicationState(
                        [In] [Out] [MarshalAs(UnmanagedType.Struct)] ref object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string serviceName, 
                        out int plState, 
                        out int pulOpParam);
        
        /// <summary>
        /// Unlike the other list queries, the count is an out parameter, so its incoming value is
        /// never sent. lMaxDevices bounds the request.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GAPGetInquiredDevices(
                        out int plNumDevices, 
                        [In] int lMaxDevices);
    }
}
