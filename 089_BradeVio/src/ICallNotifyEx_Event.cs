namespace BradeVio
{
	using System.Runtime.InteropServices;
	using System.Threading;

	// The coclass interface carries the Guid of its class's default interface, ICallItem.
	[ComImport]
	[Guid("0C8CB6E9-A418-4AE8-94C8-D3D39B9BEA7B")]
	[CoClass(typeof(CallItemClass))]
	public interface CallItem : ICallItem
	{
	}

	[ComEventInterface(typeof(ICallNotifyEx), typeof(ICallNotifyEx_EventProvider))]
	[ComVisible(false)]
	public interface ICallNotifyEx_Event
	{
		event ICallNotifyEx_CallAlertingEventHandler CallAlerting;

		event ICallNotifyEx_CallAnsweredEventHandler CallAnswered;

		event ICallNotifyEx_CallControlIndEventHandler CallControlInd;

		event ICallNotifyEx_CallCreatingEventHandler CallCreating;

		event ICallNotifyEx_CallDTMFStatusIndEventHandler CallDTMFStatusInd;

		event ICallNotifyEx_CallDTMFToneIndEventHandler CallDTMFToneInd;

		event ICallNotifyEx_CallGSMNotificationIndEventHandler CallGSMNotificationInd;

		event ICallNotifyEx_CallInComingEventHandler CallInComing;

		event ICallNotifyEx_CallModeSetEventHandler CallModeSet;

		event ICallNotifyEx_CallModeSwitchedEventHandler CallModeSwitched;

		event ICallNotifyEx_CallMtAlertingEventHandler CallMtAlerting;

		event ICallNotifyEx_CallPrivacyModeChangedEventHandler CallPrivacyModeChanged;

		event ICallNotifyEx_CallPrivacyModeRequestedEventHandler CallPrivacyModeRequested;

		event ICallNotifyEx_CallReleasedEventHandler CallReleased;

		event ICallNotifyEx_CallServerStatusIndEventHandler CallServerStatusInd;

		event ICallNotifyEx_CallStatusIndEventHandler CallStatusInd;

		event ICallNotifyEx_CallUIAlertingEventHandler CallUIAlerting;

		event ICallNotifyEx_CallWaitingIndEventHandler CallWaitingInd;

		event ICallNotifyEx_CallTerminatedIndEventHandler CallTerminatedInd;

		event ICallNotifyEx_DTMFDigitIndEventHandler DTMFDigitInd;

		event ICallNotifyEx_DTMFSendingStartedEventHandler DTMFSendingStarted;

		event ICallNotifyEx_FlashCallCreatingEventHandler FlashCallCreating;

		event ICallNotifyEx_FlashCallInComingEventHandler FlashCallInComing;

		event ICallNotifyEx_RemoteAlertingEventHandler RemoteAlerting;
	}

	internal sealed partial class ICallNotifyEx_EventProvider
	{
		event ICallNotifyEx_CallAlertingEventHandler ICallNotifyEx_Event.CallAlerting
		{
			add { this.add_CallAlerting(value); }
			remove { this.remove_CallAlerting(value); }
		}

		event ICallNotifyEx_CallAnsweredEventHandler ICallNotifyEx_Event.CallAnswered
		{
			add { this.add_CallAnswered(value); }
			remove { this.remove_CallAnswered(value); }
		}

		event ICallNotifyEx_CallControlIndEventHandler ICallNotifyEx_Event.CallControlInd
		{
			add { this.add_CallControlInd(value); }
			remove { this.remove_CallControlInd(value); }
		}

		event ICallNotifyEx_CallCreatingEventHandler ICallNotifyEx_Event.CallCreating
		{
			add { this.add_CallCreating(value); }
			remove { this.remove_CallCreating(value); }
		}

		event ICallNotifyEx_CallDTMFStatusIndEventHandler ICallNotifyEx_Event.CallDTMFStatusInd
		{
			add { this.add_CallDTMFStatusInd(value); }
			remove { this.remove_CallDTMFStatusInd(value); }
		}

		event ICallNotifyEx_CallDTMFToneIndEventHandler ICallNotifyEx_Event.CallDTMFToneInd
		{
			add { this.add_CallDTMFToneInd(value); }
			remove { this.remove_CallDTMFToneInd(value); }
		}

		event ICallNotifyEx_CallGSMNotificationIndEventHandler ICallNotifyEx_Event.CallGSMNotificationInd
		{
			add { this.add_CallGSMNotificationInd(value); }
			remove { this.remove_CallGSMNotificationInd(value); }
		}

		event ICallNotifyEx_CallInComingEventHandler ICallNotifyEx_Event.CallInComing
		{
			add { this.add_CallInComing(value); }
			remove { this.remove_CallInComing(value); }
		}

		event ICallNotifyEx_CallModeSetEventHandler ICallNotifyEx_Event.CallModeSet
		{
			add { this.add_CallModeSet(value); }
			remove { this.remove_CallModeSet(value); }
		}

		event ICallNotifyEx_CallModeSwitchedEventHandler ICallNotifyEx_Event.CallModeSwitched
		{
			add { this.add_CallModeSwitched(value); }
			remove { this.remove_CallModeSwitched(value); }
		}

		event ICallNotifyEx_CallMtAlertingEventHandler ICallNotifyEx_Event.CallMtAlerting
		{
			add { this.add_CallMtAlerting(value); }
			remove { this.remove_CallMtAlerting(value); }
		}

		event ICallNotifyEx_CallPrivacyModeChangedEventHandler ICallNotifyEx_Event.CallPrivacyModeChanged
		{
			add { this.add_CallPrivacyModeChanged(value); }
			remove { this.remove_CallPrivacyModeChanged(value); }
		}

		event ICallNotifyEx_CallPrivacyModeRequestedEventHandler ICallNotifyEx_Event.CallPrivacyModeRequested
		{
			add { this.add_CallPrivacyModeRequested(value); }
			remove { this.remove_CallPrivacyModeRequested(value); }
		}

		event ICallNotifyEx_CallReleasedEventHandler ICallNotifyEx_Event.CallReleased
		{
			add { this.add_CallReleased(value); }
			remove { this.remove_CallReleased(value); }
		}

		event ICallNotifyEx_CallServerStatusIndEventHandler ICallNotifyEx_Event.CallServerStatusInd
		{
			add { this.add_CallServerStatusInd(value); }
			remove { this.remove_CallServerStatusInd(value); }
		}

		event ICallNotifyEx_CallStatusIndEventHandler ICallNotifyEx_Event.CallStatusInd
		{
			add { this.add_CallStatusInd(value); }
			remove { this.remove_CallStatusInd(value); }
		}

		event ICallNotifyEx_CallUIAlertingEventHandler ICallNotifyEx_Event.CallUIAlerting
		{
			add { this.add_CallUIAlerting(value); }
			remove { this.remove_CallUIAlerting(value); }
		}

		event ICallNotifyEx_CallWaitingIndEventHandler ICallNotifyEx_Event.CallWaitingInd
		{
			add { this.add_CallWaitingInd(value); }
			remove { this.remove_CallWaitingInd(value); }
		}

		event ICallNotifyEx_CallTerminatedIndEventHandler ICallNotifyEx_Event.CallTerminatedInd
		{
			add { this.add_CallTerminatedInd(value); }
			remove { this.remove_CallTerminatedInd(value); }
		}

		event ICallNotifyEx_DTMFDigitIndEventHandler ICallNotifyEx_Event.DTMFDigitInd
		{
			add { this.add_DTMFDigitInd(value); }
			remove { this.remove_DTMFDigitInd(value); }
		}

		event ICallNotifyEx_DTMFSendingStartedEventHandler ICallNotifyEx_Event.DTMFSendingStarted
		{
			add { this.add_DTMFSendingStarted(value); }
			remove { this.remove_DTMFSendingStarted(value); }
		}

		event ICallNotifyEx_FlashCallCreatingEventHandler ICallNotifyEx_Event.FlashCallCreating
		{
			add { this.add_FlashCallCreating(value); }
			remove { this.remove_FlashCallCreating(value); }
		}

		event ICallNotifyEx_FlashCallInComingEventHandler ICallNotifyEx_Event.FlashCallInComing
		{
			add { this.add_FlashCallInComing(value); }
			remove { this.remove_FlashCallInComing(value); }
		}

		event ICallNotifyEx_RemoteAlertingEventHandler ICallNotifyEx_Event.RemoteAlerting
		{
			add { this.add_RemoteAlerting(value); }
			remove { this.remove_RemoteAlerting(value); }
		}

		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (ICallNotifyEx_SinkHelper helper in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					}
					Marshal.ReleaseComObject(this.m_ConnectionPoint);
				}
			}
			catch (System.Exception)
			{
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
	}
}
