/*
 * Declares the base COM persistence interface, whose GetClassID gives the class identifier of the
 * object that can reload the saved data.
 */
namespace VALLAVIK;

using System;
using System.Runtime.InteropServices;

[ComImport()]
[Guid("0000010C-0000-0000-C000-000000000046")]
[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
public interface IPersist
{
    void GetClassID(out Guid pClassID);
}
