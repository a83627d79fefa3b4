/*
 * Receives call notifications through the ICallNotifyEx interface and relays each one to a handler
 * delegate kept in a matching public field. Every notification method checks only its own field.
 * When a handler is set, the method invokes it with the same arguments in the same order. When the
 * field is null, the notification is dropped with no result and no error. The delegate fields and
 * the cookie are the only state; the constructor clears them all, so handlers must be assigned
 * after construction, and notifications that arrive earlier are lost.
 */
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Security;

namespace BradeVio
{
    /// <summary>
    /// ClassInterfaceType.None stops a class interface from being generated, so COM clients reach
    /// this object only through the interfaces it implements, here ICallNotifyEx.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class ICallNotifyEx_SinkHelper : ICallNotifyEx
    {
        /// <summary>
        /// There is one delegate field per notification method. Each is public, so owning code can
        /// assign, replace or combine handlers directly. A null field turns its notification into a
        /// no-op.
        /// </summary>
        public ICallNotifyEx_RemoteAlertingEventHandler m_RemoteAlertingDelegate;
        public ICallNotifyEx_FlashCallInComingEventHandler m_FlashCallInComingDelegate;
        public ICallNotifyEx_FlashCallCreatingEventHandler m_FlashCallCreatingDelegate;
        public ICallNotifyEx_DTMFSendingStartedEventHandler m_DTMFSendingStartedDelegate;
        public ICallNotifyEx_DTMFDigitIndEventHandler m_DTMFDigitIndDelegate;
        public ICallNotifyEx_CallTerminatedIndEventHandler m_CallTerminatedIndDelegate;
        public ICallNotifyEx_CallWaitingIndEventHandler m_CallWaitingIndDelegate;
        public ICallNotifyEx_CallUIAlertingEventHandler m_CallUIAlertingDelegate;
        public ICallNotifyEx_CallStatusIndEventHandler m_CallStatusIndDelegate;
        public ICallNotifyEx_CallServerStatusIndEventHandler m_CallServerStatusIndDelegate;
        public ICallNotifyEx_CallReleasedEventHandler m_CallReleasedDelegate;
        public ICallNotifyEx_CallPrivacyModeRequestedEventHandler m_CallPrivacyModeRequestedDelegate;
        public ICallNotifyEx_CallPrivacyModeChangedEventHandler m_CallPrivacyModeChangedDelegate;
        public ICallNotifyEx_CallMtAlertingEventHandler m_CallMtAlertingDelegate;
        public ICallNotifyEx_CallModeSwitchedEventHandler m_CallModeSwitchedDelegate;
        public ICallNotifyEx_CallModeSetEventHandler m_CallModeSetDelegate;
        public ICallNotifyEx_CallInComingEventHandler m_CallInComingDelegate;
        public ICallNotifyEx_CallGSMNotificationIndEventHandler m_CallGSMNotificationIndDelegate;
        public ICallNotifyEx_CallDTMFToneIndEventHandler m_CallDTMFToneIndDelegate;
        public ICallNotifyEx_CallDTMFStatusIndEventHandler m_CallDTMFStatusIndDelegate;
        public ICallNotifyEx_CallCreatingEventHandler m_CallCreatingDelegate;
        public ICallNotifyEx_CallControlIndEventHandler m_CallControlIndDelegate;
        public ICallNotifyEx_CallAnsweredEventHandler m_CallAnsweredDelegate;
        public ICallNotifyEx_CallAlertingEventHandler m_CallAlertingDelegate;
        /// <summary>
        /// Integer cookie, set to zero by the constructor. Nothing in this class reads or changes
        /// it afterwards, so any other value comes from code outside the class.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// The CallItem is forwarded exactly as received. The handler runs synchronously on the
        /// thread that delivered the notification, and an exception it throws propagates back to
        /// that caller.
        /// </summary>
        public void RemoteAlerting(CallItem a)
        {
            if(m_RemoteAlertingDelegate != null)
            {
                // If several handlers were combined into this delegate, they run one after another
                // in the order they were added. An exception from one skips those after it.
                m_RemoteAlertingDelegate(a);
                return;
            }
        }

        public void FlashCallInComing(CallItem a)
        {
            if(m_FlashCallInComingDelegate != null)
            {
                m_FlashCallInComingDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Parameterless notifications like this one carry no data, so a handler learns only that
        /// the event happened, not which call it concerns.
        /// </summary>
        public void FlashCallCreating()
        {
            if(m_FlashCallCreatingDelegate != null)
            {
                m_FlashCallCreatingDelegate();
                return;
            }
        }

        public void DTMFSendingStarted()
        {
            if(m_DTMFSendingStartedDelegate != null)
            {
                m_DTMFSendingStartedDelegate();
                return;
            }
        }

        public void DTMFDigitInd(CallItem a)
        {
            if(m_DTMFDigitIndDelegate != null)
            {
                m_DTMFDigitIndDelegate(a);
                return;
            }
        }

        public void CallTerminatedInd(CallItem a)
        {
            if(m_CallTerminatedIndDelegate != null)
            {
                m_CallTerminatedIndDelegate(a);
                return;
            }
        }

        public void CallWaitingInd(CallItem a)
        {
            if(m_CallWaitingIndDelegate != null)
            {
                m_CallWaitingIndDelegate(a);
                return;
            }
        }

        /// <summary>
        /// All five values pass through untouched and in order. For example, a call with a = true
        /// and d = 3 reaches the handler as (true, b, c, 3, e), with the same PitchValue, Cadence
        /// and string.
        /// </summary>
        public void CallUIAlerting(bool a, PitchValue b, Cadence c, byte d, string e)
        {
            if(m_CallUIAlertingDelegate != null)
            {
                m_CallUIAlertingDelegate(a, b, c, d, e);
                return;
            }
        }

        public void CallStatusInd(CallItem a)
        {
            if(m_CallStatusIndDelegate != null)
            {
                m_CallStatusIndDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Both the server status and the system type go to a single handler together. No CallItem
        /// is involved, so the handler cannot tie this to a particular call from these arguments
        /// alone.
        /// </summary>
        public void CallServerStatusInd(CallServerStatus a, CelSystemType b)
        {
            if(m_CallServerStatusIndDelegate != null)
            {
                m_CallServerStatusIndDelegate(a, b);
                return;
            }
        }

        public void CallReleased(CallItem a)
        {
            if(m_CallReleasedDelegate != null)
            {
                m_CallReleasedDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Requested and Changed take the same PrivacyMode type but use separate fields. A handler
        /// attached to one never sees the other's notifications.
        /// </summary>
        public void CallPrivacyModeRequested(PrivacyMode a)
        {
            if(m_CallPrivacyModeRequestedDelegate != null)
            {
                m_CallPrivacyModeRequestedDelegate(a);
                return;
            }
        }

        public void CallPrivacyModeChanged(PrivacyMode a)
        {
            if(m_CallPrivacyModeChangedDelegate != null)
            {
                m_CallPrivacyModeChangedDelegate(a);
                return;
            }
        }

        public void CallMtAlerting(CallItem a)
        {
            if(m_CallMtAlertingDelegate != null)
            {
                m_CallMtAlertingDelegate(a);
                return;
            }
        }

        public void CallModeSwitched(CallItem a)
        {
            if(m_CallModeSwitchedDelegate != null)
            {
                m_CallModeSwitchedDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Unlike most methods here, this one forwards a TDMAChannelsMode value rather than a
        /// CallItem.
        /// </summary>
        public void CallModeSet(TDMAChannelsMode a)
        {
            if(m_CallModeSetDelegate != null)
            {
                m_CallModeSetDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Incoming, creating, waiting and terminated notifications each have their own field. A
        /// handler that must follow one call through several stages has to be attached to each of
        /// those fields.
        /// </summary>
        public void CallInComing(CallItem a)
        {
            if(m_CallInComingDelegate != null)
            {
                m_CallInComingDelegate(a);
                return;
            }
        }

        public void CallGSMNotificationInd(CallItem a)
        {
            if(m_CallGSMNotificationIndDelegate != null)
            {
                m_CallGSMNotificationIndDelegate(a);
                return;
            }
        }

        /// <summary>
        /// The byte and the string reach the handler as a pair, in the same order they arrived.
        /// </summary>
        public void CallDTMFToneInd(byte a, string b)
        {
            if(m_CallDTMFToneIndDelegate != null)
            {
                m_CallDTMFToneIndDelegate(a, b);
                return;
            }
        }

        public void CallDTMFStatusInd(CallItem a)
        {
            if(m_CallDTMFStatusIndDelegate != null)
            {
                m_CallDTMFStatusIndDelegate(a);
                return;
            }
        }

        public void CallCreating(CallItem a)
        {
            if(m_CallCreatingDelegate != null)
            {
                m_CallCreatingDelegate(a);
                return;
            }
        }

        public void CallControlInd(CallItem a)
        {
            if(m_CallControlIndDelegate != null)
            {
                m_CallControlIndDelegate(a);
                return;
            }
        }

        /// <summary>
        /// Only a byte is passed here, not a CallItem, so handlers of this notification receive no
        /// call object.
        /// </summary>
        public void CallAnswered(byte a)
        {
            if(m_CallAnsweredDelegate != null)
            {
                m_CallAnsweredDelegate(a);
                return;
            }
        }

        public void CallAlerting()
        {
            if(m_CallAlertingDelegate != null)
            {
                m_CallAlertingDelegate();
                return;
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can create the helper. Setting every field to
        /// null and the cookie to 0 matches the runtime defaults, so a new instance forwards
        /// nothing until its handler fields are assigned.
        /// </summary>
        internal ICallNotifyEx_SinkHelper()
        {
            m_dwCookie = 0;
            m_RemoteAlertingDelegate = null;
            m_FlashCallInComingDelegate = null;
            m_FlashCallCreatingDelegate = null;
            m_DTMFSendingStartedDelegate = null;
            m_DTMFDigitIndDelegate = null;
            m_CallTerminatedIndDelegate = null;
            m_CallWaitingIndDelegate = null;
            m_CallUIAlertingDelegate = null;
            m_CallStatusIndDelegate = null;
            m_CallServerStatusIndDelegate = null;
            m_CallReleasedDelegate = null;
            m_CallPrivacyModeRequestedDelegate = null;
            m_CallPrivacyModeChangedDelegate = null;
            m_CallMtAlertingDelegate = null;
            m_CallModeSwitchedDelegate = null;
            m_CallModeSetDelegate = null;
            m_CallInComingDelegate = null;
            m_CallGSMNotificationIndDelegate = null;
            m_CallDTMFToneIndDelegate = null;
            m_CallDTMFStatusIndDelegate = null;
            m_CallCreatingDelegate = null;
            m_CallControlIndDelegate = null;
            m_CallAnsweredDelegate = null;
            m_CallAlertingDelegate = null;
        }
    }
}
