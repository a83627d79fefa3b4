/*
 * Defines a dual interface with page-start and page-end hooks, plus Open and Close, where Open
 * takes a printer name. Its read-only parameterized properties turn a short paper name or a
 * numeric error code into BSTR text, and CalcJobETA takes and returns nothing.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("3E4D4F1B-2AEE-11D1-9D3D-00C04FC30DF6"), ComImport, TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual)]
    public interface Iasphelp
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1610743808)]
        void OnStartPage([MarshalAs(UnmanagedType.IUnknown), In] object piUnk);
        [DispId(1610743809), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnEndPage();
        /// <summary>
        /// Neither Open nor Close returns a value, so errors arrive only as exceptions translated
        /// from the HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        void Open([MarshalAs(UnmanagedType.BStr)] string bstrPrinterName);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Close();
        /// <summary>
        /// These are parameterized getters marked SpecialName, like those on IOleCvt; late-bound
        /// callers use dispatch ids 0x13, 0x16 and 0x1f.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x13)]
        string get_LongPaperName([MarshalAs(UnmanagedType.BStr)] string bstrShortName);
        /// <summary>
        /// MibErrorDscp takes an unsigned code while ErrorDscp takes a signed one, so callers must
        /// pass the matching integer type.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x16), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string get_MibErrorDscp(uint dwError);
        /// <summary>
        /// Nothing goes in or comes back through this call.
        /// </summary>
        [DispId(0x17), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void CalcJobETA();
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x1f), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string get_ErrorDscp(int lErrCode);
    }
}
