namespace AldeTix
{
	using System.Runtime.InteropServices;

	// Coclass interfaces: each carries the Guid of its class's default interface.
	[ComImport]
	[Guid("1C5140CE-B8DE-4DFD-BBA6-7B1808537578")]
	[CoClass(typeof(FTConnectionClass))]
	public interface FTConnection : ISLConnection
	{
	}

	[ComImport]
	[Guid("07E02719-157C-44DC-8248-C72A88EFC4D1")]
	[CoClass(typeof(FTDataItemClass))]
	public interface FTDataItem : IFTFile
	{
	}

	[ComImport]
	[Guid("B126D2B8-C59B-439B-9AD3-D56B291284F0")]
	[CoClass(typeof(FTServiceClass))]
	public interface FTService : IFTService, IFTNotify_Event
	{
	}

	[ComEventInterface(typeof(IFTNotify), typeof(IFTNotify_EventProvider))]
	[ComVisible(false)]
	public interface IFTNotify_Event
	{
		event IFTNotify_PasswordQueryEventHandler PasswordQuery;

		event IFTNotify_TransferStatusEventHandler TransferStatus;
	}

	// The events the class raises through IFTNotify, bound by the runtime.
	public partial class FTServiceClass
	{
		public virtual extern event IFTNotify_PasswordQueryEventHandler PasswordQuery;

		public virtual extern event IFTNotify_TransferStatusEventHandler TransferStatus;
	}

	internal sealed partial class IFTNotify_EventProvider
	{
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void FinalizeConnections()
		{
			lock (this)
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (IFTNotify_SinkHelper helper in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					}
					Marshal.ReleaseComObject(this.m_ConnectionPoint);
					this.m_ConnectionPoint = null;
					this.m_aEventSinkHelpers = null;
				}
			}
		}
	}
}
