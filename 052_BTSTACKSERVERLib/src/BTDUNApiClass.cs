/*
 * Wraps a COM coclass for managed code: creating an instance creates the COM object named by the
 * Guid, and the TypeLibType flags mark it as creatable. Both extern methods have no managed body,
 * so the COM object carries them out. The events interface named in ComSourceInterfaces is
 * surfaced as .NET events through the implemented _IBTDUNApiEvents_Event interface.
 */
namespace BTSTACKSERVERLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///BTDUNApiClass
    ///</summary>
    /// <remarks>
    ///<p>BTSTACKSERVERLib.BTDUNApiClass is the runtime callable wrapper for the class: CLSID_BTDUNApi (GUID: BDE3C238-9E6E-48AD-976A-150EEA183A21). </p>
    ///</remarks>
    [ComImport()]
    [ComSourceInterfaces("BTSTACKSERVERLib._IBTDUNApiEvents\0\0")]
    [TypeLibType(((short)(2)))]
    [Guid("BDE3C238-9E6E-48AD-976A-150EEA183A21")]
    [ClassInterface(((short)(0)))]
    public partial class BTDUNApiClass : IBTDUNApi, BTDUNApi, _IBTDUNApiEvents_Event {
        
        /// <summary>
        /// The two object parameters cross as VARIANTs and the name as a BSTR; a failing HRESULT
        /// from the COM side surfaces as a managed exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern void DUNCreateConnection(
                        [In] [MarshalAs(UnmanagedType.Struct)] object bda, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szServiceName, 
                        [In] int IsServer);
        
        /// <summary>
        /// Takes only an int flag and a 16-bit port number, because the create call returns nothing
        /// that could be passed back in.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void DUNRemoveConnection(
                        [In] int bServer, 
                        [In] short nComPort);
    }
}
