/*
 * Wraps a COM collection of report sections. foreach walks it, Add creates a section and returns
 * it, and Delete removes one by a VARIANT index. Every member is forwarded to the COM object.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AF3768D2-6120-4E28-96DD-63FD2DC27B7A"), ClassInterface((short) 0)]
    public class SectionsClass : ISections, Sections, IEnumerable
    {
        /// <summary>
        /// The custom marshaler turns the COM enumerator returned for DISPID_NEWENUM into an
        /// IEnumerator.
        /// </summary>
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// index is Optional, so Add can be called with no argument. Where an omitted index places
        /// the new section is decided by the COM object.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall), DispId(230)]
        public virtual extern Section Add([MarshalAs(UnmanagedType.Struct), Optional, In] object index);
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Delete([MarshalAs(UnmanagedType.Struct), In] object index);
    }
}
