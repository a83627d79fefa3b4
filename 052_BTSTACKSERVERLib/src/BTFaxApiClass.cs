/*
 * Lets managed code create and drive a COM coclass: the two extern methods forward to the COM
 * object. Events from the listed source interface arrive through the implemented
 * _IBTFaxApiEvents_Event interface.
 */
namespace BTSTACKSERVERLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///BTFaxApiClass
    ///</summary>
    /// <remarks>
    ///<p>BTSTACKSERVERLib.BTFaxApiClass is the runtime callable wrapper for the class: CLSID_BTFaxApi (GUID: DC50A422-BA41-11D4-9026-0080BD080808). </p>
    ///</remarks>
    [ComImport()]
    [ComSourceInterfaces("BTSTACKSERVERLib._IBTFaxApiEvents\0\0")]
    [Guid("DC50A422-BA41-11D4-9026-0080BD080808")]
    [ClassInterface(((short)(0)))]
    [TypeLibType(((short)(2)))]
    public partial class BTFaxApiClass : IBTFaxApi, BTFaxApi, _IBTFaxApiEvents_Event {
        
        /// <summary>
        /// The address and guid cross as VARIANTs, the name as a BSTR and IsServer as a plain
        /// 32-bit int. Errors come back as exceptions, not return codes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern void FAXCreateConnection(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szServiceName, 
                        [In] int IsServer);
        
        /// <summary>
        /// Needs only the int flag and a short port number, since the create call returns no
        /// identifier to pass back in.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void FAXRemoveConnection(
                        [In] int bServer, 
                        [In] short nComPort);
    }
}
