/*
 * Binds a COM collection of report alerts that .NET code can enumerate, add to with Add, and
 * remove from with Delete.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AF37685C-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType((short) 0x10d0)]
    public interface IReportAlerts : IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();

        /// <summary>
        /// Builds the alert from a name, a default message, an enabled flag and a condition
        /// formula, and returns the new ReportAlert. Each string is sent as a BSTR, and
        /// MessageFormula is optional.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(230)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ReportAlert Add([In, MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr), In] string DefaultMessage, [In] bool IsEnabled, [MarshalAs(UnmanagedType.BStr), In] string ConditionFormula, [Optional, In, MarshalAs(UnmanagedType.BStr)] string MessageFormula);

        /// <summary>
        /// Unlike IParameterValues.Delete, the index here is a VARIANT, so the caller may pass any
        /// key type the COM side accepts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x179)]
        void Delete([In, MarshalAs(UnmanagedType.Struct)] object index);
    }
}
