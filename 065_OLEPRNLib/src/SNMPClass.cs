/*
 * Declares the creatable COM class that implements ISNMP, and each extern method keeps the
 * interface's dispatch id and marshaling, so calls go straight to the COM object. Reads and writes
 * name values by OID strings and pass them as VARIANTs mapped to object. GetAsByte is the
 * exception and returns an unsigned integer.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("4F664F91-FF01-11D0-8AED-00C04FD7B597"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
    public class SNMPClass : ISNMP, SNMP
    {
        // Methods
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        public virtual extern void Open([MarshalAs(UnmanagedType.BStr)] string bstrHost, [MarshalAs(UnmanagedType.BStr)] string bstrCommunity, [Optional, MarshalAs(UnmanagedType.Struct), In] object varRetry, [Optional, In, MarshalAs(UnmanagedType.Struct)] object varTimeout);
        /// <summary>
        /// The result is a VARIANT returned as object, so callers check its runtime type before
        /// casting.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern object Get([MarshalAs(UnmanagedType.BStr)] string bstrOID);
        /// <summary>
        /// varList is passed by reference as an In VARIANT, and the results come back in a new
        /// VARIANT.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        public virtual extern object GetList([In, MarshalAs(UnmanagedType.Struct)] ref object varList);
        /// <summary>
        /// This has the same shape as GetList, taking varTree by reference.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        public virtual extern object GetTree([In, MarshalAs(UnmanagedType.Struct)] ref object varTree);
        /// <summary>
        /// Nothing on the .NET side enforces an order between Open and Close.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        public virtual extern void Close();
        /// <summary>
        /// Takes an OID string and returns the COM object's result as a VARIANT mapped to object.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern object OIDFromString([MarshalAs(UnmanagedType.BStr)] string bstrOID);
        /// <summary>
        /// The .NET type of varValue decides the VARIANT type marshaled; for example, an int
        /// arrives as a 32-bit integer VARIANT.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Set([MarshalAs(UnmanagedType.BStr)] string bstrOID, [MarshalAs(UnmanagedType.Struct)] object varValue);
        /// <summary>
        /// Names and values both travel by reference as In VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(8)]
        public virtual extern void SetList([In, MarshalAs(UnmanagedType.Struct)] ref object varName, [MarshalAs(UnmanagedType.Struct), In] ref object varValue);
        /// <summary>
        /// The result comes back directly as an unsigned 32-bit integer rather than a VARIANT.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern uint GetAsByte([MarshalAs(UnmanagedType.BStr)] string bstrOID);
    }
}
