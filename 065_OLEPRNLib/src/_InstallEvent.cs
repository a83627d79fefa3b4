/*
 * Defines the dispatch-only outgoing interface for install callbacks; _InstallEvent_SinkHelper
 * implements it and forwards each call to a stored delegate.
 */
namespace OLEPRNLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("C3701885-B39B-11D1-9D68-00C04FC30DF6"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _InstallEvent
    {
        /// <summary>
        /// PreserveSig keeps each method a plain void call with no HRESULT translation.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        void OnProgress([In] int lProgress);
        [DispId(2), PreserveSig, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void InstallError([In] int lErrCode);
    }
}
