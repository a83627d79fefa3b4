/*
 * Declares the creatable COM class behind the device list: constructing it with new makes the
 * runtime create the component by the CLSID in GuidAttribute, and GetDeviceList and the
 * DeviceListChanged event are both carried out by that component.
 */
namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The source-interface string lists interface names separated and ended by null characters,
    /// here only ISLDeviceListNotify.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("SERVICELAYERLib.ISLDeviceListNotify\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.GuidAttribute("ACF50018-41F8-476D-85FD-CD953DAE4A49")]
    public class SLDeviceListClass : ISLDeviceList, SLDeviceList, ISLDeviceListNotify_Event {
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetDeviceList();
        /// <summary>
        /// Handlers take no arguments, matching the delegate type that
        /// ISLDeviceListNotify_SinkHelper invokes.
        /// </summary>
        public virtual extern event ISLDeviceListNotify_DeviceListChangedEventHandler DeviceListChanged;
    }
}
