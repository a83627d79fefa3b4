/*
 * Wraps the native collection of links between database tables. Links can be enumerated, created,
 * or deleted by integer index.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    [Guid("AF37681B-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType((short) 0x10d0), ComImport]
    public interface ITableLinks : IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// The source table and fields come before the destination ones. The field lists are
        /// VARIANTs, so this declaration doesn't check their contents. Join type, lookup type, the
        /// partial-match flag and indexInUse follow.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(230)]
        [return: MarshalAs(UnmanagedType.Interface)]
        TableLink Add([MarshalAs(UnmanagedType.Interface), In] DatabaseTable psrcTable, [MarshalAs(UnmanagedType.Interface), In] DatabaseTable pDestTable, [In, MarshalAs(UnmanagedType.Struct)] object srcFields, [In, MarshalAs(UnmanagedType.Struct)] object destFields, [In] CRLinkJoinType JoinType, [In] CRLinkLookUpType LookupType, [In] bool PartialMatchEnabled, [In] short indexInUse);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x179)]
        void Delete([In] int index);
    }
}
