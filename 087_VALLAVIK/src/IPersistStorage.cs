/*
 * Declares the standard COM interface for objects that persist into an IStorage: InitNew or Load
 * comes first, then Save followed by SaveCompleted.
 */
namespace VALLAVIK;

using System;
using System.Runtime.InteropServices;

[ComImport()]
[Guid("0000010A-0000-0000-C000-000000000046")]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
public interface IPersistStorage : IPersist
{
    /// <summary>
    /// Redeclared with new because COM interop builds a derived interface's vtable only from its
    /// own members, so the base methods must come first and in order.
    /// </summary>
    new void GetClassID(out Guid pClassID);
    new void IsDirty();
    void InitNew([In][MarshalAs(UnmanagedType.Interface)] IStorage pStg);

    void Load([In][MarshalAs(UnmanagedType.Interface)] IStorage pStg);
    /// <summary>
    /// fSameAsLoad is a BOOL, nonzero when pStgSave is the storage that was loaded or initialized.
    /// </summary>
    void Save([In][MarshalAs(UnmanagedType.Interface)] IStorage pStgSave, [In] int fSameAsLoad);
    void SaveCompleted([In][MarshalAs(UnmanagedType.Interface)] IStorage pStgNew);
    void HandsOffStorage();
}
