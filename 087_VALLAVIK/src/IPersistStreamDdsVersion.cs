/*
 * Adds SaveVersion to IPersistStream, taking the stream and clear-dirty flag of Save plus a
 * DdsPersistenceVersion value. The restated base members hold the IPersist and IPersistStream
 * vtable slots in order before it.
 */
namespace VALLAVIK;

using System;
using System.Runtime.InteropServices;

[ComImport()]
[Guid("5DDA9735-314C-4ED3-90B3-E8F02C51136F")]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
public interface IPersistStreamDdsVersion : IPersistStream
{
    new void GetClassID(out Guid pClassID);
    new void IsDirty();
    new void Load([In][MarshalAs(UnmanagedType.Interface)] IStream pstm);
    new void Save([In][MarshalAs(UnmanagedType.Interface)] IStream pstm, [In] int fClearDirty);
    new void GetSizeMax(out _ULARGE_INTEGER pcbSize);
    void SaveVersion([MarshalAs(UnmanagedType.Interface)] IStream pstream, int fClearDirty, DdsPersistenceVersion PersistenceVersion);
}
