/*
 * Wraps a COM collection of sort fields. foreach walks it, Add appends a field definition with a
 * direction, and Delete removes an entry by position. Every member is forwarded to the COM object.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("AF3768FA-6120-4E28-96DD-63FD2DC27B7A"), ClassInterface((short) 0), ComImport]
    public class SortFieldsClass : ISortFields, SortFields, IEnumerable
    {
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] [MethodImpl(MethodImplOptions.InternalCall), DispId(-4)]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Add takes an IFieldDefinition, so any field-definition class here can be passed after
        /// casting. It returns nothing, so keep your own reference if needed.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Add([MarshalAs(UnmanagedType.Interface), In] IFieldDefinition pFieldDefinition, [In] CRSortDirection SortDirection);
        /// <summary>
        /// Unlike the collections keyed by VARIANT, Delete here accepts only an int position.
        /// </summary>
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Delete([In] int index);
    }
}
