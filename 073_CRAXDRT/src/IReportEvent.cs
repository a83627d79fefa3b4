/*
 * Declares the report's event interface, whose four methods match the IReportEvent_ delegate types
 * one for one. Each method is marked PreserveSig, so its signature is used exactly as written and
 * no HRESULT is turned into an exception. The ref parameters let a handler pass values back.
 */
namespace CRAXDRT
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AF376802-6120-4E28-96DD-63FD2DC27B7A"), TypeLibType((short) 0x1010), InterfaceType((short) 2)]
    public interface IReportEvent
    {
        [PreserveSig, DispId(1), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NoData(ref bool pCancel);
        [DispId(2), PreserveSig, MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        void BeforeFormatPage(int PageNumber);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig), DispId(3)]
        void AfterFormatPage(int PageNumber);
        [PreserveSig, DispId(0x1e4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void FieldMapping([MarshalAs(UnmanagedType.Struct)] ref object reportFieldArray, [MarshalAs(UnmanagedType.Struct)] object databaseFieldArray, ref bool useDefault);
    }
}
