/*
 * Declares the COM dual interface a caller uses to run a query. The caller sets QueryString and
 * NumResult, assigns callback objects for completion and progress, starts ExecuteAsynchQuery, and
 * can stop it with AbortQuery. The callbacks are passed as IDispatch, so any IDispatch object can
 * receive them. The methods return void without PreserveSig, so a failing HRESULT surfaces as a
 * COMException. SKU and LCID are read-only, and EnumEngine returns an IPCHCollection.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual), Guid("833E4160-AFF7-4AC3-AAC2-9F24C1457BCE"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IPCHSEManager
    {
        [DispId(0x8040000)]
        string QueryString { [DispId(0x8040000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(0x8040000), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.BStr)] set; }
        [DispId(0x8040001)]
        int NumResult { [DispId(0x8040001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [DispId(0x8040001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In] set; }
        /// <summary>
        /// These three properties have only setters, so a handler cannot be read back through this
        /// interface once it has been assigned.
        /// </summary>
        [DispId(0x8040002)]
        object onComplete { [DispId(0x8040002), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }
        [DispId(0x8040003)]
        object onProgress { [DispId(0x8040003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }
        [DispId(0x8040004)]
        object onWrapperComplete { [DispId(0x8040004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [param: In, MarshalAs(UnmanagedType.IDispatch)] set; }
        [DispId(0x8040005)]
        string SKU { [DispId(0x8040005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x8040006)]
        int LCID { [DispId(0x8040006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// These three methods are declared with descending DispIds, and their declaration order
        /// sets their vtable slots, so do not sort them by DispId.
        /// </summary>
        [DispId(0x8040012), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ExecuteAsynchQuery();
        [DispId(0x8040011), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AbortQuery();
        [DispId(0x8040010), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPCHCollection EnumEngine();
    }
}
