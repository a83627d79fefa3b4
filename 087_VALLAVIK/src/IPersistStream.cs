/*
 * Declares the standard COM interface for objects that persist into an IStream, with GetSizeMax
 * giving the byte bound for a Save.
 */
namespace VALLAVIK;

using System;
using System.Runtime.InteropServices;

[ComImport()]
[Guid("00000109-0000-0000-C000-000000000046")]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
public interface IPersistStream : IPersist
{
    new void GetClassID(out Guid pClassID);
    new void IsDirty();
    void Load([In][MarshalAs(UnmanagedType.Interface)] IStream pstm);
    /// <summary>
    /// A nonzero fClearDirty clears the object's dirty state after the save.
    /// </summary>
    void Save([In][MarshalAs(UnmanagedType.Interface)] IStream pstm, [In] int fClearDirty);
    void GetSizeMax(out _ULARGE_INTEGER pcbSize);
}
