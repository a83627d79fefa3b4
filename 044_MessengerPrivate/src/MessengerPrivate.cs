/*
 * Connects .NET delegates to the events of one COM source interface through its connection point.
 * Each add_ call locks the provider, runs Init on first use to find the connection point, creates
 * a new sink holding only the given delegate, registers it with Advise and records the returned
 * cookie in a shared list. The matching remove_ call finds that sink by delegate equality and
 * passes its cookie to Unadvise. When the last sink goes, the connection point is released and
 * both shared fields are reset to null, so a later add_ runs Init again.
 */
namespace MessengerPrivate
{
	using System.Runtime.InteropServices;
	using System;
	
	/// <summary>
	/// Receives callbacks from the COM source through the DMessengerPrivateEvents interface and
	/// forwards each one to its delegate field. The provider fills in only one delegate per
	/// instance, so every other callback on that instance does nothing. ClassInterfaceType.None
	/// makes COM see only the implemented event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class DMessengerPrivateEvents_SinkHelper : DMessengerPrivateEvents
	{
		/// <summary>
		/// Internal, so only code in this assembly creates sinks. The provider sets the cookie and
		/// the delegate only after Advise returns, so an event that arrives before then meets a
		/// null delegate and is dropped by the checks below.
		/// </summary>
		internal DMessengerPrivateEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_OnContactListAddDelegate = null;
			this.m_OnAlertReceivedDelegate = null;
			this.m_OnLockEnableDelegate = null;
			this.m_OnLockResultDelegate = null;
			this.m_OnLockChallengeDelegate = null;
		}
		public void OnContactListAdd(int a, object b)
		{
			if (this.m_OnContactListAddDelegate != null)
			{
				this.m_OnContactListAddDelegate(a, b);
			}
			else
			{
				return;
			}
		}
		/// <summary>
		/// The ref argument goes straight through to the handler, so a value the handler writes to
		/// b is returned to the COM caller.
		/// </summary>
		public void OnAlertReceived(string a, ref bool b)
		{
			if (this.m_OnAlertReceivedDelegate != null)
			{
				this.m_OnAlertReceivedDelegate(a, ref b);
			}
			else
			{
				return;
			}
		}
		public void OnLockEnable(bool a)
		{
			if (this.m_OnLockEnableDelegate != null)
			{
				this.m_OnLockEnableDelegate(a);
			}
			else
			{
				return;
			}
		}
		public void OnLockResult(int a, bool b)
		{
			if (this.m_OnLockResultDelegate != null)
			{
				this.m_OnLockResultDelegate(a, b);
			}
			else
			{
				return;
			}
		}
		public void OnLockChallenge(int a, string b)
		{
			if (this.m_OnLockChallengeDelegate != null)
			{
				this.m_OnLockChallengeDelegate(a, b);
			}
			else
			{
				return;
			}
		}
		/// <summary>
		/// These fields are public so the provider can set them after construction. The remove_
		/// methods find a sink by comparing one of them with Delegate.Equals.
		/// </summary>
		public DMessengerPrivateEvents_OnContactListAddEventHandler m_OnContactListAddDelegate;
		public DMessengerPrivateEvents_OnAlertReceivedEventHandler m_OnAlertReceivedDelegate;
		public DMessengerPrivateEvents_OnLockEnableEventHandler m_OnLockEnableDelegate;
		public DMessengerPrivateEvents_OnLockResultEventHandler m_OnLockResultDelegate;
		public DMessengerPrivateEvents_OnLockChallengeEventHandler m_OnLockChallengeDelegate;
		/// <summary>
		/// Cookie from IConnectionPoint.Advise. Passing it to Unadvise disconnects exactly this
		/// sink.
		/// </summary>
		public int m_dwCookie;
	}
	sealed partial class DMessengerPrivateEvents_EventProvider : DMessengerPrivateEvents_Event, System.IDisposable
	{
		/// <summary>
		/// The cast throws InvalidCastException here if the object is not a
		/// UCOMIConnectionPointContainer. No connection point is looked up until the first add_.
		/// </summary>
		public DMessengerPrivateEvents_EventProvider(object container)
		{
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		/// <summary>
		/// Looks up the connection point for the source interface identified by the 16 bytes below
		/// and starts an empty sink list. It is called only while the add_ methods hold the lock
		/// and only when m_ConnectionPoint is null.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint;
			System.Guid IID_Event;
			byte[] IIDSourceItfGuid = {
				(byte)0xf8,
				(byte)0x54,
				(byte)0x14,
				(byte)0xd2,
				(byte)0xE3,
				(byte)0x43,
				(byte)0x64,
				(byte)0x4d,
				(byte)0xb1,
				(byte)0xe3,
				(byte)0x84,
				(byte)0x91,
				(byte)0x1b,
				(byte)0xaf,
				(byte)0x20,
				(byte)0x7d
			};
			// Guid(byte[]) requires an array of exactly 16 bytes.
			IID_Event = new System.Guid(IIDSourceItfGuid);
			// Both fields are assigned only after this call returns, so if the lookup throws, the
			// provider stays uninitialized and the next add_ tries Init again.
			m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out tempConnectionPoint);
			this.m_ConnectionPoint = tempConnectionPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		
		/// <summary>
		/// Each call creates its own sink and its own Advise, even for a delegate that is already
		/// registered. A delegate added twice therefore runs twice per event and needs two remove
		/// calls.
		/// </summary>
		public void add_OnContactListAdd(DMessengerPrivateEvents_OnContactListAddEventHandler value)
		{
			// Locking on the instance keeps the lazy Init and the list edits of concurrent add and
			// remove calls from interleaving. The finally block releases the lock even when Advise
			// throws.
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMessengerPrivateEvents_SinkHelper sinkHelper = new DMessengerPrivateEvents_SinkHelper();
				int cookie = 0;
				// Advise runs before the list Add. If Advise throws, the sink is never recorded
				// and nothing needs undoing.
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OnContactListAddDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes only the first sink whose OnContactListAdd delegate equals value, then stops. An
		/// unknown delegate, or a list that is already null, leaves all state unchanged.
		/// </summary>
		public void remove_OnContactListAdd(DMessengerPrivateEvents_OnContactListAddEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMessengerPrivateEvents_SinkHelper sinkHelper = ((DMessengerPrivateEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
					// Sinks created for other events have a null field here, so only sinks added
					// by add_OnContactListAdd can match.
					if ((sinkHelper.m_OnContactListAddDelegate != null) && (sinkHelper.m_OnContactListAddDelegate.Equals(value) == true))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						// count is the list size taken before RemoveAt. For example, with 3 sinks
						// count is 3, so one sink is removed and the loop ends. With 1 sink count
						// is 1, the list is now empty, and the teardown below runs.
						if (count > 1)
						{
							break;
						}
						// Releasing the connection point's runtime wrapper and nulling both fields
						// returns the provider to its state before Init.
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						this.m_ConnectionPoint = null;
						this.m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Same sequence as add_OnContactListAdd, except the delegate goes into
		/// m_OnAlertReceivedDelegate.
		/// </summary>
		public void add_OnAlertReceived(DMessengerPrivateEvents_OnAlertReceivedEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMessengerPrivateEvents_SinkHelper sinkHelper = new DMessengerPrivateEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OnAlertReceivedDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Matches only sinks whose OnAlertReceived delegate is set. Teardown happens only when the
		/// list held exactly one sink before removal.
		/// </summary>
		public void remove_OnAlertReceived(DMessengerPrivateEvents_OnAlertReceivedEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMessengerPrivateEvents_SinkHelper sinkHelper = ((DMessengerPrivateEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
					if ((sinkHelper.m_OnAlertReceivedDelegate != null) && (sinkHelper.m_OnAlertReceivedDelegate.Equals(value) == true))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (count > 1)
						{
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						this.m_ConnectionPoint = null;
						this.m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Registers a new sink for OnLockEnable using the same lazy-Init and Advise steps.
		/// </summary>
		public void add_OnLockEnable(DMessengerPrivateEvents_OnLockEnableEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMessengerPrivateEvents_SinkHelper sinkHelper = new DMessengerPrivateEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OnLockEnableDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// The same first-match removal as the other remove_ methods, keyed on
		/// m_OnLockEnableDelegate.
		/// </summary>
		public void remove_OnLockEnable(DMessengerPrivateEvents_OnLockEnableEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMessengerPrivateEvents_SinkHelper sinkHelper = ((DMessengerPrivateEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
					if ((sinkHelper.m_OnLockEnableDelegate != null) && (sinkHelper.m_OnLockEnableDelegate.Equals(value) == true))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (count > 1)
						{
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						this.m_ConnectionPoint = null;
						this.m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Registers a new sink for OnLockResult. The cookie is stored before the sink enters the
		/// list, so every listed sink can be unadvised.
		/// </summary>
		public void add_OnLockResult(DMessengerPrivateEvents_OnLockResultEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMessengerPrivateEvents_SinkHelper sinkHelper = new DMessengerPrivateEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OnLockResultDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unadvises one OnLockResult sink. The last removal from the shared list releases the
		/// connection point, whichever event that sink served.
		/// </summary>
		public void remove_OnLockResult(DMessengerPrivateEvents_OnLockResultEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMessengerPrivateEvents_SinkHelper sinkHelper = ((DMessengerPrivateEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
					if ((sinkHelper.m_OnLockResultDelegate != null) && (sinkHelper.m_OnLockResultDelegate.Equals(value) == true))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (count > 1)
						{
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						this.m_ConnectionPoint = null;
						this.m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Registers a new sink for OnLockChallenge, running Init first if an earlier teardown left
		/// the connection point null.
		/// </summary>
		public void add_OnLockChallenge(DMessengerPrivateEvents_OnLockChallengeEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMessengerPrivateEvents_SinkHelper sinkHelper = new DMessengerPrivateEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OnLockChallengeDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes the first sink whose OnLockChallenge delegate equals value. A null list means
		/// nothing is registered, so the method returns at once.
		/// </summary>
		public void remove_OnLockChallenge(DMessengerPrivateEvents_OnLockChallengeEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return;
				}
				int count = this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMessengerPrivateEvents_SinkHelper sinkHelper = ((DMessengerPrivateEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
					if ((sinkHelper.m_OnLockChallengeDelegate != null) && (sinkHelper.m_OnLockChallengeDelegate.Equals(value) == true))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						if (count > 1)
						{
							break;
						}
						System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
						this.m_ConnectionPoint = null;
						this.m_aEventSinkHelpers = null;
						break;
					}
				}
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		
		/// <summary>
		/// Held for the provider's whole lifetime, so Init can run again after a full teardown.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Every sink that is currently advised, for all events together. It is null before Init
		/// and after the last sink is removed.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// The add_ methods treat null here as the signal to call Init.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Invokes Finalize through reflection, then suppresses later finalization so it does not
		/// run a second time. Reflection dispatches the virtual call, so an override of Finalize in
		/// this class would be the method that runs.
		/// </summary>
		public void Dispose()
		{
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			System.GC.SuppressFinalize(this);
		}
	}
}
