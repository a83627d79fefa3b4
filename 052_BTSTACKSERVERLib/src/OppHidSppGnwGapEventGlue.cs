/*
 * Bridges COM connection-point events to .NET delegates: event providers attach handlers, and sink
 * helpers receive the COM calls. A provider casts the object it is given to a connection-point
 * container and looks up its connection point by interface ID only when the first handler is
 * added. Each add makes a new sink helper, advises the connection point with it, keeps the
 * returned cookie on the helper and stores the helper in a list. Removal finds the first helper
 * holding an equal delegate, unadvises it by its cookie, and releases the connection point once
 * the list is empty, so a later add looks it up again.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;
namespace BTSTACKSERVERLib
{
	//
	// Event provider for connection point source interface
	// BTSTACKSERVERLib.IBTOPPApiEvents
	//
	internal sealed partial class _IBTOPPApiEvents_EventProvider :
		_IBTOPPApiEvents_Event,
		IDisposable
	{
		/// <summary>
		/// Set only by the constructor; Init asks it for the connection point each time the
		/// provider has none.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Null before the first add and again after the last sink is removed; the add_ methods
		/// take null as the signal to run Init.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// One helper per successful add, for all events of this provider together; the remove_
		/// methods scan it for a helper whose delegate for their event matches.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// Runs under the caller's lock. If FindConnectionPoint throws, m_ConnectionPoint is never
		/// assigned and stays null, so the next add tries the lookup again.
		/// </summary>
		private void Init ()
		{
			// Advise Source Interface
			UCOMIConnectionPoint tmp_ConnectionPoint = null;
			// Guid(byte[]) needs exactly 16 bytes and throws ArgumentException for any other
			// length.
			Guid tmp_uuid = new Guid (new byte[] {
				0x62, 0xA6, 0xD, 0x4E,
				0xB, 0x80,
				0xD4, 0x11,
				0x9A, 0x9, 0, 0x1, 0x2, 0x48, 0x73, 0xAA });
			m_ConnectionPointContainer.FindConnectionPoint (ref tmp_uuid, out tmp_ConnectionPoint);

			m_ConnectionPoint = tmp_ConnectionPoint;

			// A new empty list replaces the null one left behind when the last sink was removed.
			m_aEventSinkHelpers = new ArrayList ();
		}

		public void add_OnAbort (_IBTOPPApiEvents_OnAbortEventHandler handler)
		{
			// Locking the provider makes the lookup, the Advise and the list update one step
			// against concurrent add and remove calls on any event of this provider.
			lock (this)
			{
				// Runs on the first handler, and again after the last one was removed and the
				// connection point released.
				if (m_ConnectionPoint == null)
					Init ();

				// A fresh helper every time, even for a handler already added; adding the same
				// handler twice makes two subscriptions, and each remove call takes away one.
				_IBTOPPApiEvents_SinkHelper tmp_EventSinkHelper = new _IBTOPPApiEvents_SinkHelper ();

				// Advise the connection point
				int cookie;
				// Advise comes before the list update, so if it throws, the list is unchanged and
				// nothing is left to undo. The cookie identifies this one subscription for
				// Unadvise.
				m_ConnectionPoint.Advise (tmp_EventSinkHelper, out cookie);
				tmp_EventSinkHelper.m_dwCookie = cookie;

				tmp_EventSinkHelper.m_OnAbortDelegate = handler;
				m_aEventSinkHelpers.Add (tmp_EventSinkHelper);
			}
		}
		/// <summary>
		/// Removes at most one subscription: the first helper whose OnAbort delegate is equal to
		/// the handler by Delegate.Equals. A handler that was never added changes nothing.
		/// </summary>
		public void remove_OnAbort (_IBTOPPApiEvents_OnAbortEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers == null)
					return;
				// count is read once, before any RemoveAt; the break after a match keeps the loop
				// from indexing the shortened list with this stale count.
				int count = m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_IBTOPPApiEvents_SinkHelper tmp_EventSinkHelper = (_IBTOPPApiEvents_SinkHelper) (m_aEventSinkHelpers [index]);
					if (tmp_EventSinkHelper.m_OnAbortDelegate != null
						&& tmp_EventSinkHelper.m_OnAbortDelegate.Equals (handler))
					{
						// Remove
						m_aEventSinkHelpers.RemoveAt (index);

						// Unadvise
						m_ConnectionPoint.Unadvise (tmp_EventSinkHelper.m_dwCookie);

						// If this is the last sink, detach from the ConnectionPoint
						if (count <= 1)
						{
							// count holds the size before the removal, so count <= 1 means the
							// list is now empty. With two sinks, count is 2 and the connection
							// point stays; removing the last one gives count 1 and it is released.
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							// After this the list is null, so a remove_OnAbort call made before any
							// add_ (or after the last sink went) finds no list and returns without
							// doing anything.
							m_aEventSinkHelpers = null;
						}
						// Leaving at once matters: after RemoveAt the later entries have shifted
						// down by one and count no longer matches the list.
						break;
					}
				}
			}
		}
		/// <summary>
		/// Same steps as add_OnAbort, storing the handler in the helper's OnProgress field.
		/// </summary>
		public void add_OnProgress (_IBTOPPApiEvents_OnProgressEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
					Init ();

				_IBTOPPApiEvents_SinkHelper tmp_EventSinkHelper = new _IBTOPPApiEvents_SinkHelper ();

				// Advise the connection point
				int cookie;
				m_ConnectionPoint.Advise (tmp_EventSinkHelper, out cookie);
				tmp_EventSinkHelper.m_dwCookie = cookie;

				tmp_EventSinkHelper.m_OnProgressDelegate = handler;
				m_aEventSinkHelpers.Add (tmp_EventSinkHelper);
			}
		}
		/// <summary>
		/// A null list is handled by taking count as 0, which skips the loop; remove_OnAbort gets
		/// the same result by returning early.
		/// </summary>
		public void remove_OnProgress (_IBTOPPApiEvents_OnProgressEventHandler handler)
		{
			lock (this)
			{
				int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_IBTOPPApiEvents_SinkHelper tmp_EventSinkHelper = (_IBTOPPApiEvents_SinkHelper) (m_aEventSinkHelpers [index]);
					if (tmp_EventSinkHelper.m_OnProgressDelegate != null
						&& tmp_EventSinkHelper.m_OnProgressDelegate.Equals (handler))
					{
						// Remove
						m_aEventSinkHelpers.RemoveAt (index);

						// Unadvise
						m_ConnectionPoint.Unadvise (tmp_EventSinkHelper.m_dwCookie);

						// If this is the last sink, detach from the ConnectionPoint
						if (count <= 1)
						{
							// Released only when the list is empty; Init runs again on the next
							// add.
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Same steps as add_OnAbort, for the OnExchange field.
		/// </summary>
		public void add_OnExchange (_IBTOPPApiEvents_OnExchangeEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
					Init ();

				_IBTOPPApiEvents_SinkHelper tmp_EventSinkHelper = new _IBTOPPApiEvents_SinkHelper ();

				// Advise the connection point
				int cookie;
				m_ConnectionPoint.Advise (tmp_EventSinkHelper, out cookie);
				tmp_EventSinkHelper.m_dwCookie = cookie;

				tmp_EventSinkHelper.m_OnExchangeDelegate = handler;
				m_aEventSinkHelpers.Add (tmp_EventSinkHelper);
			}
		}
		/// <summary>
		/// Matches only helpers whose OnExchange delegate is set, so helpers added for other events
		/// are passed over.
		/// </summary>
		public void remove_OnExchange (_IBTOPPApiEvents_OnExchangeEventHandler handler)
		{
			lock (this)
			{
				int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_IBTOPPApiEvents_SinkHelper tmp_EventSinkHelper = (_IBTOPPApiEvents_SinkHelper) (m_aEventSinkHelpers [index]);
					if (tmp_EventSinkHelper.m_OnExchangeDelegate != null
						&& tmp_EventSinkHelper.m_OnExchangeDelegate.Equals (handler))
					{
						// Remove
						m_aEventSinkHelpers.RemoveAt (index);

						// Unadvise
						m_ConnectionPoint.Unadvise (tmp_EventSinkHelper.m_dwCookie);

						// If this is the last sink, detach from the ConnectionPoint
						if (count <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Same steps as add_OnAbort, for the OnPush field.
		/// </summary>
		public void add_OnPush (_IBTOPPApiEvents_OnPushEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
					Init ();

				_IBTOPPApiEvents_SinkHelper tmp_EventSinkHelper = new _IBTOPPApiEvents_SinkHelper ();

				// Advise the connection point
				int cookie;
				m_ConnectionPoint.Advise (tmp_EventSinkHelper, out cookie);
				tmp_EventSinkHelper.m_dwCookie = cookie;

				tmp_EventSinkHelper.m_OnPushDelegate = handler;
				m_aEventSinkHelpers.Add (tmp_EventSinkHelper);
			}
		}
		/// <summary>
		/// Same removal as remove_OnProgress, matching on the OnPush field.
		/// </summary>
		public void remove_OnPush (_IBTOPPApiEvents_OnPushEventHandler handler)
		{
			lock (this)
			{
				int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_IBTOPPApiEvents_SinkHelper tmp_EventSinkHelper = (_IBTOPPApiEvents_SinkHelper) (m_aEventSinkHelpers [index]);
					if (tmp_EventSinkHelper.m_OnPushDelegate != null
						&& tmp_EventSinkHelper.m_OnPushDelegate.Equals (handler))
					{
						// Remove
						m_aEventSinkHelpers.RemoveAt (index);

						// Unadvise
						m_ConnectionPoint.Unadvise (tmp_EventSinkHelper.m_dwCookie);

						// If this is the last sink, detach from the ConnectionPoint
						if (count <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}
		/// <summary>
		/// Same steps as add_OnAbort, for the OnPull field.
		/// </summary>
		public void add_OnPull (_IBTOPPApiEvents_OnPullEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
					Init ();

				_IBTOPPApiEvents_SinkHelper tmp_EventSinkHelper = new _IBTOPPApiEvents_SinkHelper ();

				// Advise the connection point
				int cookie;
				m_ConnectionPoint.Advise (tmp_EventSinkHelper, out cookie);
				tmp_EventSinkHelper.m_dwCookie = cookie;

				tmp_EventSinkHelper.m_OnPullDelegate = handler;
				m_aEventSinkHelpers.Add (tmp_EventSinkHelper);
			}
		}
		/// <summary>
		/// Same removal as remove_OnProgress, matching on the OnPull field.
		/// </summary>
		public void remove_OnPull (_IBTOPPApiEvents_OnPullEventHandler handler)
		{
			lock (this)
			{
				int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_IBTOPPApiEvents_SinkHelper tmp_EventSinkHelper = (_IBTOPPApiEvents_SinkHelper) (m_aEventSinkHelpers [index]);
					if (tmp_EventSinkHelper.m_OnPullDelegate != null
						&& tmp_EventSinkHelper.m_OnPullDelegate.Equals (handler))
					{
						// Remove
						m_aEventSinkHelpers.RemoveAt (index);

						// Unadvise
						m_ConnectionPoint.Unadvise (tmp_EventSinkHelper.m_dwCookie);

						// If this is the last sink, detach from the ConnectionPoint
						if (count <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// The cast throws InvalidCastException if the object does not implement the container
		/// interface; no connection point is looked up until the first add.
		/// </summary>
		public _IBTOPPApiEvents_EventProvider (Object pContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pContainer;
		}
		/// <summary>
		/// Calls Finalize directly, then SuppressFinalize so the runtime does not run this object's
		/// finalizer again later.
		/// </summary>
		public void Dispose ()
		{
			Finalize ();
			System.GC.SuppressFinalize (this);
		}
	};

	//
	// Sink helper for connection point source interface BTSTACKSERVERLib.IBTHidApiEvents
	//
	[ClassInterface (ClassInterfaceType.None)]
	public sealed class _IBTHidApiEvents_SinkHelper : _IBTHidApiEvents
	{
		/// <summary>
		/// Cookie returned by Advise, kept so the provider can Unadvise exactly this helper; it is
		/// 0 until the provider sets it.
		/// </summary>
		public int m_dwCookie;
		public _IBTHidApiEvents_StateChangedEventHandler m_StateChangedDelegate;

		/// <summary>
		/// With ClassInterfaceType.None, COM sees only the implemented event interface. The call
		/// forwards its arguments unchanged and does nothing while no delegate is set.
		/// </summary>
		public void StateChanged (Object Device, Int32 BdevHandle, System.Int32 newState)
		{
			if (m_StateChangedDelegate != null)
				m_StateChangedDelegate (Device, BdevHandle, newState);
		}

		/// <summary>
		/// Internal, so only code in this assembly creates helpers; the provider fills both fields
		/// right after Advise.
		/// </summary>
		internal _IBTHidApiEvents_SinkHelper ()
		{
			m_dwCookie = 0;
			m_StateChangedDelegate = null;
		}
	};

	//
	// Event provider for connection point source interface
	// BTSTACKSERVERLib.IBTHidApiEvents
	//
	internal sealed partial class _IBTHidApiEvents_EventProvider :
		_IBTHidApiEvents_Event,
		IDisposable
	{
		/// <summary>
		/// Same role as in the OPP provider: set only by the constructor.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Null until the first add_StateChanged and again after the last matching remove.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// One helper per add_StateChanged call; emptied and set to null together with the
		/// connection point.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// Same lookup as the OPP provider's Init, with this interface's ID; runs only under the
		/// caller's lock.
		/// </summary>
		private void Init ()
		{
			// Advise Source Interface
			UCOMIConnectionPoint tmp_ConnectionPoint = null;
			Guid tmp_uuid = new Guid (new byte[] {
				0x2D, 0x40, 0x1B, 0x81,
				0xCA, 0x5F,
				0xD1, 0x4A,
				0x8C, 0xE3, 0xAF, 0xF, 0x57, 0x7E, 0x54, 0x9E });
			m_ConnectionPointContainer.FindConnectionPoint (ref tmp_uuid, out tmp_ConnectionPoint);

			m_ConnectionPoint = tmp_ConnectionPoint;

			m_aEventSinkHelpers = new ArrayList ();
		}

		/// <summary>
		/// Each call advises a new helper, so adding one handler twice gives two subscriptions and
		/// two StateChanged calls per event.
		/// </summary>
		public void add_StateChanged (_IBTHidApiEvents_StateChangedEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
					Init ();

				_IBTHidApiEvents_SinkHelper tmp_EventSinkHelper = new _IBTHidApiEvents_SinkHelper ();

				// Advise the connection point
				int cookie;
				// If Advise throws, the helper is not listed, and nothing is left to undo.
				m_ConnectionPoint.Advise (tmp_EventSinkHelper, out cookie);
				tmp_EventSinkHelper.m_dwCookie = cookie;

				tmp_EventSinkHelper.m_StateChangedDelegate = handler;
				m_aEventSinkHelpers.Add (tmp_EventSinkHelper);
			}
		}
		/// <summary>
		/// Removes only the first helper with an equal delegate; count is the size before removal,
		/// so count 1 means the last sink is leaving.
		/// </summary>
		public void remove_StateChanged (_IBTHidApiEvents_StateChangedEventHandler handler)
		{
			lock (this)
			{
				int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_IBTHidApiEvents_SinkHelper tmp_EventSinkHelper = (_IBTHidApiEvents_SinkHelper) (m_aEventSinkHelpers [index]);
					if (tmp_EventSinkHelper.m_StateChangedDelegate != null
						&& tmp_EventSinkHelper.m_StateChangedDelegate.Equals (handler))
					{
						// Remove
						m_aEventSinkHelpers.RemoveAt (index);

						// Unadvise
						m_ConnectionPoint.Unadvise (tmp_EventSinkHelper.m_dwCookie);

						// If this is the last sink, detach from the ConnectionPoint
						if (count <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// The cast fails with InvalidCastException for an object without the container interface.
		/// </summary>
		public _IBTHidApiEvents_EventProvider (Object pContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pContainer;
		}
		/// <summary>
		/// Finalize runs first; SuppressFinalize then stops the runtime from finalizing this object
		/// again.
		/// </summary>
		public void Dispose ()
		{
			Finalize ();
			System.GC.SuppressFinalize (this);
		}

	};

	//
	// Sink helper for connection point source interface
	// BTSTACKSERVERLib.IBTSPPApiEvents
	//
	[ClassInterface (ClassInterfaceType.None)]
	public sealed class _IBTSPPApiEvents_SinkHelper : _IBTSPPApiEvents
	{
		/// <summary>
		/// Cookie from Advise; the provider passes it to Unadvise when the matching handler is
		/// removed.
		/// </summary>
		public int m_dwCookie;
		public _IBTSPPApiEvents_StateChangeEventHandler m_StateChangeDelegate;

		/// <summary>
		/// All six arguments reach the delegate unchanged; with no delegate set, the event is
		/// ignored.
		/// </summary>
		public void StateChange (Object Device, Object Port, Object PreState, Object PostState, System.Int16 Status, System.Int32 cd)
		{
			if (m_StateChangeDelegate != null)
				m_StateChangeDelegate (Device, Port, PreState, PostState, Status, cd);
		}

		/// <summary>
		/// Only code in this assembly can create helpers; the provider sets both fields after
		/// Advise.
		/// </summary>
		internal _IBTSPPApiEvents_SinkHelper ()
		{
			m_dwCookie = 0;
			m_StateChangeDelegate = null;
		}
	};

	//
	// Event provider for connection point source interface
	// BTSTACKSERVERLib.IBTSPPApiEvents
	//
	internal sealed partial class _IBTSPPApiEvents_EventProvider :
		_IBTSPPApiEvents_Event,
		IDisposable
	{
		/// <summary>
		/// Set once by the constructor from the object passed in.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Null means no active subscriptions; add_StateChange then runs Init.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;
		private ArrayList m_aEventSinkHelpers;

		private void Init ()
		{
			// Advise Source Interface
			UCOMIConnectionPoint tmp_ConnectionPoint = null;
			// The array must hold exactly 16 bytes for Guid(byte[]).
			Guid tmp_uuid = new Guid (new byte[] {
				0x24, 0x13, 0xBA, 0xEE,
				0x6A, 0xB5,
				0x38, 0x4A,
				0x98, 0x20, 0x6, 0xED, 0x1A, 0x2A, 0x47, 0xD3 });
			m_ConnectionPointContainer.FindConnectionPoint (ref tmp_uuid, out tmp_ConnectionPoint);

			m_ConnectionPoint = tmp_ConnectionPoint;

			m_aEventSinkHelpers = new ArrayList ();
		}

		/// <summary>
		/// Lock, lazy lookup, Advise, then store the cookie and delegate and list the helper, in
		/// that order.
		/// </summary>
		public void add_StateChange (_IBTSPPApiEvents_StateChangeEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
					Init ();

				_IBTSPPApiEvents_SinkHelper tmp_EventSinkHelper = new _IBTSPPApiEvents_SinkHelper ();

				// Advise the connection point
				int cookie;
				m_ConnectionPoint.Advise (tmp_EventSinkHelper, out cookie);
				tmp_EventSinkHelper.m_dwCookie = cookie;

				tmp_EventSinkHelper.m_StateChangeDelegate = handler;
				m_aEventSinkHelpers.Add (tmp_EventSinkHelper);
			}
		}
		/// <summary>
		/// With a null list, count is 0 and the loop is skipped.
		/// </summary>
		public void remove_StateChange (_IBTSPPApiEvents_StateChangeEventHandler handler)
		{
			lock (this)
			{
				int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_IBTSPPApiEvents_SinkHelper tmp_EventSinkHelper = (_IBTSPPApiEvents_SinkHelper) (m_aEventSinkHelpers [index]);
					if (tmp_EventSinkHelper.m_StateChangeDelegate != null
						&& tmp_EventSinkHelper.m_StateChangeDelegate.Equals (handler))
					{
						// Remove
						m_aEventSinkHelpers.RemoveAt (index);

						// Unadvise
						m_ConnectionPoint.Unadvise (tmp_EventSinkHelper.m_dwCookie);

						// If this is the last sink, detach from the ConnectionPoint
						if (count <= 1)
						{
							// Reached only when the list had one entry before removal, now zero.
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// Stops after the first match, while the stale count and the shifted
						// indexes are not yet used.
						break;
					}
				}
			}
		}

		/// <summary>
		/// Throws InvalidCastException if the container cast fails.
		/// </summary>
		public _IBTSPPApiEvents_EventProvider (Object pContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pContainer;
		}
		public void Dispose ()
		{
			Finalize ();
			System.GC.SuppressFinalize (this);
		}
	};

	//
	// Sink helper for connection point source interface BTSTACKSERVERLib.IBTGNWApiEvents
	//
	[ClassInterface (ClassInterfaceType.None)]
	public sealed class _IBTGNWApiEvents_SinkHelper : _IBTGNWApiEvents
	{
		/// <summary>
		/// Cookie from Advise, used by the provider's Unadvise.
		/// </summary>
		public int m_dwCookie;
		public _IBTGNWApiEvents_StateChangeEventHandler m_StateChangeDelegate;

		/// <summary>
		/// NewBNEPState is passed through as an unsigned 32-bit value, and all the other arguments
		/// unchanged.
		/// </summary>
		public void StateChange (Object Device, Object Workgroup, Object Port, Object Publisher, System.UInt32 NewBNEPState)
		{
			if (m_StateChangeDelegate != null)
				m_StateChangeDelegate (Device, Workgroup, Port, Publisher, NewBNEPState);
		}

		/// <summary>
		/// Cookie and delegate start empty until the provider fills them after a successful Advise.
		/// </summary>
		internal _IBTGNWApiEvents_SinkHelper ()
		{
			m_dwCookie = 0;
			m_StateChangeDelegate = null;
		}
	};

	//
	// Event provider for connection point source interface
	// BTSTACKSERVERLib.IBTGNWApiEvents
	//
	internal sealed partial class _IBTGNWApiEvents_EventProvider :
		_IBTGNWApiEvents_Event,
		IDisposable
	{
		/// <summary>
		/// Set only by the constructor.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Null before the first add and after the last remove; add_StateChange runs Init when it
		/// is null.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;
		private ArrayList m_aEventSinkHelpers;

		private void Init ()
		{
			// Advise Source Interface
			UCOMIConnectionPoint tmp_ConnectionPoint = null;
			// Guid(byte[]) throws unless the array is exactly 16 bytes long.
			Guid tmp_uuid = new Guid (new byte[] {
				0x18, 0xE5, 0x4A, 0xAF,
				0x6D, 0xAC,
				0xCA, 0x45,
				0xBC, 0x26, 0xAE, 0xF1, 0x36, 0x92, 0xCD, 0xCF });
			m_ConnectionPointContainer.FindConnectionPoint (ref tmp_uuid, out tmp_ConnectionPoint);

			m_ConnectionPoint = tmp_ConnectionPoint;

			m_aEventSinkHelpers = new ArrayList ();
		}

		/// <summary>
		/// Each call adds a new subscription, even for a repeated handler.
		/// </summary>
		public void add_StateChange (_IBTGNWApiEvents_StateChangeEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
					Init ();

				_IBTGNWApiEvents_SinkHelper tmp_EventSinkHelper = new _IBTGNWApiEvents_SinkHelper ();

				// Advise the connection point
				int cookie;
				m_ConnectionPoint.Advise (tmp_EventSinkHelper, out cookie);
				tmp_EventSinkHelper.m_dwCookie = cookie;

				tmp_EventSinkHelper.m_StateChangeDelegate = handler;
				m_aEventSinkHelpers.Add (tmp_EventSinkHelper);
			}
		}
		/// <summary>
		/// Takes away one matching subscription per call; after the last one the connection point
		/// is released and the list set to null.
		/// </summary>
		public void remove_StateChange (_IBTGNWApiEvents_StateChangeEventHandler handler)
		{
			lock (this)
			{
				int count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;
				for (int index = 0; index < count; index++)
				{
					_IBTGNWApiEvents_SinkHelper tmp_EventSinkHelper = (_IBTGNWApiEvents_SinkHelper) (m_aEventSinkHelpers [index]);
					if (tmp_EventSinkHelper.m_StateChangeDelegate != null
						&& tmp_EventSinkHelper.m_StateChangeDelegate.Equals (handler))
					{
						// Remove
						m_aEventSinkHelpers.RemoveAt (index);

						// Unadvise
						m_ConnectionPoint.Unadvise (tmp_EventSinkHelper.m_dwCookie);

						// If this is the last sink, detach from the ConnectionPoint
						if (count <= 1)
						{
							Marshal.ReleaseComObject (m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						break;
					}
				}
			}
		}

		/// <summary>
		/// The cast throws if the object is not a connection-point container.
		/// </summary>
		public _IBTGNWApiEvents_EventProvider (Object pContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer) pContainer;
		}
		/// <summary>
		/// Finalize, then SuppressFinalize so the runtime does not run it a second time.
		/// </summary>
		public void Dispose ()
		{
			Finalize ();
			System.GC.SuppressFinalize (this);
		}
	};

	//
	// Sink helper for connection point source interface
	// BTSTACKSERVERLib.IBTGAPEvents
	//
	[ClassInterface (ClassInterfaceType.None)]
	public sealed class _IBTGAPEvents_SinkHelper : _IBTGAPEvents
	{
		/// <summary>
		/// One cookie although there are six delegate fields: the helper is a single Advise
		/// subscription, however many of its fields are set.
		/// </summary>
		public int m_dwCookie;
		public _IBTGAPEvents_LocalServiceStateChangeEventHandler m_LocalServiceStateChangeDelegate;
		public _IBTGAPEvents_InquiryCompleteEventHandler m_InquiryCompleteDelegate;
		public _IBTGAPEvents_DeviceFoundNoFiltersEventHandler m_DeviceFoundNoFiltersDelegate;
		public _IBTGAPEvents_DeviceLostEventHandler m_DeviceLostDelegate;
		public _IBTGAPEvents_DeviceFoundEventHandler m_DeviceFoundDelegate;
		public _IBTGAPEvents_DiscoveryEventEventHandler m_DiscoveryEventDelegate;

		/// <summary>
		/// Each of the six event methods checks only its own delegate, so a helper with one field
		/// set ignores the other five events.
		/// </summary>
		public void LocalServiceStateChange (Object Local)
		{
			if (m_LocalServiceStateChangeDelegate != null)
				m_LocalServiceStateChangeDelegate (Local);
		}
		/// <summary>
		/// numResponses and Status pass through unchanged.
		/// </summary>
		public void InquiryComplete (System.Int32 numResponses, System.Int16 Status)
		{
			if (m_InquiryCompleteDelegate != null)
				m_InquiryCompleteDelegate (numResponses, Status);
		}
		/// <summary>
		/// Has the same arguments as DeviceFound but a delegate of its own; one can be set while
		/// the other is null.
		/// </summary>
		public void DeviceFoundNoFilters (Object Device, Object Name, Object COD, System.Int32 Services)
		{
			if (m_DeviceFoundNoFiltersDelegate != null)
				m_DeviceFoundNoFiltersDelegate (Device, Name, COD, Services);
		}
		/// <summary>
		/// Does nothing if m_DeviceLostDelegate is null.
		/// </summary>
		public void DeviceLost (Object Device)
		{
			if (m_DeviceLostDelegate != null)
				m_DeviceLostDelegate (Device);
		}
		/// <summary>
		/// Forwards to m_DeviceFoundDelegate only, never to the NoFilters delegate.
		/// </summary>
		public void DeviceFound (Object Device, Object Name, Object COD, System.Int32 Services)
		{
			if (m_DeviceFoundDelegate != null)
				m_DeviceFoundDelegate (Device, Name, COD, Services);
		}
		/// <summary>
		/// Type and Services are forwarded as they arrive.
		/// </summary>
		public void DiscoveryEvent (Object Device, System.Int16 Type, System.Int32 Services)
		{
			if (m_DiscoveryEventDelegate != null)
				m_DiscoveryEventDelegate (Device, Type, Services);
		}

		/// <summary>
		/// Internal constructor: cookie 0 and every delegate null, so until a field is set each
		/// event call returns without doing anything.
		/// </summary>
		internal _IBTGAPEvents_SinkHelper ()
		{
			m_dwCookie = 0;
			m_LocalServiceStateChangeDelegate = null;
			m_InquiryCompleteDelegate = null;
			m_DeviceFoundNoFiltersDelegate = null;
			m_DeviceLostDelegate = null;
			m_DeviceFoundDelegate = null;
			m_DiscoveryEventDelegate = null;
		}
	};
}
