/*
 * Wraps the native list of sort fields. It can be enumerated, a field definition can be appended
 * with a direction, or an entry deleted by position.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    [ComImport, Guid("AF376831-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType((short) 0x10d0)]
    public interface ISortFields : IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Add returns nothing, so the new sort entry is reached only by enumerating.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(230)]
        void Add([In, MarshalAs(UnmanagedType.Interface)] IFieldDefinition pFieldDefinition, [In] CRSortDirection SortDirection);
        /// <summary>
        /// Unlike the VARIANT index used by several other collections, this Delete takes a plain
        /// int.
        /// </summary>
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In] int index);
    }
}
