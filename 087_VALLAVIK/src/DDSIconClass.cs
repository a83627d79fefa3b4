/*
 * Wraps a COM icon control that holds an indexed list of pictures: the extern methods add,
 * replace, remove and fetch StdPicture objects by index in native code, and events arrive through
 * the named source interface.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using Microsoft.Win32;

#pragma warning disable 1591

namespace VALLAVIK
{
    [TypeLibType(TypeLibTypeFlags.FCanCreate|TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("e205beb7-692d-11d2-8d1b-006008319779")]
    [ComSourceInterfaces("VALLAVIK._IDdsIconEvents\0\0")]
    [ComImport()]
    [DefaultMember("Caption")]
    public partial class DDSIconClass : IDdsIcon, DDSIcon, _IDdsIconEvents_Event
    {
        /// <summary>
        /// When Index is omitted, -1 is passed to the native method.
        /// </summary>
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PictureAdd ([In][MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture, [In, Optional, DefaultParameterValue(-1)] int Index);

        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PictureReplace ([In][MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture, [In] int Index);

        /// <summary>
        /// When Length is omitted, 1 is passed, so PictureRemove(3) is sent as PictureRemove(3, 1).
        /// </summary>
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PictureRemove ([In] int Index, [In, Optional, DefaultParameterValue(1)] int Length);

        /// <summary>
        /// The picture at the given index comes back marshaled as an interface pointer.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture Picture ([In] int Index);
    }
}
