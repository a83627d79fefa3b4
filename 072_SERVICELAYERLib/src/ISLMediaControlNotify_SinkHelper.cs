/*
 * Receives ISLMediaControlNotify calls from COM and forwards each to the matching delegate field,
 * passing the medium value through unchanged; a notification whose delegate is null is dropped
 * without error.
 */
namespace SERVICELAYERLib {
    
    
    /// <summary>
    /// ClassInterfaceType.None means COM sees only the ISLMediaControlNotify interface on this
    /// object, with no class interface built from its public members.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ISLMediaControlNotify_SinkHelper : SERVICELAYERLib.ISLMediaControlNotify {
        
        /// <summary>
        ///Dynamic wrapper around the COM event MediumAdded.
        ///</summary>
        public SERVICELAYERLib.ISLMediaControlNotify_MediumAddedEventHandler m_MediumAddedDelegate;
        
        /// <summary>
        ///Dynamic wrapper around the COM event MediumRemoved.
        ///</summary>
        public SERVICELAYERLib.ISLMediaControlNotify_MediumRemovedEventHandler m_MediumRemovedDelegate;
        
        /// <summary>
        /// Set to 0 by the constructor; this class never touches it again.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Internal, so only code in this assembly can create a sink; both delegates start null, so
        /// no notification reaches managed code until one is assigned.
        /// </summary>
        internal ISLMediaControlNotify_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_MediumAddedDelegate = null;
            this.m_MediumRemovedDelegate = null;
        }
        
        public void MediumAdded(SERVICELAYERLib.SL_MediaType eMedium) {
            if ((this.m_MediumAddedDelegate != null)) {
                this.m_MediumAddedDelegate(eMedium);
            }
        }
        
        public void MediumRemoved(SERVICELAYERLib.SL_MediaType eMedium) {
            if ((this.m_MediumRemovedDelegate != null)) {
                this.m_MediumRemovedDelegate(eMedium);
            }
        }
    }
}
