/*
 * Vtable-only COM interface for marking a pending state and for reading or setting which
 * EPendingAction is pending. The graph generator below receives one through
 * SetPendingActionHelper.
 */
namespace WMPCore
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIUnknown), Guid("95E842ED-26F1-11D4-B1B0-00C04F79FAA6")]
    public interface IWMPCoreActionPendingHelper
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void EnterPending();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ExitPending();
        /// <summary>
        /// IsPending and GetPendingAction pass their argument by ref, so the COM object writes its
        /// answer into the caller's variable, and the caller's starting value is sent in as well.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void IsPending(ref bool pvarfPending);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void GetPendingAction(ref EPendingAction peaction);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetPendingAction(EPendingAction eaction);
    }
}
