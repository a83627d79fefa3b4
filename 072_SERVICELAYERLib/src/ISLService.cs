/*
 * Declares the COM interface for one service: obtaining its underlying service object, opening and
 * closing a connection to a device, and reading service and connection details. Devices are
 * addressed by a 16-bit ID, and failing HRESULTs surface as COMException.
 */
namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;

    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("D9765202-9699-4B14-816C-2AB994DABE9B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(256)))]
    public interface ISLService {
        
        /// <summary>
        /// The object arrives as a raw IUnknown; casting it to the wanted interface makes the
        /// runtime call QueryInterface and throw InvalidCastException if that interface is not
        /// supported.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AccessService([System.Runtime.InteropServices.MarshalAs(UnmanagedType.IUnknown)] out object ppIService);

        /// <summary>
        /// Both arguments are 16-bit shorts, so values above 32767 cannot be passed; the unit of
        /// sTimeOutVal is not stated here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OpenConnection([System.Runtime.InteropServices.InAttribute()]  short sDeviceID,[System.Runtime.InteropServices.InAttribute()]  short sTimeOutVal);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CloseConnection();

        /// <summary>
        /// Both strings arrive as BSTRs that the marshaler copies into managed strings and then
        /// frees, so the caller holds no unmanaged memory afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetServiceInfo([System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_ServiceType")] out SL_ServiceType peServiceType, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pstrVersionInfo, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pstrServiceInfo);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetActiveConnections([System.Runtime.InteropServices.InAttribute()]  short sDeviceID, out short psConnectionsToDevice, out short psConnectionsToMedium);
    }
}
