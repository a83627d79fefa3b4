/*
 * Dual COM interface for one media item: its name, marker times and names looked up by marker
 * number, and named attributes that can be read, written and checked for read-only status.
 * Attribute names can be listed by pairing attributeCount with getAttributeName. Values can also
 * be read by an integer atom instead of a name.
 */
namespace WMPCore
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("94d55e95-3fac-11d3-b155-00c04f79faa6"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), ComImport]
    public interface IWMPMedia
    {
        /// <summary>
        /// Both accessors repeat the property's dispatch id and marshal the name as a BSTR in each
        /// direction.
        /// </summary>
        [DispId(0x2fc)]
        string name { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2fc)] [return: MarshalAs(UnmanagedType.BStr)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2fc)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        /// <summary>
        /// getMarkerTime and getMarkerName take the same marker number, so one number gives a
        /// marker's time as a double and its name.
        /// </summary>
        [DispId(0x2f3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double getMarkerTime([In] int MarkerNum);
        [DispId(0x2f4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)]
        string getMarkerName([In] int MarkerNum);
        [DispId(0x2f7)]
        int attributeCount { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2f7)] get; }
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x2f8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string getAttributeName([In] int lIndex);
        [DispId(0x2f9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)]
        string getItemInfo([In, MarshalAs(UnmanagedType.BStr)] string bstrItemName);
        [DispId(0x2fa), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void setItemInfo([In, MarshalAs(UnmanagedType.BStr)] string bstrItemName, [In, MarshalAs(UnmanagedType.BStr)] string bstrVal);
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2fd)]
        string getItemInfoByAtom([In] int lAtom);
        /// <summary>
        /// The playlist is passed as a COM interface pointer, and the answer comes back as a bool.
        /// </summary>
        [DispId(0x2fe), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool isMemberOf([In, MarshalAs(UnmanagedType.Interface)] IWMPPlaylist pPlaylist);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2ff)]
        bool isReadOnlyItem([In, MarshalAs(UnmanagedType.BStr)] string bstrItemName);
    }
}
