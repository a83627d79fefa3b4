namespace LDDATETIMELib
{
	// The Guid is the one _DLDStaticDateTimeEvents_EventProvider asks the connection point for; the
	// interface declares no events.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("AFBBB9C5-8A99-11D1-8892-0080C75FFCC4")]
	[System.Runtime.InteropServices.InterfaceType(((short) (2)))]
	public interface _DLDStaticDateTimeEvents
	{
	}

	[System.Runtime.InteropServices.ComEventInterface(typeof(_DLDDateEvents), typeof(_DLDDateEvents_EventProvider))]
	[System.Runtime.InteropServices.ComVisible(false)]
	public interface _DLDDateEvents_Event
	{
		event _DLDDateEvents_InvalidDateEventHandler InvalidDate;

		event _DLDDateEvents_DateChangedEventHandler DateChanged;

		event _DLDDateEvents_OutOfRangeEventHandler OutOfRange;
	}

	internal sealed partial class _DLDDateEvents_EventProvider
	{
		event _DLDDateEvents_InvalidDateEventHandler _DLDDateEvents_Event.InvalidDate
		{
			add { this.add_InvalidDate(value); }
			remove { this.remove_InvalidDate(value); }
		}

		event _DLDDateEvents_DateChangedEventHandler _DLDDateEvents_Event.DateChanged
		{
			add { this.add_DateChanged(value); }
			remove { this.remove_DateChanged(value); }
		}

		event _DLDDateEvents_OutOfRangeEventHandler _DLDDateEvents_Event.OutOfRange
		{
			add { this.add_OutOfRange(value); }
			remove { this.remove_OutOfRange(value); }
		}

		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (_DLDDateEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

	[System.Runtime.InteropServices.ComEventInterface(typeof(_DLDStaticDateTimeEvents), typeof(_DLDStaticDateTimeEvents_EventProvider))]
	[System.Runtime.InteropServices.ComVisible(false)]
	public interface _DLDStaticDateTimeEvents_Event
	{
	}

	internal sealed partial class _DLDStaticDateTimeEvents_EventProvider
	{
		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (_DLDStaticDateTimeEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

	[System.Runtime.InteropServices.ComEventInterface(typeof(_DLDTimeEvents), typeof(_DLDTimeEvents_EventProvider))]
	[System.Runtime.InteropServices.ComVisible(false)]
	public interface _DLDTimeEvents_Event
	{
		event _DLDTimeEvents_InvalidTimeEventHandler InvalidTime;

		event _DLDTimeEvents_TimeChangedEventHandler TimeChanged;
	}

	internal sealed partial class _DLDTimeEvents_EventProvider
	{
		event _DLDTimeEvents_InvalidTimeEventHandler _DLDTimeEvents_Event.InvalidTime
		{
			add { this.add_InvalidTime(value); }
			remove { this.remove_InvalidTime(value); }
		}

		event _DLDTimeEvents_TimeChangedEventHandler _DLDTimeEvents_Event.TimeChanged
		{
			add { this.add_TimeChanged(value); }
			remove { this.remove_TimeChanged(value); }
		}

		// Dispose's cleanup: every sink unadvised and the connection point released.
		private void Finalize()
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (_DLDTimeEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

	// The coclass interface takes the Guid of its class's default interface, _DLDDate.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("F32F2024-8607-11D1-8892-0080C75FFCC4")]
	[System.Runtime.InteropServices.CoClass(typeof(LDDateClass))]
	public interface LDDate : _DLDDate, _DLDDateEvents_Event
	{
	}

	// The coclass interface takes the Guid of its class's default interface, _DLDStaticDateTime.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("AFBBB9C4-8A99-11D1-8892-0080C75FFCC4")]
	[System.Runtime.InteropServices.CoClass(typeof(LDStaticDateTimeClass))]
	public interface LDStaticDateTime : _DLDStaticDateTime, _DLDStaticDateTimeEvents_Event
	{
	}

	// The coclass interface takes the Guid of its class's default interface, _DLDTime.
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("F32F2028-8607-11D1-8892-0080C75FFCC4")]
	[System.Runtime.InteropServices.CoClass(typeof(LDTimeClass))]
	public interface LDTime : _DLDTime, _DLDTimeEvents_Event
	{
	}
}
