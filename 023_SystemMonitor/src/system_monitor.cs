using System;
using System.Collections;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace SystemMonitor
{

	/// <summary>
	/// Exposes only DISystemMonitorEvents to COM, so the control's IDispatch calls resolve through
	/// that interface's DispIds and no class interface is generated.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class DISystemMonitorEvents_SinkHelper : DISystemMonitorEvents
	{
		/// <summary>
		/// Each helper is advised for exactly one event, so at most one of these five delegates is
		/// non-null.
		/// </summary>
		public DISystemMonitorEvents_OnDblClickEventHandler m_OnDblClickDelegate;
		public DISystemMonitorEvents_OnSampleCollectedEventHandler m_OnSampleCollectedDelegate;
		public DISystemMonitorEvents_OnCounterDeletedEventHandler m_OnCounterDeletedDelegate;
		public DISystemMonitorEvents_OnCounterAddedEventHandler m_OnCounterAddedDelegate;
		public DISystemMonitorEvents_OnCounterSelectedEventHandler m_OnCounterSelectedDelegate;

		/// <summary>
		/// Cookie returned by Advise; Unadvise needs it to detach this helper. It stays 0 until
		/// Advise succeeds.
		/// </summary>
		public int m_dwCookie;

		/// <summary>
		/// Internal so only the event provider creates helpers, and only right before advising
		/// them.
		/// </summary>
		internal DISystemMonitorEvents_SinkHelper()
		{
			m_dwCookie               = 0;
			m_OnDblClickDelegate     = null;
			m_OnSampleCollectedDelegate     = null;
			m_OnCounterDeletedDelegate     = null;
			m_OnCounterAddedDelegate     = null;
			m_OnCounterSelectedDelegate     = null;
		}

		#region Implementation of DISystemMonitorEvents

		public void OnDblClick( int index )
		{
			// The control invokes every event on every advised helper, so a null delegate means
			// this helper belongs to another event and the call is ignored.
			if ( m_OnDblClickDelegate != null )
				m_OnDblClickDelegate( index );
		}
		public void OnSampleCollected(  )
		{
			if ( m_OnSampleCollectedDelegate != null )
				m_OnSampleCollectedDelegate(  );
		}
		public void OnCounterDeleted( int iIndex )
		{
			if ( m_OnCounterDeletedDelegate != null )
				m_OnCounterDeletedDelegate( iIndex );
		}
		public void OnCounterAdded( int iIndex )
		{
			if ( m_OnCounterAddedDelegate != null )
				m_OnCounterAddedDelegate( iIndex );
		}
		public void OnCounterSelected( int iIndex )
		{
			if ( m_OnCounterSelectedDelegate != null )
				m_OnCounterSelectedDelegate( iIndex );
		}

		#endregion
	}

	internal sealed partial class DISystemMonitorEvents_EventProvider : DISystemMonitorEvents_Event ,IDisposable
	{
		#region Event handling

		/// <summary>
		/// Set once in the constructor; the connection point is looked up from it only when the
		/// first handler is added.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds one helper per subscribed delegate. It is null before the first add and again
		/// after the last removal.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means no sink is advised; every add_* checks this to decide whether to call Init.
		/// </summary>
		private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Called only from the add_* methods while the provider's lock is held.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.UCOMIConnectionPoint aPoint = null;
			// Same IID as the Guid attribute on DISystemMonitorEvents, so the connection point
			// found is the one that raises those events.
			Guid guid = new Guid( 0x84979930,
				0x4ab3,
				0x11cf,
				0x94, 0x3a,
				0x00, 0x80,
				 0x29, 0x00, 0x43, 0x47);
			// If the control has no such connection point this throws, m_ConnectionPoint stays
			// null, and the next add_* tries Init again.
			m_ConnectionPointContainer.FindConnectionPoint( ref guid, out aPoint );
			m_ConnectionPoint = aPoint;
			// A fresh list for each Init, since removing the last handler nulls the old one.
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		public void add_OnDblClick( DISystemMonitorEvents_OnDblClickEventHandler NewDelegate)
		{
			// All five add/remove pairs lock the same object, which serialises changes to the list
			// and the connection point.
			System.Threading.Monitor.Enter(this);
			try
			{
				if ( m_ConnectionPoint == null )
					Init();
				//First create Sink EventHelper...
				DISystemMonitorEvents_SinkHelper aHelper = new DISystemMonitorEvents_SinkHelper();

				//... then advise event sink
				int nCookie=0;
				// Advise comes before the helper is stored, so if it throws the list is left
				// unchanged.
				m_ConnectionPoint.Advise( aHelper, out nCookie );
				aHelper.m_dwCookie = nCookie;
				//Event sink successful added, now add delegate and store the eventhelper object
				aHelper.m_OnDblClickDelegate = NewDelegate;
				// Storing the helper keeps it reachable for remove_OnDblClick, which needs its
				// cookie.
				m_aEventSinkHelpers.Add( aHelper );
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Matches the delegate by Equals, which compares target and method. A delegate that is not
		/// found is a no-op.
		/// </summary>
		public void remove_OnDblClick( DISystemMonitorEvents_OnDblClickEventHandler RemoveDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if ( m_aEventSinkHelpers == null )
					return;
				//Search for the eventhelper object with the delegate
				int nCount = m_aEventSinkHelpers.Count;
				// The bound is captured before any removal; this is sound because the loop exits
				// right after removing.
				for ( int i = 0; i < nCount; i++ )
				{
					DISystemMonitorEvents_SinkHelper aHelper = (DISystemMonitorEvents_SinkHelper)m_aEventSinkHelpers[i];
					// Only the double-click field is compared, so an equal delegate registered for
					// another event is never removed here.
					if ( aHelper.m_OnDblClickDelegate != null &&  aHelper.m_OnDblClickDelegate.Equals( RemoveDelegate ) )
					{
						// The helper leaves the list before Unadvise, so it is gone from the list
						// even if Unadvise throws.
						m_aEventSinkHelpers.RemoveAt( i );
						m_ConnectionPoint.Unadvise( aHelper.m_dwCookie );
						//remove eventhelper object from the list
						if ( nCount == 1)
						{
							//we removed the last sink, so release the connectionpoint
							System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
							// nCount was 1, so the list is now empty. Nulling both fields makes
							// the next add_* run Init again.
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// Only the first match is removed. A delegate added twice has two helpers
						// and needs two removals.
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
		/// Same pattern as add_OnDblClick: a new helper is advised for each delegate.
		/// </summary>
		public void add_OnSampleCollected( DISystemMonitorEvents_OnSampleCollectedEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if ( m_ConnectionPoint == null )
					Init();
				//First create Sink EventHelper...
				DISystemMonitorEvents_SinkHelper aHelper = new DISystemMonitorEvents_SinkHelper();

				//... then advise event sink
				int nCookie=0;
				m_ConnectionPoint.Advise( aHelper, out nCookie );
				aHelper.m_dwCookie = nCookie;
				//Event sink successful added, now add delegate and store the eventhelper object
				aHelper.m_OnSampleCollectedDelegate = NewDelegate;
				m_aEventSinkHelpers.Add( aHelper );
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same pattern as remove_OnDblClick, comparing only the sample-collected field.
		/// </summary>
		public void remove_OnSampleCollected( DISystemMonitorEvents_OnSampleCollectedEventHandler RemoveDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if ( m_aEventSinkHelpers == null )
					return;
				//Search for the eventhelper object with the delegate
				int nCount = m_aEventSinkHelpers.Count;
				for ( int i = 0; i < nCount; i++ )
				{
					DISystemMonitorEvents_SinkHelper aHelper = (DISystemMonitorEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ( aHelper.m_OnSampleCollectedDelegate != null &&  aHelper.m_OnSampleCollectedDelegate.Equals( RemoveDelegate ) )
					{
						m_aEventSinkHelpers.RemoveAt( i );
						m_ConnectionPoint.Unadvise( aHelper.m_dwCookie );
						//remove eventhelper object from the list
						if ( nCount == 1)
						{
							//we removed the last sink, so release the connectionpoint
							System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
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
		/// Same pattern as add_OnDblClick.
		/// </summary>
		public void add_OnCounterDeleted( DISystemMonitorEvents_OnCounterDeletedEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if ( m_ConnectionPoint == null )
					Init();
				//First create Sink EventHelper...
				DISystemMonitorEvents_SinkHelper aHelper = new DISystemMonitorEvents_SinkHelper();

				//... then advise event sink
				int nCookie=0;
				m_ConnectionPoint.Advise( aHelper, out nCookie );
				aHelper.m_dwCookie = nCookie;
				//Event sink successful added, now add delegate and store the eventhelper object
				aHelper.m_OnCounterDeletedDelegate = NewDelegate;
				m_aEventSinkHelpers.Add( aHelper );
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same pattern as remove_OnDblClick, comparing only the counter-deleted field.
		/// </summary>
		public void remove_OnCounterDeleted( DISystemMonitorEvents_OnCounterDeletedEventHandler RemoveDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if ( m_aEventSinkHelpers == null )
					return;
				//Search for the eventhelper object with the delegate
				int nCount = m_aEventSinkHelpers.Count;
				for ( int i = 0; i < nCount; i++ )
				{
					DISystemMonitorEvents_SinkHelper aHelper = (DISystemMonitorEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ( aHelper.m_OnCounterDeletedDelegate != null &&  aHelper.m_OnCounterDeletedDelegate.Equals( RemoveDelegate ) )
					{
						m_aEventSinkHelpers.RemoveAt( i );
						m_ConnectionPoint.Unadvise( aHelper.m_dwCookie );
						//remove eventhelper object from the list
						if ( nCount == 1)
						{
							//we removed the last sink, so release the connectionpoint
							System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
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
		/// Same pattern as add_OnDblClick.
		/// </summary>
		public void add_OnCounterAdded( DISystemMonitorEvents_OnCounterAddedEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if ( m_ConnectionPoint == null )
					Init();
				//First create Sink EventHelper...
				DISystemMonitorEvents_SinkHelper aHelper = new DISystemMonitorEvents_SinkHelper();

				//... then advise event sink
				int nCookie=0;
				m_ConnectionPoint.Advise( aHelper, out nCookie );
				aHelper.m_dwCookie = nCookie;
				//Event sink successful added, now add delegate and store the eventhelper object
				aHelper.m_OnCounterAddedDelegate = NewDelegate;
				m_aEventSinkHelpers.Add( aHelper );
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same pattern as remove_OnDblClick, comparing only the counter-added field.
		/// </summary>
		public void remove_OnCounterAdded( DISystemMonitorEvents_OnCounterAddedEventHandler RemoveDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if ( m_aEventSinkHelpers == null )
					return;
				//Search for the eventhelper object with the delegate
				int nCount = m_aEventSinkHelpers.Count;
				for ( int i = 0; i < nCount; i++ )
				{
					DISystemMonitorEvents_SinkHelper aHelper = (DISystemMonitorEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ( aHelper.m_OnCounterAddedDelegate != null &&  aHelper.m_OnCounterAddedDelegate.Equals( RemoveDelegate ) )
					{
						m_aEventSinkHelpers.RemoveAt( i );
						m_ConnectionPoint.Unadvise( aHelper.m_dwCookie );
						//remove eventhelper object from the list
						if ( nCount == 1)
						{
							//we removed the last sink, so release the connectionpoint
							System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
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
		/// Same pattern as add_OnDblClick.
		/// </summary>
		public void add_OnCounterSelected( DISystemMonitorEvents_OnCounterSelectedEventHandler NewDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if ( m_ConnectionPoint == null )
					Init();
				//First create Sink EventHelper...
				DISystemMonitorEvents_SinkHelper aHelper = new DISystemMonitorEvents_SinkHelper();

				//... then advise event sink
				int nCookie=0;
				m_ConnectionPoint.Advise( aHelper, out nCookie );
				aHelper.m_dwCookie = nCookie;
				//Event sink successful added, now add delegate and store the eventhelper object
				aHelper.m_OnCounterSelectedDelegate = NewDelegate;
				m_aEventSinkHelpers.Add( aHelper );
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same pattern as remove_OnDblClick, comparing only the counter-selected field.
		/// </summary>
		public void remove_OnCounterSelected( DISystemMonitorEvents_OnCounterSelectedEventHandler RemoveDelegate)
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if ( m_aEventSinkHelpers == null )
					return;
				//Search for the eventhelper object with the delegate
				int nCount = m_aEventSinkHelpers.Count;
				for ( int i = 0; i < nCount; i++ )
				{
					DISystemMonitorEvents_SinkHelper aHelper = (DISystemMonitorEvents_SinkHelper)m_aEventSinkHelpers[i];
					if ( aHelper.m_OnCounterSelectedDelegate != null &&  aHelper.m_OnCounterSelectedDelegate.Equals( RemoveDelegate ) )
					{
						m_aEventSinkHelpers.RemoveAt( i );
						m_ConnectionPoint.Unadvise( aHelper.m_dwCookie );
						//remove eventhelper object from the list
						if ( nCount == 1)
						{
							//we removed the last sink, so release the connectionpoint
							System.Runtime.InteropServices.Marshal.ReleaseComObject( m_ConnectionPoint );
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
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
		/// The cast throws InvalidCastException unless the container implements
		/// UCOMIConnectionPointContainer. No COM call is made until the first handler is added.
		/// </summary>
		public DISystemMonitorEvents_EventProvider( object container )
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
		}
		#endregion
		#region IDisposable Members

		/// <summary>
		/// Runs the finalization cleanup right away.
		/// </summary>
		public void Dispose()
		{
			this.Finalize();
			// Suppressed after cleanup, so the GC does not run the finalizer a second time.
			System.GC.SuppressFinalize( this );
		}

		#endregion
	}

	/// <summary>
	/// Defines the interface to a counter in an ActiveX monitor control.
	/// A counter item is a specific instance of performance data that can be fetched using the
	/// Performance Data Helper (PDH) layer.
	/// </summary>
	[ComImport]
	[Guid("C08C4FF2-0E2E-11CF-942C-008029004347")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable
		| TypeLibTypeFlags.FHidden)]
	[DefaultMember("Value")]
	public interface DICounterItem
	{
		
		/// <summary>
		/// Retrieves the current value of a counter. Returns a status code to indicate
		/// whether the operation succeeded or not. The status code will be winerror code 
		/// from the including function in pdh.dll.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		/// <param name="Value">Value of the counter.</param>
		/// <param name="Status">Winerror status indicating whether operation succeeded.</param>
		[PreserveSig]
		[DispId(0x6001000A)]
		void GetValue(out double Value, out int Status);
		
		/// <summary>
		/// GetStatistics retrieves the statistical value for a specific counter as derived from
		/// the data collected for the monitor control. Returns a status code to indicate 
		/// whether the operation succeeded or not. The status code will be winerror code 
		/// from the including function in pdh.dll.
		/// </summary>
		/// <param name="Max">Maximum value of the counter.</param>
		/// <param name="Min">Minimum value of the counter.</param>
		/// <param name="Avg">Average value of the counter.</param>
		/// <param name="Status">Winerror status indicating whether operation succeeded.</param>
		[PreserveSig]
		[DispId(0x6001000B)]
		void GetStatistics(out double Max, out double Min, out double Avg, out int Status);
	}

	/// <summary>
	/// Dispatch interface: members are bound by DispId, so those values must stay as declared even
	/// if methods are reordered.
	/// </summary>
	[ComImport]
	[Guid("13D73D81-C32E-11CF-9398-00AA00A3DDEA")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable
		| TypeLibTypeFlags.FHidden)]
	[DefaultMember("Counters")]
	public interface DISystemMonitor
	{
		/// <summary>
		/// Forces a sample collection for all counters associated with the control.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		[PreserveSig]
		[DispId(0x14)]
		void CollectSample();
		
		/// <summary>
		/// Requests a graph redraw. 
		/// Collects data and displays it in the active view (graph, histogram, or report)
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		[PreserveSig]
		[DispId(0x15)]
		void UpdateGraph();
		
		/// <summary>
		/// Displays the Browse dialog box to allow the user to add counters to the control.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		[PreserveSig]
		[DispId(0x16)]
		void BrowseCounters();
		
		/// <summary>
		/// Allows the user to set the properties for the control. 
		/// Displays the properties dialog box for the control.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		[PreserveSig]
		[DispId(0x17)]
		void DisplayProperties();
		
		/// <summary>
		/// Paste counter information from the clipboard. Pastes counter pathnames and other 
		/// formatting information (if desired) that the Performance Monitor control can 
		/// display in any of its three modes (graph, histogram, or report).
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		[PreserveSig]
		[DispId(0x29)]
		void Paste();
		
		/// <summary>
		/// Copies current system monitor control counter information to the clipboard.
		/// Copies information about current counters, including paths for all counters 
		/// currently displayed in the control, as well as appearance information for 
		/// the control, to the clipboard for export to another program.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		[PreserveSig]
		[DispId(0x30)]
		void Copy();

		/// <summary>
		/// Reset Perfmon to display properties specified in files.
		/// </summary>
		/// <remarks>Requeriments</summary>
		/// <remarks>Version: Available in Internet Explorer 5 and later.</remarks>
		/// <remarks>Header: Declared in perfmon.idl.</remarks>
		/// <remarks>Import library: Use SysMon.lib.</remarks>
		[PreserveSig]
		[DispId(0x31)]
		void Reset();
	}


	/// <summary>
	/// Runtime-implemented coclass wrapper. Every member is an extern InternalCall forwarded to the
	/// COM object, so no managed bodies can be added.
	/// </summary>
	[Guid("B2B066D2-2AAC-11CF-942F-008029004347")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class CountersClass : ICounters, Counters, IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard DISPID_NEWENUM. The custom marshaler turns the returned
		/// IEnumVARIANT into an IEnumerator, which lets callers use foreach.
		/// </summary>
		[DispId(-4)]
		[TypeLibFunc(TypeLibFuncFlags.FRestricted)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
		/// <summary>
		/// 1610743811 is 0x60020003; Remove's 1610743812 is 0x60020004. The path is passed as a
		/// BSTR, and the new counter comes back as a CounterItem interface.
		/// </summary>
		[DispId(1610743811)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CounterItem Add([MarshalAs(UnmanagedType.BStr), In] string pathname);
		/// <summary>
		/// Marshalled as a VARIANT, so the index travels as whatever type the caller boxes.
		/// </summary>
		[DispId(1610743812)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In] object index);
	}

	/// <summary>
	/// Runtime-implemented wrapper for one counter. The DefaultMember attribute makes Value the
	/// default member for late-bound callers.
	/// </summary>
	[Guid("C4D2D8E0-D1DD-11CE-940F-008029004348")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate
		| TypeLibTypeFlags.FControl)]
	[DefaultMember("Value")]
	[ClassInterface(ClassInterfaceType.None)]
	public class CounterItemClass : DICounterItem, CounterItem, ICounterItem
	{
		/// <summary>
		/// 1610678282 is 0x6001000A, the same DispId as DICounterItem.GetValue. Success is reported
		/// through Status, not through an exception.
		/// </summary>
		[DispId(1610678282)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void GetValue(out double Value, out int Status);
		/// <summary>
		/// 1610678283 is 0x6001000B, the same DispId as DICounterItem.GetStatistics.
		/// </summary>
		[DispId(1610678283)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		public virtual extern void GetStatistics(out double Max, out double Min, out double Avg, out int Status);

		/// <summary>
		/// Explicit implementation, so Value is reachable only through an ICounterItem reference.
		/// It has no setter.
		/// </summary>
		extern double ICounterItem.Value
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			get;
		}

		/// <summary>
		/// An OLE_COLOR held as a uint, not a System.Drawing.Color. Use ColorTranslator.ToOle and
		/// FromOle to convert it.
		/// </summary>
		[ComAliasName("stdole.OLE_COLOR")]
		extern uint ICounterItem.Color
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[return: ComAliasName("stdole.OLE_COLOR")]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
			set;
		}

		extern int ICounterItem.Width
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
			set;
		}

		extern int ICounterItem.LineStyle
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
			set;
		}

		extern int ICounterItem.ScaleFactor
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[param: In]
			set;
		}

		/// <summary>
		/// Read-only. The counter path comes back as a BSTR and is marshalled to a string.
		/// </summary>
		extern string ICounterItem.Path
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// The ICounterItem slots for GetValue and GetStatistics are declared separately from the
		/// public DICounterItem methods above.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		extern void ICounterItem.GetValue(out double Value, out int Status);
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		extern void ICounterItem.GetStatistics(out double Max, out double Min, out double Avg, out int Status);
	}
}
