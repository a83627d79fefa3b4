/*
 * Adds SaveVersion to IPersistStorage, taking the same storage and flag as Save plus a
 * DdsPersistenceVersion value. The restated IPersistStorage members hold the vtable slots in base
 * order ahead of it.
 */
namespace VALLAVIK;

using System;
using System.Runtime.InteropServices;

[ComImport()]
[Guid("637503D4-87ED-4FE5-BA08-F569466BE693")]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
public interface IPersistStorageDdsVersion : IPersistStorage
{
    new void GetClassID(out Guid pClassID);
    new void IsDirty();
    new void InitNew([In][MarshalAs(UnmanagedType.Interface)] IStorage pStg);

    new void Load([In][MarshalAs(UnmanagedType.Interface)] IStorage pStg);
    new void Save([In][MarshalAs(UnmanagedType.Interface)] IStorage pStgSave, [In] int fSameAsLoad);
    new void SaveCompleted([In][MarshalAs(UnmanagedType.Interface)] IStorage pStgNew);
    new void HandsOffStorage();
    /// <summary>
    /// Last in the vtable, so inserting members before it would shift its slot.
    /// </summary>
    void SaveVersion([MarshalAs(UnmanagedType.Interface)] IStorage pstorage, int fSameAsLoad, DdsPersistenceVersion PersistenceVersion);
}
