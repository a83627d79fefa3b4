/*
 * Declares the COM calls that set up a running-total field: the fields it summarizes and the
 * conditions for evaluating and resetting it. The runtime forwards each method to the native
 * object, so none has a managed body.
 */
namespace CRAXDRT
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType((short) 0x10d0), Guid("AF376816-6120-4E28-96DD-63FD2DC27B7A")]
    public interface IRunningTotalFieldDefinition
    {
        /// <summary>
        /// The field travels as a VARIANT, so the native side checks its type, not this
        /// declaration.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(700)]
        void SetSummarizedField([In, MarshalAs(UnmanagedType.Struct)] object SummarizedField);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x2bd)]
        void SetSecondarySummarizedField([In, MarshalAs(UnmanagedType.Struct)] object secondarySummariedField);
        [DispId(0x21d), MethodImpl(MethodImplOptions.InternalCall)]
        void SetNoEvaluateCondition();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x21e)]
        void SetNoResetCondition();
        [DispId(0x2be), MethodImpl(MethodImplOptions.InternalCall)]
        void SetEvaluateConditionField([In, MarshalAs(UnmanagedType.Struct)] object pEvaluateConditionField);
        [DispId(0x2bf), MethodImpl(MethodImplOptions.InternalCall)]
        void SetResetConditionField([In, MarshalAs(UnmanagedType.Struct)] object pResetConditionField);
    }
}
