/*
 * Declares managed views of three COM interfaces and of delegates for a call-control component.
 * ICallDTMFEx and ICallItem are reached through runtime-callable wrappers, and ICallItem gives
 * per-call data as sub-blocks that can be listed or fetched by SubBlockType. ICallNotifyEx
 * declares notification methods, most of which pass a CallItem. Each ICallNotifyEx method has a
 * delegate below with the same parameters.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BradeVio
{
	/// <summary>
	/// Because the interface is IUnknown-based, the runtime binds each method to a vtable slot by
	/// its position after the three IUnknown slots. Reordering, inserting or removing methods here
	/// sends calls to the wrong native function. The Guid must match the native IID, or the cast
	/// that performs QueryInterface fails.
	/// </summary>
	[ComImport]
	[Guid("9F8708C5-861F-490D-93A3-16C61C94C277")]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	[TypeLibType(TypeLibTypeFlags.FOleAutomation)]
	public interface ICallDTMFEx
	{
		/// <summary>
		/// Without PreserveSig the native HRESULT is hidden: a failing HRESULT is thrown as an
		/// exception, and the byte is the method's out-retval. The bool crosses as a VARIANT_BOOL.
		/// ppICallItem goes both ways, so the native side may hand back a different CallItem in the
		/// caller's variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		byte DTMFSend([In] bool bDTMFDigit, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref CallItem ppICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		byte DTMFStop([In] bool bDTMFDigit, [In] [Out] [MarshalAs(UnmanagedType.Interface)] ref CallItem ppICallItem);
	}

	/// <summary>
	/// As with the other interfaces here, member order defines the vtable layout.
	/// </summary>
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FOleAutomation)]
	[Guid("0C8CB6E9-A418-4AE8-94C8-D3D39B9BEA7B")]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface ICallItem
	{
		/// <summary>
		/// The declaration fixes neither the element type nor the rank of the returned array, so
		/// callers have to inspect what they receive.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		Array GetSubBlockList();

		/// <summary>
		/// The result arrives as a raw IUnknown wrapped in an object. Casting it to a specific
		/// interface makes the runtime call QueryInterface, and casting to an interface the object
		/// lacks throws InvalidCastException.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		object QuerySubBlockIF([In] SubBlockType BlockType);
	}

	/// <summary>
	/// Declaration order, not name order, sets the slots. CallUIAlerting, CallWaitingInd and
	/// CallTerminatedInd are out of alphabetical sequence and must stay where they are, because
	/// both sides have to agree on every position.
	/// </summary>
	[ComImport]
	[Guid("98FA7CB1-F872-4DE9-A769-C1926287DFE7")]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	[TypeLibType(TypeLibTypeFlags.FOleAutomation)]
	public interface ICallNotifyEx
	{
		/// <summary>
		/// Notifications with no arguments, such as this one, DTMFSendingStarted and
		/// FlashCallCreating, carry no call reference, so a receiver learns only that the event
		/// occurred.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallAlerting();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallAnswered([In] byte byCallID);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallControlInd([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallCreating([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallDTMFStatusInd([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		/// <summary>
		/// The tone crosses as a BSTR that the marshaler turns into a managed string. It is paired
		/// with a one-byte call ID rather than a CallItem.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallDTMFToneInd([In] byte byCallID, [In] [MarshalAs(UnmanagedType.BStr)] string BSTRTone);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallGSMNotificationInd([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallInComing([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallModeSet([In] TDMAChannelsMode CMode);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallModeSwitched([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallMtAlerting([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallPrivacyModeChanged([In] PrivacyMode PrivMode);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallPrivacyModeRequested([In] PrivacyMode PrivMode);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallReleased([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		/// <summary>
		/// Unlike most notifications, this one carries two enum values instead of a CallItem.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallServerStatusInd([In] CallServerStatus ServStatus, [In] CelSystemType CelSystem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallStatusInd([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		/// <summary>
		/// The alert arrives as separate values: a network-signal flag, pitch, cadence, a one-byte
		/// duration and display text as a BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallUIAlerting([In] bool bNetSignal, [In] PitchValue MPPitch, [In] Cadence MPCadence, [In] byte byDuration, [In] [MarshalAs(UnmanagedType.BStr)] string BSTRDisplay);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallWaitingInd([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void CallTerminatedInd([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DTMFDigitInd([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DTMFSendingStarted();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void FlashCallCreating();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void FlashCallInComing([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void RemoteAlerting([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);
	}

	/// <summary>
	/// Each delegate below mirrors one ICallNotifyEx method's parameter list and marshaling
	/// attributes, so a change to a notification method has to be copied to its delegate.
	/// ComVisible(false) hides these delegate types from COM clients of this assembly.
	/// </summary>
	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallAlertingEventHandler();

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallAnsweredEventHandler([In] byte byCallID);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallControlIndEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallCreatingEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallDTMFStatusIndEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallDTMFToneIndEventHandler([In] byte byCallID, [In] [MarshalAs(UnmanagedType.BStr)] string BSTRTone);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallGSMNotificationIndEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallInComingEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallModeSetEventHandler([In] TDMAChannelsMode CMode);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallModeSwitchedEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallMtAlertingEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallPrivacyModeChangedEventHandler([In] PrivacyMode PrivMode);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallPrivacyModeRequestedEventHandler([In] PrivacyMode PrivMode);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallReleasedEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallServerStatusIndEventHandler([In] CallServerStatus ServStatus, [In] CelSystemType CelSystem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallStatusIndEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallTerminatedIndEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	/// <summary>
	/// The attribute order on BSTRDisplay differs from the interface method, which does not affect
	/// marshaling. The parameters still match CallUIAlerting one for one.
	/// </summary>
	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallUIAlertingEventHandler([In] bool bNetSignal, [In] PitchValue MPPitch, [In] Cadence MPCadence, [In] byte byDuration, [MarshalAs(UnmanagedType.BStr)] [In] string BSTRDisplay);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_CallWaitingIndEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_DTMFDigitIndEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_DTMFSendingStartedEventHandler();

	[ComVisible(false)]
	public delegate void ICallNotifyEx_FlashCallCreatingEventHandler();

	[ComVisible(false)]
	public delegate void ICallNotifyEx_FlashCallInComingEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);

	[ComVisible(false)]
	public delegate void ICallNotifyEx_RemoteAlertingEventHandler([In] [MarshalAs(UnmanagedType.Interface)] CallItem pICallItem);
}
