/*
 * Gives managed code a runtime callable wrapper over a COM coclass whose methods are all extern
 * and carried out by the COM object. FTP_ClientOpen is the only method here that hands back a
 * value, through an out int. Most other client methods take an int as their first argument. The
 * server pair takes at most a guid. Events declared in ComSourceInterfaces reach managed handlers
 * through the implemented event interface.
 */
namespace BTSTACKSERVERLib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///BTFTPApiClass
    ///</summary>
    /// <remarks>
    ///<p>BTSTACKSERVERLib.BTFTPApiClass is the runtime callable wrapper for the class: CLSID_BTFTPApi (GUID: 6C7FD446-C88B-4EB6-8819-E89566F197FD). </p>
    ///</remarks>
    [ComImport()]
    [Guid("6C7FD446-C88B-4EB6-8819-E89566F197FD")]
    [ComSourceInterfaces("BTSTACKSERVERLib._IBTFTPApiEvents\0\0")]
    [ClassInterface(((short)(0)))]
    [TypeLibType(((short)(2)))]
    public partial class BTFTPApiClass : IBTFTPApi, BTFTPApi, _IBTFTPApiEvents_Event {
        
        /// <summary>
        /// addr and guid cross as VARIANTs and the name as a BSTR. pHandle is written by the COM
        /// side, so its value is only meaningful once the call returns without an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern void FTP_ClientOpen(
                        [In] [MarshalAs(UnmanagedType.Struct)] object addr, 
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szServiceName, 
                        out int pHandle);
        
        /// <summary>
        /// Takes just the int, with no other state passed from managed code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void FTP_ClientClose([In] int lHandle);
        
        /// <summary>
        /// szName has no explicit [In], but a by-value string is marshaled in only, so this BSTR
        /// crosses the same way as the others.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void FTP_PutFile(
                        [In] int lHandle, 
                        [MarshalAs(UnmanagedType.BStr)] string szName);
        
        /// <summary>
        /// Two BSTRs go one way: szFile first, then szLocal. Swapping them changes meaning only on
        /// the COM side, so nothing here checks their order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void FTP_GetFile(
                        [In] int lHandle, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szFile, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szLocal);
        
        /// <summary>
        /// Returns void, so any result of this call cannot come back through its return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern void FTP_FolderListing([In] int lHandle);
        
        /// <summary>
        /// The folder name crosses as a BSTR alongside the int handle argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern void FTP_ChangeFolder(
                        [In] int lHandle, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szFolder);
        
        /// <summary>
        /// The string parameter is named szFolder here even though the method name says file. The
        /// marshaling is the same BSTR either way.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void FTP_DeleteFile(
                        [In] int lHandle, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szFolder);
        
        /// <summary>
        /// Takes only the int argument and returns nothing, so any outcome shows up only as an
        /// exception or through events.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern void FTP_Abort([In] int lHandle);
        
        /// <summary>
        /// Like FTP_Root below, this takes no path, only the int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void FTP_Parent([In] int lHandle);
        
        /// <summary>
        /// Takes no path, only the int argument, like FTP_Parent above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void FTP_Root([In] int lHandle);
        
        /// <summary>
        /// One BSTR plus the int, matching FTP_CreateFolder in shape.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern void FTP_CreateEmpty(
                        [In] int lHandle, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szFile);
        
        /// <summary>
        /// Same shape as FTP_CreateEmpty: the int first, then the name as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern void FTP_CreateFolder(
                        [In] int lHandle, 
                        [In] [MarshalAs(UnmanagedType.BStr)] string szFolder);
        
        /// <summary>
        /// DispId 13 is skipped, so late-bound callers go from 12 straight to 14. This call takes
        /// no handle, only a guid VARIANT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern void FTP_CreateServerConnection(
                        [In] [MarshalAs(UnmanagedType.Struct)] object guid);
        
        /// <summary>
        /// Takes no arguments, so it cannot tell several server connections apart from the managed
        /// side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(15)]
        public virtual extern void FTP_RemoveServerConnection();
    }
}
