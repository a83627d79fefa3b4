/*
 * Bridges ISLDeviceListNotify callbacks to managed code: COM calls DeviceListChanged on this
 * object, which invokes m_DeviceListChangedDelegate when one has been assigned.
 */
namespace SERVICELAYERLib {
    
    
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ISLDeviceListNotify_SinkHelper : SERVICELAYERLib.ISLDeviceListNotify {
        
        /// <summary>
        ///Dynamic wrapper around the COM event DeviceListChanged.
        ///</summary>
        public SERVICELAYERLib.ISLDeviceListNotify_DeviceListChangedEventHandler m_DeviceListChangedDelegate;
        
        /// <summary>
        /// Set to 0 by the constructor; nothing else in this class reads or writes it.
        /// </summary>
        public int m_dwCookie;
        
        internal ISLDeviceListNotify_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_DeviceListChangedDelegate = null;
        }
        
        public void DeviceListChanged() {
            // With no delegate assigned the callback returns quietly instead of throwing a
            // NullReferenceException back into the COM caller.
            if ((this.m_DeviceListChangedDelegate != null)) {
                this.m_DeviceListChangedDelegate();
            }
        }
    }
}
