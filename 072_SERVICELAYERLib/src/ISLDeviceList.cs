/*
 * Declares the COM interface through which a caller fetches the device list, returned as one
 * VARIANT that the runtime unpacks into a managed object.
 */
namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;
    
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("7CC6699D-AC97-4505-A8AA-9CD223FF159E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(256)))]
    public interface ISLDeviceList {
        
        /// <summary>
        /// A failing HRESULT surfaces as a COMException, since PreserveSig is not set; the element
        /// type inside the VARIANT is not fixed here, so check it before casting.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetDeviceList();
    }
}
