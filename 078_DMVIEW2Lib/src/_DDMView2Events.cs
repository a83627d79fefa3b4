namespace DMVIEW2Lib
{
	using System.Runtime.InteropServices;

	// The Guid is the one _DDMView2Events_EventProvider asks the connection point for; the code
	// gives no events of this interface.
	[ComImport]
	[Guid("AEB84C82-95DC-11D0-B7FC-B61140119C4A")]
	public interface _DDMView2Events
	{
	}

	[ComEventInterface(typeof(_DDMView2Events), typeof(_DDMView2Events_EventProvider))]
	[ComVisible(false)]
	public interface _DDMView2Events_Event
	{
	}

	internal sealed partial class _DDMView2Events_EventProvider
	{
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (_DDMView2Events_SinkHelper helper in this.m_aEventSinkHelpers)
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

	// The coclass interface takes the Guid of its class's default interface, _DDMView2.
	[ComImport]
	[Guid("AEB84C81-95DC-11D0-B7FC-B61140119C4A")]
	[CoClass(typeof(DMView2Class))]
	public interface DMView2 : _DDMView2, _DDMView2Events_Event
	{
	}
}
