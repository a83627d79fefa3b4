/*
 * Declares a second COM interface with two parameterless calls that start and stop a server mode;
 * it has its own IID, so it is reached by casting an object that also implements it, such as
 * SLServiceClass.
 */
namespace SERVICELAYERLib {
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// As with the other IUnknown-based interfaces, StartServerMode and StopServerMode take vtable
    /// slots in declaration order.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("0B41627A-46BF-473A-B864-B497FE368F1D")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(256)))]
    public interface ISLServiceEx {

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StartServerMode();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StopServerMode();
    }
}
