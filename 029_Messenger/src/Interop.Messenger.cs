namespace Messenger
{
	using System.Runtime.InteropServices;
	using System;

		/// <summary>
		/// This class provides the ability to sink the COM connection point for the DMsgrObjectEvents Interface.
		/// </summary>
		[ClassInterface(ClassInterfaceType.None)]
		public sealed class DMsgrObjectEvents_SinkHelper: DMsgrObjectEvents
		{
			/// <summary>
			/// Stores the current cookie for this sink.
			/// </summary>
			public int m_dwCookie ;
			/// <summary>
			/// Stores the delegate to call when OnNotificationReceived is called.
			/// </summary>
			public DMsgrObjectEvents_OnNotificationReceivedEventHandler m_OnNotificationReceivedDelegate;
			/// <summary>
			/// This delegate is called when OnBuddyPropertyChangeResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnBuddyPropertyChangeResultEventHandler m_OnBuddyPropertyChangeResultDelegate;
			/// <summary>
			/// This delegate is called when OnLocalPropertyChangeResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnLocalPropertyChangeResultEventHandler m_OnLocalPropertyChangeResultDelegate;
			/// <summary>
			/// This delegate is called when OnFileTransferStatusChange is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnFileTransferStatusChangeEventHandler m_OnFileTransferStatusChangeDelegate;
			/// <summary>
			/// This delegate is called when OnFileTransferCancelled is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnFileTransferCancelledEventHandler m_OnFileTransferCancelledDelegate;
			/// <summary>
			/// This delegate is called when OnFileTransferInviteCancelled is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnFileTransferInviteCancelledEventHandler m_OnFileTransferInviteCancelledDelegate;
			/// <summary>
			/// This delegate is called when OnFileTransferInviteAccepted is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnFileTransferInviteAcceptedEventHandler m_OnFileTransferInviteAcceptedDelegate;
			/// <summary>
			/// This delegate is called when OnFileTransferInviteReceived is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnFileTransferInviteReceivedEventHandler m_OnFileTransferInviteReceivedDelegate;
			/// <summary>
			/// This delegate is called when OnTrustChanged is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnTrustChangedEventHandler m_OnTrustChangedDelegate;
			/// <summary>
			/// This delegate is called when OnRequestURLPostResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnRequestURLPostResultEventHandler m_OnRequestURLPostResultDelegate;
			/// <summary>
			/// This delegate is called when OnUnreadEmailChanged is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnUnreadEmailChangedEventHandler m_OnUnreadEmailChangedDelegate;
			/// <summary>
			/// This delegate is called when OnAppShutdown is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnAppShutdownEventHandler m_OnAppShutdownDelegate;
			/// <summary>
			/// This delegate is called when OnPrimaryServiceChanged is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnPrimaryServiceChangedEventHandler m_OnPrimaryServiceChangedDelegate;
			/// <summary>
			/// This delegate is called when OnInviteUser is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnInviteUserEventHandler m_OnInviteUserDelegate;
			/// <summary>
			/// This delegate is called when OnNewSessionRequest is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnNewSessionRequestEventHandler m_OnNewSessionRequestDelegate;
			/// <summary>
			/// This delegate is called when OnUserDropped is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnUserDroppedEventHandler m_OnUserDroppedDelegate;
			/// <summary>
			/// This delegate is called when OnUserLeave is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnUserLeaveEventHandler m_OnUserLeaveDelegate;
			/// <summary>
			/// This delegate is called when OnUserJoin is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnUserJoinEventHandler m_OnUserJoinDelegate;
			/// <summary>
			/// This delegate is called when OnSessionStateChange is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnSessionStateChangeEventHandler m_OnSessionStateChangeDelegate;
			/// <summary>
			/// This delegate is called when OnRequestURLResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnRequestURLResultEventHandler m_OnRequestURLResultDelegate;
			/// <summary>
			/// This delegate is called when OnInviteMailResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnInviteMailResultEventHandler m_OnInviteMailResultDelegate;
			/// <summary>
			/// This delegate is called when OnFindResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnFindResultEventHandler m_OnFindResultDelegate;
			/// <summary>
			/// This delegate is called when OnNewerClientAvailable is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnNewerClientAvailableEventHandler m_OnNewerClientAvailableDelegate;
			/// <summary>
			/// This delegate is called when OnSendResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnSendResultEventHandler m_OnSendResultDelegate;
			/// <summary>
			/// This delegate is called when OnAppInviteCancelled is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnAppInviteCancelledEventHandler m_OnAppInviteCancelledDelegate;
			/// <summary>
			/// This delegate is called when OnAppInviteAccepted is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnAppInviteAcceptedEventHandler m_OnAppInviteAcceptedDelegate;
			/// <summary>
			/// This delegate is called when OnAppInviteReceived is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnAppInviteReceivedEventHandler m_OnAppInviteReceivedDelegate;
			/// <summary>
			/// This delegate is called when OnLocalStateChangeResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnLocalStateChangeResultEventHandler m_OnLocalStateChangeResultDelegate;
			/// <summary>
			/// This delegate is called when OnLocalFriendlyNameChangeResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnLocalFriendlyNameChangeResultEventHandler m_OnLocalFriendlyNameChangeResultDelegate;
			/// <summary>
			/// This delegate is called when OnSPMessageReceived is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnSPMessageReceivedEventHandler m_OnSPMessageReceivedDelegate;
			/// <summary>
			/// This delegate is called when OnTextReceived is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnTextReceivedEventHandler m_OnTextReceivedDelegate;
			/// <summary>
			/// This delegate is called when OnUserStateChanged is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnUserStateChangedEventHandler m_OnUserStateChangedDelegate;
			/// <summary>
			/// This delegate is called when OnUserFriendlyNameChangeResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnUserFriendlyNameChangeResultEventHandler m_OnUserFriendlyNameChangeResultDelegate;
			/// <summary>
			/// This delegate is called when OnPromptChangeResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnPromptChangeResultEventHandler m_OnPromptChangeResultDelegate;
			/// <summary>
			/// This delegate is called when OnMessagePrivacyChangeResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnMessagePrivacyChangeResultEventHandler m_OnMessagePrivacyChangeResultDelegate;
			/// <summary>
			/// This delegate is called when OnListRemoveResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnListRemoveResultEventHandler m_OnListRemoveResultDelegate;
			/// <summary>
			/// This delegate is called when OnListAddResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnListAddResultEventHandler m_OnListAddResultDelegate;
			/// <summary>
			/// This delegate is called when OnServiceLogoff is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnServiceLogoffEventHandler m_OnServiceLogoffDelegate;
			/// <summary>
			/// This delegate is called when OnLogoff is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnLogoffEventHandler m_OnLogoffDelegate;
			/// <summary>
			/// This delegate is called when OnLogonResult is called.
			/// It sets the corresponding dispatch method in the delegate.
			/// </summary>
			public DMsgrObjectEvents_OnLogonResultEventHandler m_OnLogonResultDelegate;

			/// <summary>
			/// Implements the OnNotificationReceived method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="bstrNotificationData">corresponding parameter for the OnNotificationReceived call.</param>
			/// <param name="pService">corresponding parameter for the OnNotificationReceived call.</param>
			public void OnNotificationReceived(System.String bstrNotificationData, IMsgrService pService)
			{
				// Every callback in this class follows one rule: with no handler attached, the
				// event is dropped and the method returns without doing anything. An exception
				// thrown by a handler is not caught here, so it passes out of this method back to
				// the caller.
				if (m_OnNotificationReceivedDelegate != null)
				{
					m_OnNotificationReceivedDelegate(bstrNotificationData, pService);
				}
			}
			/// <summary>
			/// Implements the OnBuddyPropertyChangeResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnBuddyPropertyChangeResult call.</param>
			/// <param name="pUser">corresponding parameter for the OnBuddyPropertyChangeResult call.</param>
			/// <param name="eProp">corresponding parameter for the OnBuddyPropertyChangeResult call.</param>
			/// <param name="pvarOldValue">corresponding parameter for the OnBuddyPropertyChangeResult call.</param>
			/// <param name="pService">corresponding parameter for the OnBuddyPropertyChangeResult call.</param>
			public void OnBuddyPropertyChangeResult(System.Int32 dwCookie, IMsgrUser pUser, MUSERPROPERTY eProp, System.Object pvarOldValue, IMsgrService pService)
			{
				if (m_OnBuddyPropertyChangeResultDelegate != null)
				{
					// The cookie is passed on as given, so a handler can match this result to the
					// request that carried the same cookie.
					m_OnBuddyPropertyChangeResultDelegate(dwCookie, pUser, eProp, pvarOldValue, pService);
				}
			}
			/// <summary>
			/// Implements the OnLocalPropertyChangeResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnLocalPropertyChangeResult call.</param>
			/// <param name="eProp">corresponding parameter for the OnLocalPropertyChangeResult call.</param>
			/// <param name="pvarOldValue">corresponding parameter for the OnLocalPropertyChangeResult call.</param>
			/// <param name="pService">corresponding parameter for the OnLocalPropertyChangeResult call.</param>
			public void OnLocalPropertyChangeResult(System.Int32 dwCookie, MUSERPROPERTY eProp, System.Object pvarOldValue, IMsgrService pService)
			{
				if (m_OnLocalPropertyChangeResultDelegate != null)
				{
					// The cookie is passed on unchanged, so the handler can pair this result with
					// its own earlier request.
					m_OnLocalPropertyChangeResultDelegate(dwCookie, eProp, pvarOldValue, pService);
				}
			}
			/// <summary>
			/// Implements the OnFileTransferStatusChange method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pSender">corresponding parameter for the OnFileTransferStatusChange call.</param>
			/// <param name="dwFTState">corresponding parameter for the OnFileTransferStatusChange call.</param>
			/// <param name="dwRecentTotalBytes">corresponding parameter for the OnFileTransferStatusChange call.</param>
			/// <param name="dwTotalFileSize">corresponding parameter for the OnFileTransferStatusChange call.</param>
			/// <param name="pbCancelTransfer">corresponding parameter for the OnFileTransferStatusChange call.</param>
			public void OnFileTransferStatusChange(IMsgrUser pSender, System.Int32 dwFTState, System.Int32 dwRecentTotalBytes, System.Int32 dwTotalFileSize, ref System.Boolean pbCancelTransfer)
			{
				if (m_OnFileTransferStatusChangeDelegate != null)
				{
					// The transfer state flag is passed by reference. Whatever the handler leaves
					// in it is what the caller reads back afterwards. With no handler, the flag
					// keeps the value the caller passed in.
					m_OnFileTransferStatusChangeDelegate(pSender, dwFTState, dwRecentTotalBytes, dwTotalFileSize, ref pbCancelTransfer);
				}
			}
			/// <summary>
			/// Implements the OnFileTransferCancelled method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pSender">corresponding parameter for the OnFileTransferCancelled call.</param>
			/// <param name="dwRecentTotalBytes">corresponding parameter for the OnFileTransferCancelled call.</param>
			/// <param name="dwTotalFileSize">corresponding parameter for the OnFileTransferCancelled call.</param>
			/// <param name="pbSender">corresponding parameter for the OnFileTransferCancelled call.</param>
			public void OnFileTransferCancelled(IMsgrUser pSender, System.Int32 dwRecentTotalBytes, System.Int32 dwTotalFileSize, ref System.Boolean pbSender)
			{
				if (m_OnFileTransferCancelledDelegate != null)
				{
					// This flag is also passed by reference, so a handler can change the value the
					// caller sees. With no handler, it is returned unchanged.
					m_OnFileTransferCancelledDelegate(pSender, dwRecentTotalBytes, dwTotalFileSize, ref pbSender);
				}
			}
			/// <summary>
			/// Implements the OnFileTransferInviteCancelled method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pSender">corresponding parameter for the OnFileTransferInviteCancelled call.</param>
			/// <param name="dwCancelCode">corresponding parameter for the OnFileTransferInviteCancelled call.</param>
			/// <param name="dwTotalFileSize">corresponding parameter for the OnFileTransferInviteCancelled call.</param>
			/// <param name="pbSender">corresponding parameter for the OnFileTransferInviteCancelled call.</param>
			public void OnFileTransferInviteCancelled(IMsgrUser pSender, System.Int32 dwCancelCode, System.Int32 dwTotalFileSize, ref System.Boolean pbSender)
			{
				if (m_OnFileTransferInviteCancelledDelegate != null)
				{
					// Like the other file-transfer callbacks, this passes the flag by reference.
					// The caller sees the handler's final value, or its own value if no handler is
					// attached.
					m_OnFileTransferInviteCancelledDelegate(pSender, dwCancelCode, dwTotalFileSize, ref pbSender);
				}
			}
			/// <summary>
			/// Implements the OnFileTransferInviteAccepted method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pSender">corresponding parameter for the OnFileTransferInviteAccepted call.</param>
			/// <param name="dwTotalFileSize">corresponding parameter for the OnFileTransferInviteAccepted call.</param>
			/// <param name="pbSender">corresponding parameter for the OnFileTransferInviteAccepted call.</param>
			public void OnFileTransferInviteAccepted(IMsgrUser pSender, System.Int32 dwTotalFileSize, ref System.Boolean pbSender)
			{
				if (m_OnFileTransferInviteAcceptedDelegate != null)
				{
					// The flag goes through by reference. A value the handler assigns is the one
					// that reaches the caller.
					m_OnFileTransferInviteAcceptedDelegate(pSender, dwTotalFileSize, ref pbSender);
				}
			}
			/// <summary>
			/// Implements the OnFileTransferInviteReceived method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pSender">corresponding parameter for the OnFileTransferInviteReceived call.</param>
			/// <param name="lFileSize">corresponding parameter for the OnFileTransferInviteReceived call.</param>
			/// <param name="pszFileName">corresponding parameter for the OnFileTransferInviteReceived call.</param>
			/// <param name="lCookie">corresponding parameter for the OnFileTransferInviteReceived call.</param>
			/// <param name="pbContinue">corresponding parameter for the OnFileTransferInviteReceived call.</param>
			public void OnFileTransferInviteReceived(IMsgrUser pSender, System.Int32 lFileSize, System.String pszFileName, System.Int32 lCookie, ref System.Boolean pbContinue)
			{
				if (m_OnFileTransferInviteReceivedDelegate != null)
				{
					// The continue flag is passed by reference, so the handler's answer is what
					// the caller reads back. With no handler, the caller's own initial value
					// stands, and this sink expresses no choice.
					m_OnFileTransferInviteReceivedDelegate(pSender, lFileSize, pszFileName, lCookie, ref pbContinue);
				}
			}
			/// <summary>
			/// Implements the OnTrustChanged method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			public void OnTrustChanged()
			{
				if (m_OnTrustChangedDelegate != null)
				{
					m_OnTrustChangedDelegate();
				}
			}
			/// <summary>
			/// Implements the OnRequestURLPostResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="lCookie">corresponding parameter for the OnRequestURLPostResult call.</param>
			/// <param name="lResult">corresponding parameter for the OnRequestURLPostResult call.</param>
			/// <param name="eURLType">corresponding parameter for the OnRequestURLPostResult call.</param>
			/// <param name="bstrURL">corresponding parameter for the OnRequestURLPostResult call.</param>
			public void OnRequestURLPostResult(System.Int32 lCookie, System.Int32 lResult, MURLTYPE eURLType, System.String bstrURL)
			{
				if (m_OnRequestURLPostResultDelegate != null)
				{
					// The cookie and result code are passed on untouched. Any meaning they carry
					// is up to the handler.
					m_OnRequestURLPostResultDelegate(lCookie, lResult, eURLType, bstrURL);
				}
			}
			/// <summary>
			/// Implements the OnUnreadEmailChanged method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="eFolder">corresponding parameter for the OnUnreadEmailChanged call.</param>
			/// <param name="lUnreadCount">corresponding parameter for the OnUnreadEmailChanged call.</param>
			/// <param name="pbSender">corresponding parameter for the OnUnreadEmailChanged call.</param>
			public void OnUnreadEmailChanged(MFOLDER eFolder, System.Int32 lUnreadCount, ref System.Boolean pbSender)
			{
				if (m_OnUnreadEmailChangedDelegate != null)
				{
					// The flag is passed by reference. A handler may overwrite it, and with no
					// handler it comes back as it went in.
					m_OnUnreadEmailChangedDelegate(eFolder, lUnreadCount, ref pbSender);
				}
			}
			/// <summary>
			/// Implements the OnAppShutdown method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			public void OnAppShutdown()
			{
				if (m_OnAppShutdownDelegate != null)
				{
					m_OnAppShutdownDelegate();
				}
			}
			/// <summary>
			/// Implements the OnPrimaryServiceChanged method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pService">corresponding parameter for the OnPrimaryServiceChanged call.</param>
			public void OnPrimaryServiceChanged(IMsgrService pService)
			{
				if (m_OnPrimaryServiceChangedDelegate != null)
				{
					m_OnPrimaryServiceChangedDelegate(pService);
				}
			}
			/// <summary>
			/// Implements the OnInviteUser method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pInvitingUser">corresponding parameter for the OnInviteUser call.</param>
			/// <param name="pMsgrIMSession">corresponding parameter for the OnInviteUser call.</param>
			/// <param name="dwInviteCookie">corresponding parameter for the OnInviteUser call.</param>
			public void OnInviteUser(IMsgrUser pInvitingUser, IMsgrIMSession pMsgrIMSession, System.Int32 dwInviteCookie)
			{
				if (m_OnInviteUserDelegate != null)
				{
					m_OnInviteUserDelegate(pInvitingUser, pMsgrIMSession, dwInviteCookie);
				}
			}
			/// <summary>
			/// Implements the OnNewSessionRequest method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pInvitingUser">corresponding parameter for the OnNewSessionRequest call.</param>
			/// <param name="pMsgrIMSession">corresponding parameter for the OnNewSessionRequest call.</param>
			/// <param name="bJoin">corresponding parameter for the OnNewSessionRequest call.</param>
			public void OnNewSessionRequest(IMsgrUser pInvitingUser, IMsgrIMSession pMsgrIMSession, ref System.Boolean bJoin)
			{
				if (m_OnNewSessionRequestDelegate != null)
				{
					// This passes the join flag by reference, so the handler decides the value the
					// caller reads back. With no handler, the value the caller passed in is left
					// as it was.
					m_OnNewSessionRequestDelegate(pInvitingUser, pMsgrIMSession, ref bJoin);
				}
			}
			/// <summary>
			/// Implements the OnUserDropped method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwResult">corresponding parameter for the OnUserDropped call.</param>
			/// <param name="pDroppingUser">corresponding parameter for the OnUserDropped call.</param>
			/// <param name="pMsgrIMSession">corresponding parameter for the OnUserDropped call.</param>
			public void OnUserDropped(System.Int32 dwResult, IMsgrUser pDroppingUser, IMsgrIMSession pMsgrIMSession)
			{
				if (m_OnUserDroppedDelegate != null)
				{
					m_OnUserDroppedDelegate(dwResult, pDroppingUser, pMsgrIMSession);
				}
			}
			/// <summary>
			/// Implements the OnUserLeave method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pLeavingUser">corresponding parameter for the OnUserLeave call.</param>
			/// <param name="pMsgrIMSession">corresponding parameter for the OnUserLeave call.</param>
			public void OnUserLeave(IMsgrUser pLeavingUser, IMsgrIMSession pMsgrIMSession)
			{
				if (m_OnUserLeaveDelegate != null)
				{
					m_OnUserLeaveDelegate(pLeavingUser, pMsgrIMSession);
				}
			}
			/// <summary>
			/// Implements the OnUserJoin method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pJoiningUser">corresponding parameter for the OnUserJoin call.</param>
			/// <param name="pMsgrIMSession">corresponding parameter for the OnUserJoin call.</param>
			public void OnUserJoin(IMsgrUser pJoiningUser, IMsgrIMSession pMsgrIMSession)
			{
				if (m_OnUserJoinDelegate != null)
				{
					m_OnUserJoinDelegate(pJoiningUser, pMsgrIMSession);
				}
			}
			/// <summary>
			/// Implements the OnSessionStateChange method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pMsgrIMSession">corresponding parameter for the OnSessionStateChange call.</param>
			/// <param name="eState">corresponding parameter for the OnSessionStateChange call.</param>
			public void OnSessionStateChange(IMsgrIMSession pMsgrIMSession, SSTATE eState)
			{
				if (m_OnSessionStateChangeDelegate != null)
				{
					m_OnSessionStateChangeDelegate(pMsgrIMSession, eState);
				}
			}
			/// <summary>
			/// Implements the OnRequestURLResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="lCookie">corresponding parameter for the OnRequestURLResult call.</param>
			/// <param name="lResult">corresponding parameter for the OnRequestURLResult call.</param>
			/// <param name="eURLType">corresponding parameter for the OnRequestURLResult call.</param>
			/// <param name="bstrURL">corresponding parameter for the OnRequestURLResult call.</param>
			public void OnRequestURLResult(System.Int32 lCookie, System.Int32 lResult, MURLTYPE eURLType, System.String bstrURL)
			{
				if (m_OnRequestURLResultDelegate != null)
				{
					// This is the same argument order as the post variant above, so one handler
					// body can serve both if the delegate types match.
					m_OnRequestURLResultDelegate(lCookie, lResult, eURLType, bstrURL);
				}
			}
			/// <summary>
			/// Implements the OnInviteMailResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnInviteMailResult call.</param>
			/// <param name="dwResult">corresponding parameter for the OnInviteMailResult call.</param>
			public void OnInviteMailResult(System.Int32 dwCookie, System.Int32 dwResult)
			{
				if (m_OnInviteMailResultDelegate != null)
				{
					m_OnInviteMailResultDelegate(dwCookie, dwResult);
				}
			}
			/// <summary>
			/// Implements the OnFindResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnFindResult call.</param>
			/// <param name="dwResult">corresponding parameter for the OnFindResult call.</param>
			/// <param name="dwTotal">corresponding parameter for the OnFindResult call.</param>
			/// <param name="dwReturned">corresponding parameter for the OnFindResult call.</param>
			/// <param name="bstrRoomName">corresponding parameter for the OnFindResult call.</param>
			/// <param name="bstrPurpose">corresponding parameter for the OnFindResult call.</param>
			/// <param name="bstrLang">corresponding parameter for the OnFindResult call.</param>
			/// <param name="bstrTopic">corresponding parameter for the OnFindResult call.</param>
			/// <param name="bstrUsers">corresponding parameter for the OnFindResult call.</param>
			/// <param name="bstrRoomHandle">corresponding parameter for the OnFindResult call.</param>
			public void OnFindResult(System.Int32 dwCookie, System.Int32 dwResult, System.Int32 dwTotal, System.Int32 dwReturned, System.String bstrRoomName, System.String bstrPurpose, System.String bstrLang, System.String bstrTopic, System.String bstrUsers, System.String bstrRoomHandle)
			{
				if (m_OnFindResultDelegate != null)
				{
					// Ten arguments are passed on in parameter order. Swapping any two of the
					// string arguments would compile without error but would hand the wrong fields
					// to the handler.
					m_OnFindResultDelegate(dwCookie, dwResult, dwTotal, dwReturned, bstrRoomName, bstrPurpose, bstrLang, bstrTopic, bstrUsers, bstrRoomHandle);
				}
			}
			/// <summary>
			/// Implements the OnNewerClientAvailable method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="bstrMinVersion">corresponding parameter for the OnNewerClientAvailable call.</param>
			/// <param name="bstrUpdateURL">corresponding parameter for the OnNewerClientAvailable call.</param>
			/// <param name="lULevel">corresponding parameter for the OnNewerClientAvailable call.</param>
			public void OnNewerClientAvailable(System.String bstrMinVersion, System.String bstrUpdateURL, System.Int32 lULevel)
			{
				if (m_OnNewerClientAvailableDelegate != null)
				{
					m_OnNewerClientAvailableDelegate(bstrMinVersion, bstrUpdateURL, lULevel);
				}
			}
			/// <summary>
			/// Implements the OnSendResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnSendResult call.</param>
			/// <param name="dwResult">corresponding parameter for the OnSendResult call.</param>
			public void OnSendResult(System.Int32 dwCookie, System.Int32 dwResult)
			{
				if (m_OnSendResultDelegate != null)
				{
					m_OnSendResultDelegate(dwCookie, dwResult);
				}
			}
			/// <summary>
			/// Implements the OnAppInviteCancelled method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pInvitingUser">corresponding parameter for the OnAppInviteCancelled call.</param>
			/// <param name="dwInviteCookie">corresponding parameter for the OnAppInviteCancelled call.</param>
			/// <param name="dwReason">corresponding parameter for the OnAppInviteCancelled call.</param>
			/// <param name="pContinue">corresponding parameter for the OnAppInviteCancelled call.</param>
			public void OnAppInviteCancelled(IMsgrUser pInvitingUser, System.Int32 dwInviteCookie, System.Int32 dwReason, ref System.Boolean pContinue)
			{
				if (m_OnAppInviteCancelledDelegate != null)
				{
					// The continue flag is passed by reference. The handler's last assignment is
					// what the caller receives.
					m_OnAppInviteCancelledDelegate(pInvitingUser, dwInviteCookie, dwReason, ref pContinue);
				}
			}
			/// <summary>
			/// Implements the OnAppInviteAccepted method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pInvitingUser">corresponding parameter for the OnAppInviteAccepted call.</param>
			/// <param name="dwInviteCookie">corresponding parameter for the OnAppInviteAccepted call.</param>
			/// <param name="pszSessionBlob">corresponding parameter for the OnAppInviteAccepted call.</param>
			/// <param name="dwParentMessageId">corresponding parameter for the OnAppInviteAccepted call.</param>
			/// <param name="pContinue">corresponding parameter for the OnAppInviteAccepted call.</param>
			public void OnAppInviteAccepted(IMsgrUser pInvitingUser, System.Int32 dwInviteCookie, System.String pszSessionBlob, System.Int32 dwParentMessageId, ref System.Boolean pContinue)
			{
				if (m_OnAppInviteAcceptedDelegate != null)
				{
					// The continue flag is passed by reference here as well. With no handler, it
					// returns unchanged.
					m_OnAppInviteAcceptedDelegate(pInvitingUser, dwInviteCookie, pszSessionBlob, dwParentMessageId, ref pContinue);
				}
			}
			/// <summary>
			/// Implements the OnAppInviteReceived method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pInvitingUser">corresponding parameter for the OnAppInviteReceived call.</param>
			/// <param name="dwInviteCookie">corresponding parameter for the OnAppInviteReceived call.</param>
			/// <param name="pszAppSessionGUID">corresponding parameter for the OnAppInviteReceived call.</param>
			/// <param name="pszMsgBody">corresponding parameter for the OnAppInviteReceived call.</param>
			/// <param name="pszSessionBlob">corresponding parameter for the OnAppInviteReceived call.</param>
			/// <param name="dwParentMessageId">corresponding parameter for the OnAppInviteReceived call.</param>
			/// <param name="pContinue">corresponding parameter for the OnAppInviteReceived call.</param>
			public void OnAppInviteReceived(IMsgrUser pInvitingUser, System.Int32 dwInviteCookie, System.String pszAppSessionGUID, System.String pszMsgBody, System.String pszSessionBlob, System.Int32 dwParentMessageId, ref System.Boolean pContinue)
			{
				if (m_OnAppInviteReceivedDelegate != null)
				{
					// All seven arguments are passed on in the same order as the parameters. The
					// continue flag goes by reference, so the handler's value is the one returned
					// to the caller.
					m_OnAppInviteReceivedDelegate(pInvitingUser, dwInviteCookie, pszAppSessionGUID, pszMsgBody, pszSessionBlob, dwParentMessageId, ref pContinue);
				}
			}
			/// <summary>
			/// Implements the OnLocalStateChangeResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnLocalStateChangeResult call.</param>
			/// <param name="eOldState">corresponding parameter for the OnLocalStateChangeResult call.</param>
			/// <param name="pService">corresponding parameter for the OnLocalStateChangeResult call.</param>
			public void OnLocalStateChangeResult(System.Int32 dwCookie, MSTATE eOldState, IMsgrService pService)
			{
				if (m_OnLocalStateChangeResultDelegate != null)
				{
					// The state passed on is the old state, as the parameter name shows, not the
					// new one.
					m_OnLocalStateChangeResultDelegate(dwCookie, eOldState, pService);
				}
			}
			/// <summary>
			/// Implements the OnLocalFriendlyNameChangeResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnLocalFriendlyNameChangeResult call.</param>
			/// <param name="pService">corresponding parameter for the OnLocalFriendlyNameChangeResult call.</param>
			/// <param name="bstrOldFriendlyName">corresponding parameter for the OnLocalFriendlyNameChangeResult call.</param>
			public void OnLocalFriendlyNameChangeResult(System.Int32 dwCookie, IMsgrService pService, System.String bstrOldFriendlyName)
			{
				if (m_OnLocalFriendlyNameChangeResultDelegate != null)
				{
					// The name passed on is the old friendly name.
					m_OnLocalFriendlyNameChangeResultDelegate(dwCookie, pService, bstrOldFriendlyName);
				}
			}
			/// <summary>
			/// Implements the OnSPMessageReceived method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pszServiceProvider">corresponding parameter for the OnSPMessageReceived call.</param>
			/// <param name="pszMessage">corresponding parameter for the OnSPMessageReceived call.</param>
			/// <param name="pService">corresponding parameter for the OnSPMessageReceived call.</param>
			public void OnSPMessageReceived(System.String pszServiceProvider, System.String pszMessage, IMsgrService pService)
			{
				if (m_OnSPMessageReceivedDelegate != null)
				{
					m_OnSPMessageReceivedDelegate(pszServiceProvider, pszMessage, pService);
				}
			}
			/// <summary>
			/// Implements the OnTextReceived method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="pIMsgrIMSession">corresponding parameter for the OnTextReceived call.</param>
			/// <param name="pSender">corresponding parameter for the OnTextReceived call.</param>
			/// <param name="Header">corresponding parameter for the OnTextReceived call.</param>
			/// <param name="Message">corresponding parameter for the OnTextReceived call.</param>
			/// <param name="pbSesssion">corresponding parameter for the OnTextReceived call.</param>
			public void OnTextReceived(IMsgrIMSession pIMsgrIMSession, IMsgrUser pSender, System.String Header, System.String Message, ref System.Boolean pbSesssion)
			{
				if (m_OnTextReceivedDelegate != null)
				{
					// The flag is passed by reference. With no handler, the received text is
					// dropped and the flag is left as the caller set it.
					m_OnTextReceivedDelegate(pIMsgrIMSession, pSender, Header, Message, ref pbSesssion);
				}
			}
			/// <summary>
			/// Implements the OnUserStateChanged method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="user">corresponding parameter for the OnUserStateChanged call.</param>
			/// <param name="eState">corresponding parameter for the OnUserStateChanged call.</param>
			/// <param name="pbNotReceived">corresponding parameter for the OnUserStateChanged call.</param>
			public void OnUserStateChanged(IMsgrUser user, MSTATE eState, ref System.Boolean pbNotReceived)
			{
				if (m_OnUserStateChangedDelegate != null)
				{
					// The flag is passed by reference. A handler can change it, and with no
					// handler it returns unchanged.
					m_OnUserStateChangedDelegate(user, eState, ref pbNotReceived);
				}
			}
			/// <summary>
			/// Implements the OnUserFriendlyNameChangeResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="Cookie">corresponding parameter for the OnUserFriendlyNameChangeResult call.</param>
			/// <param name="user">corresponding parameter for the OnUserFriendlyNameChangeResult call.</param>
			/// <param name="bstrOldName">corresponding parameter for the OnUserFriendlyNameChangeResult call.</param>
			public void OnUserFriendlyNameChangeResult(System.Int32 Cookie, IMsgrUser user, System.String bstrOldName)
			{
				if (m_OnUserFriendlyNameChangeResultDelegate != null)
				{
					// The name passed on is the old name.
					m_OnUserFriendlyNameChangeResultDelegate(Cookie, user, bstrOldName);
				}
			}
			/// <summary>
			/// Implements the OnPromptChangeResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnPromptChangeResult call.</param>
			/// <param name="ePrompt">corresponding parameter for the OnPromptChangeResult call.</param>
			/// <param name="pService">corresponding parameter for the OnPromptChangeResult call.</param>
			public void OnPromptChangeResult(System.Int32 dwCookie, MPROMPT ePrompt, IMsgrService pService)
			{
				if (m_OnPromptChangeResultDelegate != null)
				{
					m_OnPromptChangeResultDelegate(dwCookie, ePrompt, pService);
				}
			}
			/// <summary>
			/// Implements the OnMessagePrivacyChangeResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="lCookie">corresponding parameter for the OnMessagePrivacyChangeResult call.</param>
			/// <param name="eValue">corresponding parameter for the OnMessagePrivacyChangeResult call.</param>
			/// <param name="pService">corresponding parameter for the OnMessagePrivacyChangeResult call.</param>
			public void OnMessagePrivacyChangeResult(System.Int32 lCookie, MMSGPRIVACY eValue, IMsgrService pService)
			{
				if (m_OnMessagePrivacyChangeResultDelegate != null)
				{
					m_OnMessagePrivacyChangeResultDelegate(lCookie, eValue, pService);
				}
			}
			/// <summary>
			/// Implements the OnListRemoveResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnListRemoveResult call.</param>
			/// <param name="List">corresponding parameter for the OnListRemoveResult call.</param>
			/// <param name="User">corresponding parameter for the OnListRemoveResult call.</param>
			public void OnListRemoveResult(System.Int32 dwCookie, MLIST List, IMsgrUser User)
			{
				if (m_OnListRemoveResultDelegate != null)
				{
					// The list and user arguments are passed on in the same order as the add
					// result below.
					m_OnListRemoveResultDelegate(dwCookie, List, User);
				}
			}
			/// <summary>
			/// Implements the OnListAddResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnListAddResult call.</param>
			/// <param name="List">corresponding parameter for the OnListAddResult call.</param>
			/// <param name="User">corresponding parameter for the OnListAddResult call.</param>
			public void OnListAddResult(System.Int32 dwCookie, MLIST List, IMsgrUser User)
			{
				if (m_OnListAddResultDelegate != null)
				{
					// This mirrors the remove result above, with the same argument order.
					m_OnListAddResultDelegate(dwCookie, List, User);
				}
			}
			/// <summary>
			/// Implements the OnServiceLogoff method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnServiceLogoff call.</param>
			/// <param name="pService">corresponding parameter for the OnServiceLogoff call.</param>
			public void OnServiceLogoff(System.Int32 dwCookie, IMsgrService pService)
			{
				if (m_OnServiceLogoffDelegate != null)
				{
					m_OnServiceLogoffDelegate(dwCookie, pService);
				}
			}
			/// <summary>
			/// Implements the OnLogoff method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			public void OnLogoff()
			{
				if (m_OnLogoffDelegate != null)
				{
					m_OnLogoffDelegate();
				}
			}
			/// <summary>
			/// Implements the OnLogonResult method of the DMsgrObjectEvents dispinterface.
			/// </summary>
			/// <param name="dwCookie">corresponding parameter for the OnLogonResult call.</param>
			/// <param name="pService">corresponding parameter for the OnLogonResult call.</param>
			public void OnLogonResult(System.Int32 dwCookie, IMsgrService pService)
			{
				if (m_OnLogonResultDelegate != null)
				{
					m_OnLogonResultDelegate(dwCookie, pService);
				}
			}

			/// <summary>
			/// This is the default constructor for this class. 
			/// This class is the default outgoing interface sinking class.
			/// The users of this class will interact with the DMsgrObjectEvents_SinkHelper object you create based on this class
			/// and associate delegates with the callbacks that you want to receive on a per connection point basis.
			/// </summary>
			internal DMsgrObjectEvents_SinkHelper()
			{
				// Zero means no connection is recorded yet. The field is public so the code that
				// connects and disconnects the sink can store and read the cookie, and it should
				// hold the value that the connection point returned.
				m_dwCookie  = 0;
				// Every handler starts out unset, so each callback below does nothing until the
				// host assigns a delegate. Fields already default to null, so these lines only
				// make the starting state explicit.
				m_OnNotificationReceivedDelegate = null;
				m_OnBuddyPropertyChangeResultDelegate = null;
				m_OnLocalPropertyChangeResultDelegate = null;
				m_OnFileTransferStatusChangeDelegate = null;
				m_OnFileTransferCancelledDelegate = null;
				m_OnFileTransferInviteCancelledDelegate = null;
				m_OnFileTransferInviteAcceptedDelegate = null;
				m_OnFileTransferInviteReceivedDelegate = null;
				m_OnTrustChangedDelegate = null;
				m_OnRequestURLPostResultDelegate = null;
				m_OnUnreadEmailChangedDelegate = null;
				m_OnAppShutdownDelegate = null;
				m_OnPrimaryServiceChangedDelegate = null;
				m_OnInviteUserDelegate = null;
				m_OnNewSessionRequestDelegate = null;
				m_OnUserDroppedDelegate = null;
				m_OnUserLeaveDelegate = null;
				m_OnUserJoinDelegate = null;
				m_OnSessionStateChangeDelegate = null;
				m_OnRequestURLResultDelegate = null;
				m_OnInviteMailResultDelegate = null;
				m_OnFindResultDelegate = null;
				m_OnNewerClientAvailableDelegate = null;
				m_OnSendResultDelegate = null;
				m_OnAppInviteCancelledDelegate = null;
				m_OnAppInviteAcceptedDelegate = null;
				m_OnAppInviteReceivedDelegate = null;
				m_OnLocalStateChangeResultDelegate = null;
				m_OnLocalFriendlyNameChangeResultDelegate = null;
				m_OnSPMessageReceivedDelegate = null;
				m_OnTextReceivedDelegate = null;
				m_OnUserStateChangedDelegate = null;
				m_OnUserFriendlyNameChangeResultDelegate = null;
				m_OnPromptChangeResultDelegate = null;
				m_OnMessagePrivacyChangeResultDelegate = null;
				m_OnListRemoveResultDelegate = null;
				m_OnListAddResultDelegate = null;
				m_OnServiceLogoffDelegate = null;
				m_OnLogoffDelegate = null;
				m_OnLogonResultDelegate = null;
			}
		}
}
