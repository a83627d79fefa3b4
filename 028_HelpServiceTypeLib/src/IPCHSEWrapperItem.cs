/*
 * Declares a COM dual interface for a wrapper item. It returns results between two integer bounds
 * as an IPCHCollection and holds named parameters whose values are passed in and out as VARIANTs.
 * AddParam, GetParam and DelParam all take the parameter name string, while Param returns the
 * parameters together as a collection.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("833E4161-AFF7-4AC3-AAC2-9F24C1457BCE"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FOleAutomation | TypeLibTypeFlags.FDual)]
    public interface IPCHSEWrapperItem
    {
        /// <summary>
        /// Whether lStart and lEnd are inclusive is decided by the COM server; this declaration
        /// only passes both integers in.
        /// </summary>
        [DispId(0x8040110), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPCHCollection Result([In] int lStart, [In] int lEnd);
        [DispId(0x8040111), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IPCHCollection Param();
        [DispId(0x8040112), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddParam([In, MarshalAs(UnmanagedType.BStr)] string bstrParamName, [In, MarshalAs(UnmanagedType.Struct)] object varValue);
        [DispId(0x8040113), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetParam([In, MarshalAs(UnmanagedType.BStr)] string bstrParamName);
        [DispId(0x8040114), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DelParam([In, MarshalAs(UnmanagedType.BStr)] string bstrParamName);
    }
}
