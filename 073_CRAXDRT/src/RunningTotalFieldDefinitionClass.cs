/*
 * Gives .NET code a COM coclass for a running-total field definition. Callers use it through the
 * three listed interfaces. Every member is extern with InternalCall, so no C# body runs: the
 * runtime forwards each call to the COM object and marshals arguments and results as the
 * attributes state. The Set methods and the read-only IFieldDefinition getters all act on whatever
 * state that single COM object holds.
 */
namespace CRAXDRT
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid makes `new` create the registered coclass with that CLSID.
    /// ClassInterface value 0 is ClassInterfaceType.None, so no class interface is generated and
    /// members are reached only through the implemented interfaces.
    /// </summary>
    [Guid("AF3768DF-6120-4E28-96DD-63FD2DC27B7A"), ComImport, ClassInterface((short) 0)]
    public class RunningTotalFieldDefinitionClass : IRunningTotalFieldDefinition, RunningTotalFieldDefinition, IFieldDefinition
    {
        /// <summary>
        /// The argument is marshalled as a VARIANT (UnmanagedType.Struct), so a boxed value or a
        /// COM object fits the signature. DispId 700 is the identifier late-bound callers use, and
        /// it must match the registered interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(700)]
        public virtual extern void SetSummarizedField([In, MarshalAs(UnmanagedType.Struct)] object SummarizedField);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(701)]
        public virtual extern void SetSecondarySummarizedField([In, MarshalAs(UnmanagedType.Struct)] object secondarySummariedField);
        /// <summary>
        /// These two setters take no arguments and use DispIds 541 and 542, apart from the
        /// 700-range setters. Every DispId has to stay as registered for dispatch calls to resolve.
        /// </summary>
        [DispId(541), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetNoEvaluateCondition();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(542)]
        public virtual extern void SetNoResetCondition();
        [DispId(702), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetEvaluateConditionField([In, MarshalAs(UnmanagedType.Struct)] object pEvaluateConditionField);
        [DispId(703), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetResetConditionField([In, MarshalAs(UnmanagedType.Struct)] object pResetConditionField);
        /// <summary>
        /// These are explicit implementations, so they are only visible through an IFieldDefinition
        /// reference. Each getter is a call into the COM object, not a stored field.
        /// </summary>
        extern CRFieldKind IFieldDefinition.Kind { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [ComAliasName("CRAXDRT.CRFieldValueType")]
        extern CRFieldValueType IFieldDefinition.ValueType { [MethodImpl(MethodImplOptions.InternalCall)] [return: ComAliasName("CRAXDRT.CRFieldValueType")] get; }
        extern short IFieldDefinition.NumberOfBytes { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        /// <summary>
        /// The marshaller converts the returned BSTR to a managed string.
        /// </summary>
        extern string IFieldDefinition.Name { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Value, PreviousValue and NextValue come back as VARIANTs unboxed to object, so check the
        /// runtime type before casting.
        /// </summary>
        extern object IFieldDefinition.Value { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        extern Report IFieldDefinition.Parent { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        extern object IFieldDefinition.PreviousValue { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        extern object IFieldDefinition.NextValue { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
    }
}
