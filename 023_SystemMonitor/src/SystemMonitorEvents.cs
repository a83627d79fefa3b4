namespace SystemMonitor
{
	using System;
	using System.Runtime.InteropServices;
	using System.Threading;

	[ComEventInterface(typeof(DISystemMonitorEvents), typeof(DISystemMonitorEvents_EventProvider))]
	[ComVisible(false)]
	public interface DISystemMonitorEvents_Event
	{
		event DISystemMonitorEvents_OnDblClickEventHandler OnDblClick;

		event DISystemMonitorEvents_OnSampleCollectedEventHandler OnSampleCollected;

		event DISystemMonitorEvents_OnCounterDeletedEventHandler OnCounterDeleted;

		event DISystemMonitorEvents_OnCounterAddedEventHandler OnCounterAdded;

		event DISystemMonitorEvents_OnCounterSelectedEventHandler OnCounterSelected;
	}

	internal sealed partial class DISystemMonitorEvents_EventProvider
	{
		event DISystemMonitorEvents_OnDblClickEventHandler DISystemMonitorEvents_Event.OnDblClick
		{
			add { this.add_OnDblClick(value); }
			remove { this.remove_OnDblClick(value); }
		}

		event DISystemMonitorEvents_OnSampleCollectedEventHandler DISystemMonitorEvents_Event.OnSampleCollected
		{
			add { this.add_OnSampleCollected(value); }
			remove { this.remove_OnSampleCollected(value); }
		}

		event DISystemMonitorEvents_OnCounterDeletedEventHandler DISystemMonitorEvents_Event.OnCounterDeleted
		{
			add { this.add_OnCounterDeleted(value); }
			remove { this.remove_OnCounterDeleted(value); }
		}

		event DISystemMonitorEvents_OnCounterAddedEventHandler DISystemMonitorEvents_Event.OnCounterAdded
		{
			add { this.add_OnCounterAdded(value); }
			remove { this.remove_OnCounterAdded(value); }
		}

		event DISystemMonitorEvents_OnCounterSelectedEventHandler DISystemMonitorEvents_Event.OnCounterSelected
		{
			add { this.add_OnCounterSelected(value); }
			remove { this.remove_OnCounterSelected(value); }
		}

		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (DISystemMonitorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					}
					Marshal.ReleaseComObject(this.m_ConnectionPoint);
				}
			}
			catch (Exception)
			{
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
	}

	// The coclass interfaces carry the Guid of their coclass's default interface.
	[ComImport]
	[CoClass(typeof(SystemMonitorClass))]
	[Guid("13D73D81-C32E-11CF-9398-00AA00A3DDEA")]
	public interface SystemMonitor : DISystemMonitor, DISystemMonitorEvents_Event
	{
	}

	[ComImport]
	[CoClass(typeof(LogFilesClass))]
	[Guid("6A2A97E6-6851-41EA-87AD-2A8225335865")]
	public interface LogFiles : ILogFiles
	{
	}

	[ComImport]
	[CoClass(typeof(LogFileItemClass))]
	[Guid("D6B518DD-05C7-418A-89E6-4F9CE8C6841E")]
	public interface LogFileItem : ILogFileItem
	{
	}

	[ComImport]
	[CoClass(typeof(CountersClass))]
	[Guid("79167962-28FC-11CF-942F-008029004347")]
	public interface Counters : ICounters
	{
	}

	[ComImport]
	[CoClass(typeof(CounterItemClass))]
	[Guid("C08C4FF2-0E2E-11CF-942C-008029004347")]
	public interface CounterItem : DICounterItem
	{
	}

	// LogFileItemClass's dispatch interface: the code gives no Guid or members for it.
	public interface DILogFileItem
	{
	}

	public partial class SystemMonitorClass
	{
		public virtual extern event DISystemMonitorEvents_OnDblClickEventHandler OnDblClick;

		public virtual extern event DISystemMonitorEvents_OnSampleCollectedEventHandler OnSampleCollected;

		public virtual extern event DISystemMonitorEvents_OnCounterDeletedEventHandler OnCounterDeleted;

		public virtual extern event DISystemMonitorEvents_OnCounterAddedEventHandler OnCounterAdded;

		public virtual extern event DISystemMonitorEvents_OnCounterSelectedEventHandler OnCounterSelected;
	}
}
