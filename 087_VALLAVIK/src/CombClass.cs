/*
 * Exposes a COM class through managed interop: the runtime creates the object from the class GUID,
 * and each extern method runs in native code, either setting or reading one tooth's contact point
 * as integer X and Y coordinates.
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
    [Guid("e205beb4-692d-11d2-8d1b-006008319779")]
    [ComImport()]
    public class CombClass : IComb, Comb
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetToothContactPt ([In] int iToothIndex, [In] int X, [In] int Y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetToothContactPt ([In] int iToothIndex, out int px, out int py);
    }
}
