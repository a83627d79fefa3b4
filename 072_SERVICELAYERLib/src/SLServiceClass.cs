/*
 * Declares the creatable COM class that implements both ISLService and ISLServiceEx, so one
 * instance offers connection handling and server-mode control. Creating it with new asks the
 * runtime to create the component by the CLSID in GuidAttribute; every member is extern and has no
 * managed body. Unlike the device-list and media-control classes it declares no event source.
 */
namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// TypeLibType here is 18 rather than the 2 used on the other classes; the attribute records
    /// type-library metadata and does not change how calls are made.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("F3A3FB58-27A9-4209-9A5B-C7861494B957")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(18)))]
    public class SLServiceClass : ISLService, SLService, ISLServiceEx {
        
        /// <summary>
        /// Returns the service object as raw IUnknown; cast it to the expected interface to query
        /// for it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AccessService([System.Runtime.InteropServices.MarshalAs(UnmanagedType.IUnknown)] out object ppIService);
        
        /// <summary>
        /// CloseConnection takes no arguments, so the connection opened here is tracked by the
        /// component rather than passed back in by the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void OpenConnection([System.Runtime.InteropServices.InAttribute()]  short sDeviceID,[System.Runtime.InteropServices.InAttribute()]  short sTimeOutVal);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void CloseConnection();
        
        /// <summary>
        /// Three out values: the service type as an SL_ServiceType and two BSTRs converted to
        /// managed strings.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetServiceInfo([System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_ServiceType")] out SL_ServiceType peServiceType, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pstrVersionInfo, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pstrServiceInfo);
        
        /// <summary>
        /// Both counts come back as 16-bit shorts through out parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetActiveConnections([System.Runtime.InteropServices.InAttribute()]  short sDeviceID, out short psConnectionsToDevice, out short psConnectionsToMedium);
        
        /// <summary>
        /// StartServerMode and StopServerMode belong to ISLServiceEx; calling them on this class or
        /// through that interface reaches the same component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void StartServerMode();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void StopServerMode();
    }
}
