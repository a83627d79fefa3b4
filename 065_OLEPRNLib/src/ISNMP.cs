/*
 * Defines the dual interface behind SNMPClass, which reads and writes values named by OID strings
 * over a session opened with a host and a community string. Values travel as VARIANTs, so results
 * come back as object and the caller must cast them. The list and tree calls take their input by
 * reference as VARIANTs.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("4F664F90-FF01-11D0-8AED-00C04FD7B597"), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual)]
    public interface ISNMP
    {
        /// <summary>
        /// varRetry and varTimeout carry OptionalAttribute, so C# callers may omit them, and the
        /// compiler then passes Type.Missing.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Open([MarshalAs(UnmanagedType.BStr)] string bstrHost, [MarshalAs(UnmanagedType.BStr)] string bstrCommunity, [Optional, MarshalAs(UnmanagedType.Struct), In] object varRetry, [Optional, In, MarshalAs(UnmanagedType.Struct)] object varTimeout);
        /// <summary>
        /// The value comes back as a VARIANT mapped to object; its runtime type depends on what the
        /// COM side produces.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        object Get([MarshalAs(UnmanagedType.BStr)] string bstrOID);
        /// <summary>
        /// The list goes by reference as a VARIANT marked In, and the result is another VARIANT.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        object GetList([In, MarshalAs(UnmanagedType.Struct)] ref object varList);
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        object GetTree([In, MarshalAs(UnmanagedType.Struct)] ref object varTree);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        void Close();
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        object OIDFromString([MarshalAs(UnmanagedType.BStr)] string bstrOID);
        /// <summary>
        /// varValue is sent as a VARIANT, so the .NET type of the object decides which VARIANT type
        /// arrives.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Set([MarshalAs(UnmanagedType.BStr)] string bstrOID, [MarshalAs(UnmanagedType.Struct)] object varValue);
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetList([In, MarshalAs(UnmanagedType.Struct)] ref object varName, [In, MarshalAs(UnmanagedType.Struct)] ref object varValue);
        /// <summary>
        /// Unlike Get, the result comes back as an unsigned integer rather than a VARIANT.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        uint GetAsByte([MarshalAs(UnmanagedType.BStr)] string bstrOID);
    }
}
