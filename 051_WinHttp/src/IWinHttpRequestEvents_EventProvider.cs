namespace WinHttp;
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Threading;

// The coclass interface carries the Guid of its class's default interface, IWinHttpRequest.
[ComImport]
[Guid("016FE2EC-B2C8-45F8-B23B-39E53A75396B")]
[CoClass(typeof(WinHttpRequestClass))]
public interface WinHttpRequest : IWinHttpRequest, IWinHttpRequestEvents_Event
{
}

[ComEventInterface(typeof(IWinHttpRequestEvents), typeof(IWinHttpRequestEvents_EventProvider))]
[ComVisible(false)]
public interface IWinHttpRequestEvents_Event
{
	event IWinHttpRequestEvents_OnResponseStartEventHandler OnResponseStart;

	event IWinHttpRequestEvents_OnResponseDataAvailableEventHandler OnResponseDataAvailable;

	event IWinHttpRequestEvents_OnResponseFinishedEventHandler OnResponseFinished;

	event IWinHttpRequestEvents_OnErrorEventHandler OnError;
}

// The events the class raises through IWinHttpRequestEvents, bound by the runtime.
public partial class WinHttpRequestClass
{
	public virtual extern event IWinHttpRequestEvents_OnResponseStartEventHandler OnResponseStart;

	public virtual extern event IWinHttpRequestEvents_OnResponseDataAvailableEventHandler OnResponseDataAvailable;

	public virtual extern event IWinHttpRequestEvents_OnResponseFinishedEventHandler OnResponseFinished;

	public virtual extern event IWinHttpRequestEvents_OnErrorEventHandler OnError;
}

internal sealed class IWinHttpRequestEvents_EventProvider : IWinHttpRequestEvents_Event, IDisposable
{
	event IWinHttpRequestEvents_OnResponseStartEventHandler IWinHttpRequestEvents_Event.OnResponseStart
	{
		add { this.add_OnResponseStart(value); }
		remove { this.remove_OnResponseStart(value); }
	}

	event IWinHttpRequestEvents_OnResponseDataAvailableEventHandler IWinHttpRequestEvents_Event.OnResponseDataAvailable
	{
		add { this.add_OnResponseDataAvailable(value); }
		remove { this.remove_OnResponseDataAvailable(value); }
	}

	event IWinHttpRequestEvents_OnResponseFinishedEventHandler IWinHttpRequestEvents_Event.OnResponseFinished
	{
		add { this.add_OnResponseFinished(value); }
		remove { this.remove_OnResponseFinished(value); }
	}

	event IWinHttpRequestEvents_OnErrorEventHandler IWinHttpRequestEvents_Event.OnError
	{
		add { this.add_OnError(value); }
		remove { this.remove_OnError(value); }
	}

	public void add_OnResponseStart(IWinHttpRequestEvents_OnResponseStartEventHandler handler)
	{
		Monitor.Enter(this);
		try
		{
			IWinHttpRequestEvents_SinkHelper helper;
			if (this.m_ConnectionPoint == null)
			{
				this.Init();
			}
			helper = new IWinHttpRequestEvents_SinkHelper();
			int cookie = 0;
			this.m_ConnectionPoint.Advise(helper, out cookie);
			helper.m_dwCookie = cookie;
			helper.m_OnResponseStartDelegate = handler;
			this.m_aEventSinkHelpers.Add(helper);
		}
		finally
		{
			Monitor.Exit(this);
		}
	}

	public void add_OnResponseDataAvailable(IWinHttpRequestEvents_OnResponseDataAvailableEventHandler handler)
	{
		Monitor.Enter(this);
		try
		{
			IWinHttpRequestEvents_SinkHelper helper;
			if (this.m_ConnectionPoint == null)
			{
				this.Init();
			}
			helper = new IWinHttpRequestEvents_SinkHelper();
			int cookie = 0;
			this.m_ConnectionPoint.Advise(helper, out cookie);
			helper.m_dwCookie = cookie;
			helper.m_OnResponseDataAvailableDelegate = handler;
			this.m_aEventSinkHelpers.Add(helper);
		}
		finally
		{
			Monitor.Exit(this);
		}
	}

	public void add_OnResponseFinished(IWinHttpRequestEvents_OnResponseFinishedEventHandler handler)
	{
		Monitor.Enter(this);
		try
		{
			IWinHttpRequestEvents_SinkHelper helper;
			if (this.m_ConnectionPoint == null)
			{
				this.Init();
			}
			helper = new IWinHttpRequestEvents_SinkHelper();
			int cookie = 0;
			this.m_ConnectionPoint.Advise(helper, out cookie);
			helper.m_dwCookie = cookie;
			helper.m_OnResponseFinishedDelegate = handler;
			this.m_aEventSinkHelpers.Add(helper);
		}
		finally
		{
			Monitor.Exit(this);
		}
	}

	public void add_OnError(IWinHttpRequestEvents_OnErrorEventHandler handler)
	{
		Monitor.Enter(this);
		try
		{
			IWinHttpRequestEvents_SinkHelper helper;
			if (this.m_ConnectionPoint == null)
			{
				this.Init();
			}
			helper = new IWinHttpRequestEvents_SinkHelper();
			int cookie = 0;
			this.m_ConnectionPoint.Advise(helper, out cookie);
			helper.m_dwCookie = cookie;
			helper.m_OnErrorDelegate = handler;
			this.m_aEventSinkHelpers.Add(helper);
		}
		finally
		{
			Monitor.Exit(this);
		}
	}

	public void Dispose()
	{
		this.Finalize();
		GC.SuppressFinalize(this);
	}

	private void Finalize()
	{
		Monitor.Enter(this);
		try
		{
			if (this.m_ConnectionPoint != null)
			{
				foreach (IWinHttpRequestEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

	private void Init()
	{
		UCOMIConnectionPoint pCP = null;
		Guid iIDEventsGuid = new Guid(new byte[]
		{
			0x15, 0x4E, 0x7F, 0xF9, 0x87, 0xB7, 0x12, 0x42,
			0x80, 0xD1, 0xD3, 0x80, 0xCB, 0xBF, 0x98, 0x2E
		});
		this.m_ConnectionPointContainer.FindConnectionPoint(ref iIDEventsGuid, out pCP);
		this.m_ConnectionPoint = pCP;
		this.m_aEventSinkHelpers = new ArrayList();
	}

	public void remove_OnResponseStart(IWinHttpRequestEvents_OnResponseStartEventHandler handler)
	{
		Monitor.Enter(this);
		try
		{
			IWinHttpRequestEvents_SinkHelper helper;
			int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
			int index = 0;
			if (0 < count)
			{
				do
				{
					helper = (IWinHttpRequestEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					if ((helper.m_OnResponseStartDelegate != null) && helper.m_OnResponseStartDelegate.Equals(handler))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count <= 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
					index++;
				}
				while (index < count);
			}
		}
		finally
		{
			Monitor.Exit(this);
		}
	}

	public void remove_OnResponseDataAvailable(IWinHttpRequestEvents_OnResponseDataAvailableEventHandler handler)
	{
		Monitor.Enter(this);
		try
		{
			IWinHttpRequestEvents_SinkHelper helper;
			int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
			int index = 0;
			if (0 < count)
			{
				do
				{
					helper = (IWinHttpRequestEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					if ((helper.m_OnResponseDataAvailableDelegate != null) && helper.m_OnResponseDataAvailableDelegate.Equals(handler))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count <= 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
					index++;
				}
				while (index < count);
			}
		}
		finally
		{
			Monitor.Exit(this);
		}
	}

	public void remove_OnResponseFinished(IWinHttpRequestEvents_OnResponseFinishedEventHandler handler)
	{
		Monitor.Enter(this);
		try
		{
			IWinHttpRequestEvents_SinkHelper helper;
			int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
			int index = 0;
			if (0 < count)
			{
				do
				{
					helper = (IWinHttpRequestEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					if ((helper.m_OnResponseFinishedDelegate != null) && helper.m_OnResponseFinishedDelegate.Equals(handler))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count <= 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
					index++;
				}
				while (index < count);
			}
		}
		finally
		{
			Monitor.Exit(this);
		}
	}

	public void remove_OnError(IWinHttpRequestEvents_OnErrorEventHandler handler)
	{
		Monitor.Enter(this);
		try
		{
			IWinHttpRequestEvents_SinkHelper helper;
			int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
			int index = 0;
			if (0 < count)
			{
				do
				{
					helper = (IWinHttpRequestEvents_SinkHelper) this.m_aEventSinkHelpers[index];
					if ((helper.m_OnErrorDelegate != null) && helper.m_OnErrorDelegate.Equals(handler))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count <= 1)
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint);
							this.m_ConnectionPoint = null;
							this.m_aEventSinkHelpers = null;
						}
						break;
					}
					index++;
				}
				while (index < count);
			}
		}
		finally
		{
			Monitor.Exit(this);
		}
	}

	public IWinHttpRequestEvents_EventProvider(object container)
	{
		this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) container;
	}

	private UCOMIConnectionPoint m_ConnectionPoint;
	private UCOMIConnectionPointContainer m_ConnectionPointContainer;
	private ArrayList m_aEventSinkHelpers;
}
