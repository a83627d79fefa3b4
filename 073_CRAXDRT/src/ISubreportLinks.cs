/*
 * Wraps the native links between main report fields and subreport fields. Links can be enumerated,
 * added, or deleted by integer index.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    [TypeLibType((short) 0x10d0), ComImport, Guid("AF37684E-6120-4E28-96DD-63FD2DC27B7A")]
    public interface ISubreportLinks : IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Order matters: the main report field comes first, then the subreport field, both as
        /// VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(230)]
        [return: MarshalAs(UnmanagedType.Interface)]
        SubreportLink Add([In, MarshalAs(UnmanagedType.Struct)] object MainReportField, [In, MarshalAs(UnmanagedType.Struct)] object SubreportField);
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In] int index);
    }
}
