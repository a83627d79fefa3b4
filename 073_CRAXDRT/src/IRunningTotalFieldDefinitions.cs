/*
 * Wraps a native collection of running-total definitions. It can be enumerated, a definition can
 * be added or deleted, and one can be looked up by name.
 */
namespace CRAXDRT
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.CustomMarshalers;

    [TypeLibType((short) 0x10d0), Guid("AF376822-6120-4E28-96DD-63FD2DC27B7A"), ComImport]
    public interface IRunningTotalFieldDefinitions : IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalTypeRef=typeof(EnumeratorToEnumVariantMarshaler))]
        new IEnumerator GetEnumerator();
        /// <summary>
        /// Add returns the interface of the new definition, so it can be configured further. The
        /// name is marshaled as a BSTR.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(230)]
        RunningTotalFieldDefinition Add([In, MarshalAs(UnmanagedType.BStr)] string runningTotalName);
        /// <summary>
        /// The index is a VARIANT, so the native collection decides which forms it accepts.
        /// </summary>
        [DispId(0x179), MethodImpl(MethodImplOptions.InternalCall)]
        void Delete([In, MarshalAs(UnmanagedType.Struct)] object index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(750)]
        [return: MarshalAs(UnmanagedType.Interface)]
        RunningTotalFieldDefinition GetItemByName([MarshalAs(UnmanagedType.BStr), In] string Name);
    }
}
