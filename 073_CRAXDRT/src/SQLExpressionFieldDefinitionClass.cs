/*
 * Wraps a COM SQL-expression field definition. It offers the shared IFieldDefinition getters plus
 * Check, which reports its outcome through two out parameters rather than a return value. Every
 * member is an extern call forwarded to the COM object.
 */
namespace CRAXDRT
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface((short) 0), Guid("AF3768E0-6120-4E28-96DD-63FD2DC27B7A")]
    public class SQLExpressionFieldDefinitionClass : ISQLExpressionFieldDefinition, SQLExpressionFieldDefinition, IFieldDefinition
    {
        /// <summary>
        /// Both parameters are out, so callers pass no initial values and read them after the call.
        /// pBool receives a boolean, and ppErrorString receives a BSTR marshalled to a managed
        /// string.
        /// </summary>
        [DispId(0x180), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Check(out bool pBool, [MarshalAs(UnmanagedType.BStr)] out string ppErrorString);
        /// <summary>
        /// This is the same explicit IFieldDefinition layout as the other field-definition
        /// wrappers, so these getters are reachable only through an IFieldDefinition reference.
        /// </summary>
        extern CRFieldKind IFieldDefinition.Kind { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        [ComAliasName("CRAXDRT.CRFieldValueType")]
        extern CRFieldValueType IFieldDefinition.ValueType { [return: ComAliasName("CRAXDRT.CRFieldValueType")] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern short IFieldDefinition.NumberOfBytes { [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern string IFieldDefinition.Name { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// Value, PreviousValue and NextValue are VARIANT returns unboxed to object.
        /// </summary>
        extern object IFieldDefinition.Value { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
        extern Report IFieldDefinition.Parent { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern object IFieldDefinition.PreviousValue { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall)] get; }
        extern object IFieldDefinition.NextValue { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
    }
}
