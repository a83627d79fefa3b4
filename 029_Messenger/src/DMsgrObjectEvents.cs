/*
 * Declares the managed view of a COM dispatch event interface through which a Messenger object
 * reports outcomes to a listener: logon, contact lists, sessions, invitations, file transfers and
 * property changes. It also declares delegate types that match several of those events. The source
 * calls each method through IDispatch, and the DispId on the method decides which member runs, not
 * the method's position. Most result events pair an Int32 status with the object the request
 * concerned. Events that take a ref bool let the handler write a value back to the caller.
 */
using System;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
using System.Security.Permissions;

namespace Messenger {
	/// <summary>
	/// The Guid identifies this interface to COM, and InterfaceIsIDispatch makes every call arrive
	/// by DispId. Methods may be reordered freely, but changing the Guid or any DispId breaks the
	/// link with the event source.
	/// </summary>
	[ComImport, Guid("218CB452-20B6-11D2-8E17-0000F803A446"), TypeLibType((short)0x10), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface DMsgrObjectEvents 
	{
		/// <summary>
		/// Every member carries the same MethodImpl flags and a DispId. Two members must never
		/// share a DispId, because the dispatcher would then route both events to one method.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(100)]
		void OnLogonResult([In] Int32 hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
	
		/// <summary>
		/// OnLogoff takes no arguments, while OnServiceLogoff (DispId 124) carries a status and the
		/// service. Their separate DispIds let a handler tell the two apart.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(101)]
		void OnLogoff();
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(124)]
		void OnServiceLogoff([In] Int32 hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
	
		/// <summary>
		/// The parameter is named MLIST, the same as its type. C# accepts this because the
		/// parameter name only shadows the type inside this signature.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(102)]
		void OnListAddResult([In] Int32 hr, [In] MLIST MLIST, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(103)]
		void OnListRemoveResult([In] Int32 hr, [In] MLIST MLIST, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(104)]
		void OnMessagePrivacyChangeResult([In] Int32 hr, [In] MMSGPRIVACY mmpSetting, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(105)]
		void OnPromptChangeResult([In] Int32 hr, [In] MPROMPT mpSetting, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(106)]
		void OnUserFriendlyNameChangeResult([In] Int32 hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrPrevFriendlyName);
	
		/// <summary>
		/// pfEnableDefault is [In, Out] ref, so the value it holds when the handler returns is
		/// marshaled back to the caller. A handler that leaves it untouched hands back the value it
		/// was given.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(107)]
		void OnUserStateChanged([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] MSTATE mPrevState, [In, Out] ref bool pfEnableDefault);
	
		/// <summary>
		/// Header and text arrive as separate BSTRs and are converted to managed strings. A null
		/// BSTR from the source reaches the handler as a null string, so check both before use.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(108)]
		void OnTextReceived([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pSourceUser, [In, MarshalAs(UnmanagedType.BStr)] string bstrMsgHeader, [In, MarshalAs(UnmanagedType.BStr)] string bstrMsgText, [In, Out] ref bool pfEnableDefault);
	
		/// <summary>
		/// DispId 137 is declared out of numeric order. This has no effect, because dispatch goes
		/// by DispId and not by declaration sequence.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(137)]
		void OnSPMessageReceived([In, MarshalAs(UnmanagedType.BStr)] string bstrMsgHeader, [In, MarshalAs(UnmanagedType.BStr)] string bstrMsgText, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(109)]
		void OnLocalFriendlyNameChangeResult([In] Int32 hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService, [In, MarshalAs(UnmanagedType.BStr)] string bstrPrevFriendlyName);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(110)]
		void OnLocalStateChangeResult([In] Int32 hr, [In] MSTATE mLocalState, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
	
		/// <summary>
		/// The same lCookie parameter also appears in OnAppInviteAccepted and OnAppInviteCancelled.
		/// A handler that tracks one invitation across these calls can key its state on this
		/// integer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(111)]
		void OnAppInviteReceived([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] Int32 lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppGUID, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppName, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppURL, [In] Int32 lInviteType, [In, Out] ref bool pfEnableDefault);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(112)]
		void OnAppInviteAccepted([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] Int32 lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrIPAddress, [In] Int32 lInviteType, [In, Out] ref bool pfEnableDefault);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(113)]
		void OnAppInviteCancelled([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] Int32 lCookie, [In] Int32 hrReason, [In, Out] ref bool pfEnableDefault);
	
		/// <summary>
		/// Only a status and a cookie arrive here. The handler must already hold whatever it needs
		/// to relate this result to the send it started.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(114)]
		void OnSendResult([In] Int32 hr, [In] Int32 lCookie);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(115)]
		void OnNewerClientAvailable([In, MarshalAs(UnmanagedType.BStr)] string bstrDownloadUrl, [In, MarshalAs(UnmanagedType.BStr)] string bstrFallbackUrl, [In] Int32 lUpdateFlags);
	
		/// <summary>
		/// Ten values arrive as one flat, positional argument list. Adding, removing or reordering
		/// a parameter changes the arguments the dispatcher maps, even if the names stay the same.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(116)]
		void OnFindResult([In] Int32 hr, [In] Int32 lCookie, [In] Int32 lFindIndex, [In] Int32 lTotalResults, [In, MarshalAs(UnmanagedType.BStr)] string bstrEmailAddress, [In, MarshalAs(UnmanagedType.BStr)] string bstrFirstName, [In, MarshalAs(UnmanagedType.BStr)] string bstrLastName, [In, MarshalAs(UnmanagedType.BStr)] string bstrCity, [In, MarshalAs(UnmanagedType.BStr)] string bstrState, [In, MarshalAs(UnmanagedType.BStr)] string bstrCountry);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(117)]
		void OnInviteMailResult([In] Int32 hr, [In] Int32 lCookie);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(118)]
		void OnRequestURLResult([In] Int32 hr, [In] Int32 lCookie, [In] MURLTYPE muType, [In, MarshalAs(UnmanagedType.BStr)] string bstrURL);
	
		/// <summary>
		/// Only the previous state is passed. The handler learns the new state from pIMSession, not
		/// from the arguments.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(119)]
		void OnSessionStateChange([In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession, [In] SSTATE sPrevState);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(120)]
		void OnUserJoin([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pIMsgrUser, [In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(121)]
		void OnUserLeave([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pIMsgrUser, [In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession);
	
		/// <summary>
		/// Unlike OnUserLeave, this event puts an Int32 status first, then the user and session in
		/// the same order as the join and leave events.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(128)]
		void OnUserDropped([In] Int32 hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pIMsgrUser, [In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(122)]
		void OnNewSessionRequest([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pRequestUser, [In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession, [In, Out] ref bool pfEnableDefault);
	
		/// <summary>
		/// Here the status comes last and is typed int, which is the same type as Int32. Most other
		/// events pass their status first.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(123)]
		void OnInviteUser([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pIMsgrUser, [In, MarshalAs(UnmanagedType.Interface)] IMsgrIMSession pIMSession, [In] int hr);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(125)]
		void OnPrimaryServiceChanged([In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(126)]
		void OnAppShutdown();
		
		/// <summary>
		/// The parameter named MFOLDER again reuses its type name. cUnreadEmail is a plain int
		/// count, and no range is enforced at this point.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(127)]
		void OnUnreadEmailChanged([In] MFOLDER MFOLDER, [In] int cUnreadEmail, [In, Out] ref bool pfEnableDefault);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(129)]
		void OnRequestURLPostResult([In] int hr, [In] int lCookie, [In] MURLTYPE muType, [In, MarshalAs(UnmanagedType.BStr)] string bstrURLPost);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(131)]
		void OnTrustChanged();
	
		/// <summary>
		/// lFileSize is an Int32, so the largest size this event can carry is 2,147,483,647 bytes.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(132)]
		void OnFileTransferInviteReceived([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] Int32 lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrFileName, [In] Int32 lFileSize, [In, Out] ref bool pfEnableDefault);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(133)]
		void OnFileTransferInviteAccepted([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] Int32 lCookie, [In, Out] ref bool pfEnableDefault);

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(134)]
		void OnFileTransferInviteCancelled([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] Int32 lCookie, [In] Int32 hrReason, [In, Out] ref bool pfEnableDefault);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(135)]
		void OnFileTransferCancelled([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] Int32 lCookie, [In] Int32 hrReason, [In, Out] ref bool pfEnableDefault);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(136)]
		void OnFileTransferStatusChange([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] Int32 lCookie, [In] Int32 lStatus, [In] Int32 hr, [In, Out] ref bool pfEnableDefault);
	
		/// <summary>
		/// vPropVal is marshaled from a VARIANT into an object. Its runtime type depends on what
		/// the source sends, so a handler should test the type before casting.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(141)]
		void OnLocalPropertyChangeResult([In] Int32 hr, [In] MUSERPROPERTY ePropType, [In, MarshalAs(UnmanagedType.Struct)] object vPropVal, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
	
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(142)]
		void OnBuddyPropertyChangeResult([In] Int32 hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] MUSERPROPERTY ePropType, [In, MarshalAs(UnmanagedType.Struct)] object vPropVal, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
	
		/// <summary>
		/// The notification arrives as a single BSTR together with the service it came from, with
		/// no status value and no ref flag to write back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(143)]
		void OnNotificationReceived([In, MarshalAs(UnmanagedType.BStr)] string bstrNotification, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
	}
	
	/// <summary>
	/// ComVisible(false) keeps this delegate out of COM exposure. Its parameters and marshaling
	/// attributes copy OnAppInviteAccepted exactly, so a sink can forward the call unchanged,
	/// including any write through pfEnableDefault.
	/// </summary>
	[ComVisible(false)]
	public delegate void DMsgrObjectEvents_OnAppInviteAcceptedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrIPAddress, [In] int lInviteType, [In, Out] ref bool pfEnableDefault);

	/// <summary>
	/// Mirrors OnAppInviteCancelled, including hrReason and the ref flag. Each handler in an
	/// invocation list sees the ref value left by the previous handler.
	/// </summary>
	[ComVisible(false)]
	public delegate void DMsgrObjectEvents_OnAppInviteCancelledEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In] int hrReason, [In, Out] ref bool pfEnableDefault);

	/// <summary>
	/// Mirrors OnAppInviteReceived with all seven parameters in the same order. Any change to the
	/// interface method must be repeated here, or forwarding between the two will no longer
	/// compile.
	/// </summary>
	[ComVisible(false)]
	public delegate void DMsgrObjectEvents_OnAppInviteReceivedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] int lCookie, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppGUID, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppName, [In, MarshalAs(UnmanagedType.BStr)] string bstrAppURL, [In] int lInviteType, [In, Out] ref bool pfEnableDefault);

	/// <summary>
	/// Takes no arguments, matching OnAppShutdown, so a handler receives no detail about the
	/// shutdown.
	/// </summary>
	[ComVisible(false)]
	public delegate void DMsgrObjectEvents_OnAppShutdownEventHandler();

	/// <summary>
	/// Mirrors OnBuddyPropertyChangeResult. vPropVal is declared as an object with Struct
	/// marshaling, just as on the interface, so handlers must type-check it the same way.
	/// </summary>
	[ComVisible(false)]
	public delegate void DMsgrObjectEvents_OnBuddyPropertyChangeResultEventHandler([In] int hr, [In, MarshalAs(UnmanagedType.Interface)] IMsgrUser pUser, [In] MUSERPROPERTY ePropType, [In, MarshalAs(UnmanagedType.Struct)] object vPropVal, [In, MarshalAs(UnmanagedType.Interface)] IMsgrService pService);
}
