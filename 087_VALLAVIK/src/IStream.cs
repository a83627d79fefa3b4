namespace VALLAVIK;

using System;
using System.Runtime.InteropServices;

// The storage types that IPersistStream, IPersistStorage and IEnumSTATSTG use, in the same form
// as the part's ISequentialStream. The code gives no Guid or members for IStorage.
[ComImport()]
[Guid("0000000C-0000-0000-C000-000000000046")]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
public interface IStream : ISequentialStream
{
    new void Read([Out] IntPtr pv, [In] uint cb, out uint pcbRead);
    new void Write([In] IntPtr pv, [In] uint cb, out uint pcbWritten);
    void RemoteSeek([In] _LARGE_INTEGER dlibMove, [In] uint dwOrigin, out _ULARGE_INTEGER plibNewPosition);
    void SetSize([In] _ULARGE_INTEGER libNewSize);
    void RemoteCopyTo([In][MarshalAs(UnmanagedType.Interface)] IStream pstm, [In] _ULARGE_INTEGER cb, out _ULARGE_INTEGER pcbRead, out _ULARGE_INTEGER pcbWritten);
    void Commit([In] uint grfCommitFlags);
    void Revert();
    void LockRegion([In] _ULARGE_INTEGER libOffset, [In] _ULARGE_INTEGER cb, [In] uint dwLockType);
    void UnlockRegion([In] _ULARGE_INTEGER libOffset, [In] _ULARGE_INTEGER cb, [In] uint dwLockType);
    void Stat(out tagSTATSTG pstatstg, [In] uint grfStatFlag);
    void Clone([MarshalAs(UnmanagedType.Interface)] out IStream ppstm);
}

public interface IStorage
{
}

[StructLayout(LayoutKind.Sequential, Pack = 4)]
public struct _FILETIME
{
    public uint dwLowDateTime;
    public uint dwHighDateTime;
}

[StructLayout(LayoutKind.Sequential, Pack = 8)]
public struct tagSTATSTG
{
    [MarshalAs(UnmanagedType.LPWStr)]
    public string pwcsName;
    public uint type;
    public _ULARGE_INTEGER cbSize;
    public _FILETIME mtime;
    public _FILETIME ctime;
    public _FILETIME atime;
    public uint grfMode;
    public uint grfLocksSupported;
    public Guid clsid;
    public uint grfStateBits;
    public uint reserved;
}
