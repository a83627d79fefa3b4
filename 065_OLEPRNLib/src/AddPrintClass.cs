/*
 * Declares a creatable COM class whose extern methods add or delete a printer connection by name.
 * The runtime routes each call to the COM object, marshaling the name as a BSTR, and the class
 * exposes no generated class interface of its own.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("B57467A6-50B5-11D1-BF97-0000F8773501"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComImport]
    public class AddPrintClass : IAddPrint, AddPrint
    {
        // Methods
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void AddPrinterConnection([MarshalAs(UnmanagedType.BStr)] string lpPrinterName);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DeletePrinterConnection([MarshalAs(UnmanagedType.BStr)] string lpPrinterName);
    }
}
