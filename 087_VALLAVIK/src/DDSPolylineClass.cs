/*
 * Wraps a COM polyline class whose one declared extern method, dispatched under ID 20, asks native
 * code for a new custom end type object and returns it as an interface pointer.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    /// <summary>
    /// Rendition is named as the default member.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate|TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("E205BEB1-692D-11D2-8D1B-006008319779")]
    [ComImport()]
    [DefaultMember("Rendition")]
    public class DDSPolylineClass : IDdsPolyline, DDSPolyline
    {
        [DispId(20)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern IDdsPolylineCustomEndType CreateIDdsPolylineCustomEndType ();
    }
}
