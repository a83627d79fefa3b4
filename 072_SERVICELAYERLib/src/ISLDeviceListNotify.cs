/*
 * Defines the callback interface a COM source calls when its device list changes, and the
 * parameterless delegate type that managed subscribers use.
 */
namespace SERVICELAYERLib {
    
    /// <summary>
    /// ComVisible(false) keeps this delegate out of any type library exported from this assembly;
    /// it takes no arguments, so a handler learns only that a change happened and must fetch the
    /// list again.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void ISLDeviceListNotify_DeviceListChangedEventHandler();
    
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("5D17DD20-5F29-471B-9F58-C7E738C3123E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(256)))]
    public interface ISLDeviceListNotify {
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeviceListChanged();
    }
}
