/*
 * Declares the COM dual interface a caller uses to drive one wrapper. Initialize gives the wrapper
 * an identifier, SKU, LCID and a data string, and SECallbackInterface hands it an
 * IPCHSEManagerInternal to report back through. QueryString and NumResult set up the query, and
 * ExecAsyncQuery and AbortQuery start and stop it.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("833E4164-AFF7-4AC3-AAC2-9F24C1457BCE"), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IPCHSEWrapperInternal
    {
        [DispId(0x8040500)]
        string QueryString { [DispId(0x8040500), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x8040500), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x8040501)]
        int NumResult { [DispId(0x8040501), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x8040501), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
        [DispId(0x8040510), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ExecAsyncQuery();
        [DispId(0x8040511), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AbortQuery();
        /// <summary>
        /// The argument is a typed interface pointer, not IDispatch, so the object passed must
        /// itself implement IPCHSEManagerInternal.
        /// </summary>
        [DispId(0x8040512), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SECallbackInterface([In, MarshalAs(UnmanagedType.Interface)] IPCHSEManagerInternal pMgr);
        /// <summary>
        /// All four arguments are in-only: the three strings cross as BSTRs and the LCID as a plain
        /// 32-bit integer.
        /// </summary>
        [DispId(0x8040513), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Initialize([In, MarshalAs(UnmanagedType.BStr)] string bstrID, [In, MarshalAs(UnmanagedType.BStr)] string bstrSKU, [In] int lLCID, [In, MarshalAs(UnmanagedType.BStr)] string bstrData);
    }
}
