namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;
    
    /// <summary>
    ///Service provider which allows applications to
    ///enumerate the available services for a device
    ///and request that the service layer construct a given
    ///service interface.
    ///</summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("60F64813-321C-408F-8391-4B4C81E992C5")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    public class SLServiceProviderClass : ISLServiceProvider, SLServiceProvider {
        
        /// <summary>
        ///Specifies a list of all available services 
        ///</summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetAvailableServices([System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)] out object pvServiceTypes);
        
        /// <summary>
        /// Requesting a type not listed by GetAvailableServices is left to the native side to
        /// reject.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.IUnknown)]
        public virtual extern object GetService([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_ServiceType")] SL_ServiceType eServiceType);
    }
}
