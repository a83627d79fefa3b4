/*
 * Declares the standard COM enumerator over tagSTATSTG storage entries, walked with Next, Skip and
 * Reset and copied with Clone.
 */
namespace VALLAVIK;

using System;
using System.Runtime.InteropServices;

[ComImport()]
[Guid("0000000D-0000-0000-C000-000000000046")]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
public interface IEnumSTATSTG
{
    /// <summary>
    /// rgelt is a single tagSTATSTG, and pceltFetched reports how many entries were actually
    /// returned.
    /// </summary>
    void Next([In] uint celt, out tagSTATSTG rgelt, out uint pceltFetched);
    void Skip([In] uint celt);
    void Reset();
    void Clone([MarshalAs(UnmanagedType.Interface)] out IEnumSTATSTG ppenum);
}
