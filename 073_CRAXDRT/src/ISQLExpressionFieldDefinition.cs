/*
 * Asks the native engine to validate an SQL expression field.
 */
namespace CRAXDRT
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType((short) 0x10d0), Guid("AF376817-6120-4E28-96DD-63FD2DC27B7A"), ComImport]
    public interface ISQLExpressionFieldDefinition
    {
        /// <summary>
        /// Both results come back as out values: a flag and an error text.
        /// </summary>
        [DispId(0x180), MethodImpl(MethodImplOptions.InternalCall)]
        void Check(out bool pBool, [MarshalAs(UnmanagedType.BStr)] out string ppErrorString);
    }
}
