namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;
    
    /// <summary>
    ///Service provider interface which allows applications to
    ///enumerate the available services for a device
    ///and request that the service layer construct a given
    ///service interface.
    ///</summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("BB508E5E-4BF5-491E-AEA7-C96109A67C1D")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(256)))]
    public interface ISLServiceProvider {
        
        /// <summary>
        ///Specifies a list of all available services 
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetAvailableServices([System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] out object pvServiceTypes);

        /// <summary>
        /// The returned object is a raw IUnknown that must be cast to the interface matching the
        /// requested service type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.IUnknown)]
        object GetService([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_ServiceType")] SL_ServiceType eServiceType);
    }
}
