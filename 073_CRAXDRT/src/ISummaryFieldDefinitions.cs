/*
 * Wraps the native collection of summary field definitions. It can be enumerated, a summary can be
 * added at a group level, or one deleted by VARIANT index.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    [ComImport, Guid("AF376821-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType((short) 0x10d0)]
    public interface ISummaryFieldDefinitions : IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// groupLevel comes first, then the field and SummaryType. The optional last VARIANT
        /// carries a second field or factor, and the call returns the created definition.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(230)]
        [return: MarshalAs(UnmanagedType.Interface)]
        SummaryFieldDefinition Add([In] int groupLevel, [In, MarshalAs(UnmanagedType.Struct)] object Field, [In] CRSummaryType SummaryType, [MarshalAs(UnmanagedType.Struct), Optional, In] object secondSummaryFieldOrFactor);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x179)]
        void Delete([MarshalAs(UnmanagedType.Struct), In] object index);
    }
}
