/*
 * Wraps a native collection of SQL expression definitions. It can be enumerated, extended with a
 * name and expression text, deleted from, or searched by name.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    [TypeLibType((short) 0x10d0), Guid("AF376823-6120-4E28-96DD-63FD2DC27B7A"), ComImport]
    public interface ISQLExpressionFieldDefinitions : IEnumerable
    {
        /// <summary>
        /// foreach over this collection goes through the custom marshaler, which adapts the native
        /// IEnumVARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Takes two BSTRs in order, name then text. Swapping them still compiles because both are
        /// strings.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(230)]
        [return: MarshalAs(UnmanagedType.Interface)]
        SQLExpressionFieldDefinition Add([In, MarshalAs(UnmanagedType.BStr)] string SQLExpressionName, [MarshalAs(UnmanagedType.BStr), In] string Text);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x179)]
        void Delete([In, MarshalAs(UnmanagedType.Struct)] object index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(750)]
        [return: MarshalAs(UnmanagedType.Interface)]
        SQLExpressionFieldDefinition GetItemByName([In, MarshalAs(UnmanagedType.BStr)] string Name);
    }
}
