/*
 * Declares the creatable COM class for media control: new SLMediaControlClass() has the runtime
 * create the component by the CLSID in GuidAttribute, and each extern member is dispatched to that
 * component through ISLMediaControl. The two events match the ISLMediaControlNotify callbacks and
 * use the same delegate types that ISLMediaControlNotify_SinkHelper forwards to. Failing HRESULTs
 * from the component surface as COMException.
 */
namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The events come from ISLMediaControlNotify; the trailing null characters end the list of
    /// source interface names.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("SERVICELAYERLib.ISLMediaControlNotify\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("D05D5AC0-CBDC-43B7-AADB-E3AC4E98CCE9")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    public class SLMediaControlClass : ISLMediaControl, SLMediaControl, ISLMediaControlNotify_Event {
        
        /// <summary>
        /// extern with InternalCall means there is no managed body; the call goes to the matching
        /// ISLMediaControl slot of the component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetAvailableMedia();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetOpenMedia();
        
        /// <summary>
        /// eMedium is sent as its integer value, so SL_MEDIA_RS232 goes out as 1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RemoveMedium([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_MediaType")] SL_MediaType eMedium);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AddMedium([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_MediaType")] SL_MediaType eMedium, [System.Runtime.InteropServices.InAttribute()] int lAddParam);
        
        /// <summary>
        /// When the component returns a failing HRESULT a COMException is thrown, and the call
        /// yields no usable pfIsUsed or plCurrentVal.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetMediaInfo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_MediaType")] SL_MediaType eMedium, out bool pfIsUsed, out int plCurrentVal);
        /// <summary>
        /// Each handler receives the SL_MediaType the component reports, and an integer with no
        /// named member is passed through as the enum unchanged.
        /// </summary>
        public virtual extern event ISLMediaControlNotify_MediumRemovedEventHandler MediumRemoved;
        public virtual extern event ISLMediaControlNotify_MediumAddedEventHandler MediumAdded;
    }
}
