/*
 * Declares the callback interface a COM source calls when a medium is added or removed, each call
 * naming the medium by its SL_MediaType value.
 */
namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// MediumRemoved takes the first slot after IUnknown and MediumAdded the second; swapping their
    /// order here would deliver each notification to the other method.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("49DD69DA-072A-428A-8E7E-0137D0815D21")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(256)))]
    public interface ISLMediaControlNotify {
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MediumRemoved([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_MediaType")] SL_MediaType eMedium);

        /// <summary>
        /// An integer with no named member still arrives as the enum unchanged, because converting
        /// an integer to an enum performs no range check.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MediumAdded([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_MediaType")] SL_MediaType eMedium);
    }
}
