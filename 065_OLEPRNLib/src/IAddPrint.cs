/*
 * Defines the dual, automation-compatible interface that AddPrintClass implements. Both methods
 * take a printer name as a BSTR and return nothing, so a failure reaches the caller only as an
 * exception translated from the HRESULT.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("B57467A5-50B5-11D1-BF97-0000F8773501"), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual)]
    public interface IAddPrint
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddPrinterConnection([MarshalAs(UnmanagedType.BStr)] string lpPrinterName);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeletePrinterConnection([MarshalAs(UnmanagedType.BStr)] string lpPrinterName);
    }
}
