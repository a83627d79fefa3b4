/*
 * Connects .NET delegates to the events of a second COM source interface, with seven events,
 * through its connection point. Each add_ call takes the instance lock, runs Init on first use,
 * creates a sink that holds only its one delegate, registers it with Advise and adds it to a
 * shared list together with its cookie. A remove_ call finds the first sink whose field for that
 * event equals the delegate and passes its cookie to Unadvise. When the list held a single sink,
 * the connection point is also released and both shared fields return to null, so the next add_
 * starts over in Init.
 */
namespace MessengerPrivate
{
	using System.Runtime.InteropServices;
	using System;
	
	/// <summary>
	/// Implements DMsgrSessionManagerEvents so the COM source can call into it, and forwards each
	/// callback to its delegate field. The provider sets only one field per instance, so the other
	/// six callbacks on that sink return without acting. ClassInterfaceType.None keeps a generated
	/// class interface off the COM side.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class DMsgrSessionManagerEvents_SinkHelper : DMsgrSessionManagerEvents
	{
		/// <summary>
		/// Internal, so only code in this assembly can construct a sink. The provider fills in the
		/// cookie and one delegate after Advise, so callbacks that arrive earlier meet null fields
		/// and are ignored.
		/// </summary>
		internal DMsgrSessionManagerEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_OnAppShutdownDelegate = null;
			this.m_OnLockEnableDelegate = null;
			this.m_OnLockResultDelegate = null;
			this.m_OnLockChallengeDelegate = null;
			this.m_OnAppUnRegisteredDelegate = null;
			this.m_OnAppRegisteredDelegate = null;
			this.m_OnInvitationDelegate = null;
		}
		/// <summary>
		/// Takes no arguments, so the delegate is called with none.
		/// </summary>
		public void OnAppShutdown()
		{
			if (this.m_OnAppShutdownDelegate != null)
			{
				this.m_OnAppShutdownDelegate();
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
		public void OnAppUnRegistered(string a)
		{
			if (this.m_OnAppUnRegisteredDelegate != null)
			{
				this.m_OnAppUnRegisteredDelegate(a);
			}
			else
			{
				return;
			}
		}
		public void OnAppRegistered(string a)
		{
			if (this.m_OnAppRegisteredDelegate != null)
			{
				this.m_OnAppRegisteredDelegate(a);
			}
			else
			{
				return;
			}
		}
		/// <summary>
		/// The ref flag c is passed by reference into the handler, so whatever the handler assigns
		/// is what the COM caller reads back after the call.
		/// </summary>
		public void OnInvitation(object a, string b, ref bool c)
		{
			if (this.m_OnInvitationDelegate != null)
			{
				this.m_OnInvitationDelegate(a, b, ref c);
			}
			else
			{
				return;
			}
		}
		/// <summary>
		/// Public so the provider can assign them directly. Each remove_ method compares its own
		/// field with Delegate.Equals to find the sink to drop.
		/// </summary>
		public DMsgrSessionManagerEvents_OnAppShutdownEventHandler m_OnAppShutdownDelegate;
		public DMsgrSessionManagerEvents_OnLockEnableEventHandler m_OnLockEnableDelegate;
		public DMsgrSessionManagerEvents_OnLockResultEventHandler m_OnLockResultDelegate;
		public DMsgrSessionManagerEvents_OnLockChallengeEventHandler m_OnLockChallengeDelegate;
		public DMsgrSessionManagerEvents_OnAppUnRegisteredEventHandler m_OnAppUnRegisteredDelegate;
		public DMsgrSessionManagerEvents_OnAppRegisteredEventHandler m_OnAppRegisteredDelegate;
		public DMsgrSessionManagerEvents_OnInvitationEventHandler m_OnInvitationDelegate;
		/// <summary>
		/// Cookie returned by Advise for this sink. Unadvise needs the same value to disconnect it.
		/// </summary>
		public int m_dwCookie;
	}
	sealed partial class DMsgrSessionManagerEvents_EventProvider : DMsgrSessionManagerEvents_Event, System.IDisposable
	{
		/// <summary>
		/// The container is cast immediately, so an object without UCOMIConnectionPointContainer
		/// fails here with InvalidCastException. The connection point itself is looked up lazily in
		/// Init.
		/// </summary>
		public DMsgrSessionManagerEvents_EventProvider(object container)
		{
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		/// <summary>
		/// Finds the connection point for the source interface whose IID is given by the 16 bytes
		/// below, and creates the empty sink list. It runs only while the add_ methods hold the
		/// lock and m_ConnectionPoint is null.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint tempConnectionPoint;
			System.Guid IID_Event;
			byte[] IIDSourceItfGuid = {
				(byte)0x62,
				(byte)0x8b,
				(byte)0xac,
				(byte)0x52,
				(byte)0x88,
				(byte)0x8F,
				(byte)0xca,
				(byte)0x46,
				(byte)0x90,
				(byte)0x2a,
				(byte)0x1f,
				(byte)0x91,
				(byte)0x06,
				(byte)0xb0,
				(byte)0xa9,
				(byte)0xf4
			};
			// The byte array must be exactly 16 long for the Guid constructor.
			IID_Event = new System.Guid(IIDSourceItfGuid);
			// The fields are assigned only after the lookup succeeds, so if it throws,
			// m_ConnectionPoint stays null and a later add_ retries.
			m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out tempConnectionPoint);
			this.m_ConnectionPoint = tempConnectionPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		
		/// <summary>
		/// Repeated calls with the same delegate advise separate sinks, so that delegate is invoked
		/// once per registration when the event fires.
		/// </summary>
		public void add_OnAppShutdown(DMsgrSessionManagerEvents_OnAppShutdownEventHandler value)
		{
			// All add and remove methods lock on this instance, so the lazy Init, Advise and list
			// edits happen one caller at a time. The finally block releases the lock even if
			// Advise throws.
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMsgrSessionManagerEvents_SinkHelper sinkHelper = new DMsgrSessionManagerEvents_SinkHelper();
				int cookie = 0;
				// Advise runs before the list Add. A failed Advise throws out of the method with
				// the sink never recorded.
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OnAppShutdownDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes only the first sink whose OnAppShutdown delegate equals value, then stops. Sinks
		/// for the other six events never match because their OnAppShutdown field is null.
		/// </summary>
		public void remove_OnAppShutdown(DMsgrSessionManagerEvents_OnAppShutdownEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				// A null list is treated as empty, so the loop body never runs and nothing is
				// touched when nothing is registered.
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMsgrSessionManagerEvents_SinkHelper sinkHelper = ((DMsgrSessionManagerEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
					if ((sinkHelper.m_OnAppShutdownDelegate != null) && (sinkHelper.m_OnAppShutdownDelegate.Equals(value) == true))
					{
						this.m_aEventSinkHelpers.RemoveAt(index);
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
						// count is the list size before RemoveAt. For example, with 4 sinks count
						// is 4, so one is removed and the loop breaks. With only 1 sink, the list
						// is now empty and the connection point is released below.
						if (count > 1)
						{
							break;
						}
						// Releasing the runtime wrapper and nulling both fields returns the
						// provider to its state before Init, so the next add_ looks up the
						// connection point again.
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
		/// Registers a sink for OnLockEnable using the same lazy-Init, Advise, record sequence.
		/// </summary>
		public void add_OnLockEnable(DMsgrSessionManagerEvents_OnLockEnableEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMsgrSessionManagerEvents_SinkHelper sinkHelper = new DMsgrSessionManagerEvents_SinkHelper();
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
		/// First-match removal keyed on m_OnLockEnableDelegate. Teardown happens only if the whole
		/// list held exactly this one sink.
		/// </summary>
		public void remove_OnLockEnable(DMsgrSessionManagerEvents_OnLockEnableEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMsgrSessionManagerEvents_SinkHelper sinkHelper = ((DMsgrSessionManagerEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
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
		/// Registers a sink for OnLockResult. The cookie is stored on the sink before the sink
		/// enters the list.
		/// </summary>
		public void add_OnLockResult(DMsgrSessionManagerEvents_OnLockResultEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMsgrSessionManagerEvents_SinkHelper sinkHelper = new DMsgrSessionManagerEvents_SinkHelper();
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
		/// Unadvises one OnLockResult sink. Removing the last sink of any event type tears down the
		/// shared connection point.
		/// </summary>
		public void remove_OnLockResult(DMsgrSessionManagerEvents_OnLockResultEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMsgrSessionManagerEvents_SinkHelper sinkHelper = ((DMsgrSessionManagerEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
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
		/// Registers a sink for OnLockChallenge, calling Init again if an earlier teardown reset
		/// the connection point.
		/// </summary>
		public void add_OnLockChallenge(DMsgrSessionManagerEvents_OnLockChallengeEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMsgrSessionManagerEvents_SinkHelper sinkHelper = new DMsgrSessionManagerEvents_SinkHelper();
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
		/// Removes the first sink whose OnLockChallenge delegate equals value. An unmatched value
		/// leaves the list and connection point unchanged.
		/// </summary>
		public void remove_OnLockChallenge(DMsgrSessionManagerEvents_OnLockChallengeEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMsgrSessionManagerEvents_SinkHelper sinkHelper = ((DMsgrSessionManagerEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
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
		/// Registers a sink for OnAppUnRegistered, whose handler receives the single string
		/// argument.
		/// </summary>
		public void add_OnAppUnRegistered(DMsgrSessionManagerEvents_OnAppUnRegisteredEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMsgrSessionManagerEvents_SinkHelper sinkHelper = new DMsgrSessionManagerEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OnAppUnRegisteredDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same removal rule, keyed on m_OnAppUnRegisteredDelegate.
		/// </summary>
		public void remove_OnAppUnRegistered(DMsgrSessionManagerEvents_OnAppUnRegisteredEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMsgrSessionManagerEvents_SinkHelper sinkHelper = ((DMsgrSessionManagerEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
					if ((sinkHelper.m_OnAppUnRegisteredDelegate != null) && (sinkHelper.m_OnAppUnRegisteredDelegate.Equals(value) == true))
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
		/// Registers a sink for OnAppRegistered, following the same sequence as the other add_
		/// methods.
		/// </summary>
		public void add_OnAppRegistered(DMsgrSessionManagerEvents_OnAppRegisteredEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMsgrSessionManagerEvents_SinkHelper sinkHelper = new DMsgrSessionManagerEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OnAppRegisteredDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes one OnAppRegistered sink by delegate equality and releases the connection point
		/// if it was the only sink.
		/// </summary>
		public void remove_OnAppRegistered(DMsgrSessionManagerEvents_OnAppRegisteredEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMsgrSessionManagerEvents_SinkHelper sinkHelper = ((DMsgrSessionManagerEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
					if ((sinkHelper.m_OnAppRegisteredDelegate != null) && (sinkHelper.m_OnAppRegisteredDelegate.Equals(value) == true))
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
		/// Registers a sink for OnInvitation. Its handler gets the ref flag, so the value the
		/// handler leaves there goes back to the COM source.
		/// </summary>
		public void add_OnInvitation(DMsgrSessionManagerEvents_OnInvitationEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMsgrSessionManagerEvents_SinkHelper sinkHelper = new DMsgrSessionManagerEvents_SinkHelper();
				int cookie = 0;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_OnInvitationDelegate = value;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes the first sink whose OnInvitation delegate equals value. As in the other remove_
		/// methods, a null list counts as zero sinks.
		/// </summary>
		public void remove_OnInvitation(DMsgrSessionManagerEvents_OnInvitationEventHandler value)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				int count = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index = (index + 1))
				{
					DMsgrSessionManagerEvents_SinkHelper sinkHelper = ((DMsgrSessionManagerEvents_SinkHelper) (this.m_aEventSinkHelpers[index]));
					if ((sinkHelper.m_OnInvitationDelegate != null) && (sinkHelper.m_OnInvitationDelegate.Equals(value) == true))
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
		/// Kept for the provider's lifetime, so Init can look up the connection point again after a
		/// teardown.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One list shared by all seven events. It is null before Init and after the last sink is
		/// removed.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null here is what makes the add_ methods call Init.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Runs Finalize through reflection and then suppresses finalization, so the finalizer does
		/// not run again later. The reflected call dispatches virtually, so an override of Finalize
		/// in this class is what gets invoked.
		/// </summary>
		public void Dispose()
		{
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			System.GC.SuppressFinalize(this);
		}
	}
}
