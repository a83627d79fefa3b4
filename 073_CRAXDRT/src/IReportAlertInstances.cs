/*
 * Exposes a COM collection of report alert instances so .NET code can use it with foreach. The
 * custom marshaler turns the COM variant enumerator returned for the collection enumerator slot,
 * DispId -4, into an IEnumerator.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType((short) 0x10d0), Guid("AF37685E-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IReportAlertInstances : IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();
    }
}
