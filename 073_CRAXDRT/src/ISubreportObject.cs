/*
 * Lets managed code open a subreport as its own Report, or reimport it.
 */
namespace CRAXDRT
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AF376810-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType((short) 0x10d0)]
    public interface ISubreportObject
    {
        [DispId(0x9f), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Report OpenSubreport();
        /// <summary>
        /// The outcome comes back in the out flag rather than as a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(720)]
        void ReimportSubreport(out bool pReimported);
    }
}
