/*
 * Binds a COM collection of parameter values so .NET code can enumerate it, add a value, or delete
 * one at an integer index. Every call goes through COM interop to the underlying object.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AF376858-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType((short) 0x10d0)]
    public interface IParameterValues : IEnumerable
    {
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        IEnumerator GetEnumerator();

        /// <summary>
        /// The value crosses to COM as an interface pointer, so it must be a ParameterValue COM
        /// object and not a plain .NET value.
        /// </summary>
        [DispId(230), MethodImpl(MethodImplOptions.InternalCall)]
        void Add([MarshalAs(UnmanagedType.Interface), In] ParameterValue pValue);

        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x179)]
        void Delete([In] int index);
    }
}
