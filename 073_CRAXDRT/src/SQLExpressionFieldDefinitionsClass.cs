/*
 * Wraps a COM collection of SQL-expression field definitions that can be enumerated with foreach,
 * added to, deleted from and searched by name. Every member is forwarded to the COM object.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("AF3768EA-6120-4E28-96DD-63FD2DC27B7A"), ClassInterface((short) 0), ComImport]
    public class SQLExpressionFieldDefinitionsClass : ISQLExpressionFieldDefinitions, SQLExpressionFieldDefinitions, IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4)] [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        /// <summary>
        /// Add takes two BSTR strings, a name and a text, and returns the new definition's
        /// interface, so no separate lookup is needed afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(230)] [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SQLExpressionFieldDefinition Add([In, MarshalAs(UnmanagedType.BStr)] string SQLExpressionName, [MarshalAs(UnmanagedType.BStr), In] string Text);
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Delete([MarshalAs(UnmanagedType.Struct), In] object index);
        /// <summary>
        /// DispIds 230, 0x179 and 750 repeat across the collection wrappers because each DispId is
        /// scoped to its own interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(750)] [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern SQLExpressionFieldDefinition GetItemByName([MarshalAs(UnmanagedType.BStr), In] string Name);
    }
}
