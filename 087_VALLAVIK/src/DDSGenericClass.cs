/*
 * Wraps a COM control class whose events reach .NET through the listed source interface, while
 * ActivateCaption is an extern call dispatched under ID 20 into native code.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    [TypeLibType(TypeLibTypeFlags.FCanCreate|TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("4FAAB301-CEF6-477C-9F58-F601039E9B78")]
    [ComSourceInterfaces("VALLAVIK._IDdsGenericEvents\0\0")]
    [ComImport()]
    public partial class DDSGenericClass : IDdsGeneric, DDSGeneric, _IDdsGenericEvents_Event
    {
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ActivateCaption ();
    }
}
