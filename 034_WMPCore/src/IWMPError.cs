/*
 * Dual COM interface with two commands, clearErrorQueue and webHelp. Neither takes arguments nor
 * returns data, and their effects belong to the COM object.
 */
namespace WMPCore
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("a12dcf7d-14ab-4c1b-a8cd-63909f06025b"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual), ComImport]
    public interface IWMPError
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x353)]
        void clearErrorQueue();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x356)]
        void webHelp();
    }
}
