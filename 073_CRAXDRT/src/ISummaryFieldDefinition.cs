/*
 * Declares the two COM calls that set a summary definition's summarized field and its secondary
 * field.
 */
namespace CRAXDRT
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("AF376815-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType((short) 0x10d0), ComImport]
    public interface ISummaryFieldDefinition
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(700)]
        void SetSummarizedField([In, MarshalAs(UnmanagedType.Struct)] object SummarizedField);
        /// <summary>
        /// Uses the same DispIds as the matching running-total calls. Both arguments are VARIANTs.
        /// </summary>
        [DispId(0x2bd), MethodImpl(MethodImplOptions.InternalCall)]
        void SetSecondarySummarizedField([In, MarshalAs(UnmanagedType.Struct)] object secondarySummariedField);
    }
}
