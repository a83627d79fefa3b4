/*
 * Declares the COM interface for listing, adding, removing and inspecting the media of the
 * component, each named by an SL_MediaType value. Every method returns an HRESULT underneath;
 * because none is marked PreserveSig, a failing HRESULT surfaces as a COMException and a declared
 * return value stands for the trailing out value.
 */
namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// For an IUnknown-based interface the runtime maps methods to vtable slots in declaration
    /// order, so adding, removing or reordering members here sends calls to the wrong entry in the
    /// component.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("EDE36A40-258A-4982-AD8B-CC61C334C86D")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(256)))]
    public interface ISLMediaControl {
        
        /// <summary>
        /// Both list methods return a VARIANT converted to object; its element type is not fixed by
        /// this declaration, so test it before casting.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetAvailableMedia();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetOpenMedia();

        /// <summary>
        /// The medium goes out as its integer value, for example SL_MEDIA_USB as 3 and
        /// SL_MEDIA_UNKNOWN as 255.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveMedium([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_MediaType")] SL_MediaType eMedium);

        /// <summary>
        /// lAddParam is a 32-bit value passed through unchanged; this interface does not define its
        /// meaning.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddMedium([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_MediaType")] SL_MediaType eMedium, [System.Runtime.InteropServices.InAttribute()] int lAddParam);

        /// <summary>
        /// Both results come back through out parameters; pfIsUsed has no MarshalAs, so the COM
        /// interop default for bool, VARIANT_BOOL, applies.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetMediaInfo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("SERVICELAYERLib.SL_MediaType")] SL_MediaType eMedium, out bool pfIsUsed, out int plCurrentVal);
    }
}
