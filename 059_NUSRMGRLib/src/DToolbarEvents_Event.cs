namespace NUSRMGRLib
{
	using System.Runtime.InteropServices;

	[ComEventInterface(typeof(DToolbarEvents), typeof(DToolbarEvents_EventProvider))]
	[ComVisible(false)]
	public interface DToolbarEvents_Event
	{
		event DToolbarEvents_OnButtonClickEventHandler OnButtonClick;
	}

	internal sealed partial class DToolbarEvents_EventProvider
	{
		event DToolbarEvents_OnButtonClickEventHandler DToolbarEvents_Event.OnButtonClick
		{
			add { this.add_OnButtonClick(value); }
			remove { this.remove_OnButtonClick(value); }
		}

		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (DToolbarEvents_SinkHelper helper in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					}
					System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
				}
			}
			catch (System.Exception)
			{
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}

	// The coclass interface takes the Guid of its class's default interface, ICommonDialog.
	[ComImport, Guid("A5064421-D541-11D4-9523-00B0D022CA64"), CoClass(typeof(CommonDialogClass))]
	public interface CommonDialog : ICommonDialog
	{
	}

	// The coclass interface takes the Guid of its class's default interface, IPassportManager.
	[ComImport, Guid("A5064423-D541-11D4-9523-00B0D022CA64"), CoClass(typeof(PassportManagerClass))]
	public interface PassportManager : IPassportManager
	{
	}
}
