/*
 * Declares a managed view of a COM stream so .NET code can call a native stream object to read and
 * write bytes, seek, resize, copy into another stream, commit or revert changes, lock byte ranges,
 * query status and clone. None of the methods has a managed body. The runtime sends each call to
 * the native object by vtable slot in declaration order, so reordering or inserting members here
 * sends calls to the wrong native method. A failing HRESULT from the native side surfaces as an
 * exception rather than as a return value.
 */
namespace MSVidCtlLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [InterfaceType(((short)(1)))]
    [Guid("0000000C-0000-0000-C000-000000000046")]
    public interface IStream : ISequentialStream
    {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteRead(
                            out byte pv,
                            [In()] uint cb,
                            out uint pcbRead);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteWrite(
                            [In()] ref byte pv,
                            [In()] uint cb,
                            out uint pcbWritten);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteSeek(
                            [In()] _LARGE_INTEGER dlibMove,
                            [In()] uint dwOrigin,
                            out _ULARGE_INTEGER plibNewPosition);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetSize(
                            [In()] _ULARGE_INTEGER libNewSize);
        
        /// <summary>
        /// The destination is any object exposing this same interface. The counts of bytes read and
        /// bytes written come back separately through the two out structs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteCopyTo(
                            [In()] [MarshalAs(UnmanagedType.Interface)] IStream pstm,
                            [In()] _ULARGE_INTEGER cb,
                            out _ULARGE_INTEGER pcbRead,
                            out _ULARGE_INTEGER pcbWritten);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Commit(
                            [In()] uint grfCommitFlags);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Revert();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void LockRegion(
                            [In()] _ULARGE_INTEGER libOffset,
                            [In()] _ULARGE_INTEGER cb,
                            [In()] uint dwLockType);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void UnlockRegion(
                            [In()] _ULARGE_INTEGER libOffset,
                            [In()] _ULARGE_INTEGER cb,
                            [In()] uint dwLockType);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Stat(out tagSTATSTG pstatstg, [In()] uint grfStatFlag);
        
        /// <summary>
        /// The new stream arrives through an out parameter as a COM interface pointer, which the
        /// marshaler wraps so the caller can use it like any other IStream.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clone(
                            [MarshalAs(UnmanagedType.Interface)] out IStream ppstm);
    }
}
