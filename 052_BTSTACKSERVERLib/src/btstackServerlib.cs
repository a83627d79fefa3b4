/*
 * Bridges COM connection-point events from a Bluetooth stack server into .NET delegates. Each
 * event interface has a sink helper class that implements the COM event interface and forwards
 * each callback to a stored delegate when one is set. Each event provider lazily finds the
 * connection point for its interface on the container passed to its constructor. For every handler
 * added, it advises a fresh sink helper and records that helper's cookie. Removing a handler
 * unadvises the matching sink, and removing the last one releases the connection point so a later
 * add starts over through Init.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
namespace BTSTACKSERVERLib
{
  /// <summary>
  /// With ClassInterfaceType.None, no class interface is generated, so COM reaches this object only
  /// through the event interface it implements.
  /// </summary>
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public sealed class _IBTLAPApiEvents_SinkHelper : _IBTLAPApiEvents
  {
    /// <summary>
    /// Set by the provider right after Advise. While it is null, incoming StateChange calls are
    /// dropped.
    /// </summary>
    public _IBTLAPApiEvents_StateChangeEventHandler m_StateChangeDelegate;
    /// <summary>
    /// Connection-point cookie returned by Advise. The provider passes it back to Unadvise to
    /// detach exactly this sink.
    /// </summary>
    public int m_dwCookie;
    
   // Indicates that the "state" of a link has changed
    public void StateChange( object dev,object serv,object ch,object a,short st,uint r)
    {
      // A callback that arrives before the provider has stored the delegate finds null here and is
      // ignored, not thrown.
      if(m_StateChangeDelegate!=null)
	{
	  m_StateChangeDelegate(dev,serv,ch,a,st,r);
	}
    }

    /// <summary>
    /// Internal, so only this assembly's providers create sinks. The cookie and delegate are filled
    /// in after Advise succeeds.
    /// </summary>
    internal _IBTLAPApiEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_StateChangeDelegate = null;
    }
  }
  
  internal sealed partial class _IBTLAPApiEvents_EventProvider : _IBTLAPApiEvents_Event, IDisposable
  {
    /// <summary>
    /// COM object handed to the constructor. It is queried for the connection point on each Init.
    /// </summary>
    private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// One sink helper per add call, in insertion order. It is null before the first add and again
    /// after the last matching remove.
    /// </summary>
    private ArrayList m_aEventSinkHelpers;
    /// <summary>
    /// Null means not yet connected, or released after the last handler was removed. Add methods
    /// test it to decide whether to run Init.
    /// </summary>
    private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
    
    /// <summary>
    /// Lazily resolves the connection point and starts an empty sink list. It runs only inside add
    /// methods while the provider's lock is held.
    /// </summary>
    private void Init()
    {
      System.Runtime.InteropServices.UCOMIConnectionPoint pConnectionPoint = null;
      // Interface ID of the outgoing event interface this provider subscribes to. It is built from
      // raw bytes in Guid's byte-array layout.
      Guid IID_Event = new Guid(new byte[] {
	0x22, 0x7, 0xBF, 0xC6, 0xF0, 0xC, 0xAD, 0x4C, 0xA9, 0xF2, 0x17, 0x8B, 0xE3, 0xEC, 0xA9, 0x74
	});
      // If the container does not support this interface, the COM call fails here and the
      // exception passes out of the add method that called Init.
      m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out pConnectionPoint);
      m_ConnectionPoint = pConnectionPoint;
      m_aEventSinkHelpers = new ArrayList();
    }
    
    /// <summary>
    /// Each call advises a new sink, even for a handler already added. Adding the same handler
    /// twice gives two sinks, and the handler then runs twice per event.
    /// </summary>
    public  void add_StateChange(_IBTLAPApiEvents_StateChangeEventHandler Handler)
    {
      // Locks on the provider instance so adds and removes cannot interleave while they change the
      // connection point and the sink list.
      System.Threading.Monitor.Enter(this);
      try
	{
	  // First subscription, or first one after everything was removed, so the connection point
	  // must be found again.
	  if (null == m_ConnectionPoint)
	    {
	      Init();
	    }
	  // A separate sink per handler lets each subscription be unadvised on its own by cookie.
	  _IBTLAPApiEvents_SinkHelper sinkHelper = new _IBTLAPApiEvents_SinkHelper();
	  int cookie = 0;
	  // Advise comes before the delegate is stored, so an event raised during or just after Advise
	  // can reach a sink whose delegate is still null. Such an event is skipped.
	  m_ConnectionPoint.Advise(sinkHelper, out cookie);
	  sinkHelper.m_dwCookie = cookie;
	  sinkHelper.m_StateChangeDelegate = Handler;
	  m_aEventSinkHelpers.Add(sinkHelper);
	}
      finally
	{
	  System.Threading.Monitor.Exit(this);
	}
    }
    
    /// <summary>
    /// Removes only the first sink whose delegate equals the handler. A handler that was never
    /// added, or a provider with no sinks, leaves everything unchanged.
    /// </summary>
    public  void remove_StateChange(_IBTLAPApiEvents_StateChangeEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  // Reading the count as 0 when the list is null keeps a remove before any add from touching
	  // the null list or connection point.
	  int nLen = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
	    for (int i = 0; i < nLen; i++)
	      {
		_IBTLAPApiEvents_SinkHelper sinkHelper = (_IBTLAPApiEvents_SinkHelper)m_aEventSinkHelpers[i];
		// Delegate equality compares target and method, so a new delegate built from the same
		// method and object still matches the one that was added.
		if ((null != sinkHelper.m_StateChangeDelegate) && (sinkHelper.m_StateChangeDelegate.Equals(Handler)))
		  {
		    // Removing by index and then breaking at once keeps the stale loop bound nLen from
		    // reaching past the shortened list.
		    m_aEventSinkHelpers.RemoveAt(i);
		    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
		    // nLen is the count before removal. For example, a count of 1 means the list is now
		    // empty, so the connection point is released, while a count of 2 leaves one sink and
		    // keeps everything connected.
		    if (nLen <= 1)
		      {
			// Drops this wrapper's reference to the COM connection point. Nulling both fields lets
			// the next add rebuild state through Init.
			System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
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
    /// Only stores the container. No COM call happens until the first handler is added. A container
    /// that lacks the connection-point container interface fails this cast with
    /// InvalidCastException.
    /// </summary>
    public _IBTLAPApiEvents_EventProvider(object container)
    {
      m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
    }
    
    /// <summary>
    /// Calls Finalize for cleanup, then tells the GC not to run the finalizer again for this
    /// object.
    /// </summary>
    public void Dispose()
    {

      Finalize();
      GC.SuppressFinalize(this);
    }
  }

  /// <summary>
  /// COM sees this sink only through its event interface. It carries one delegate slot for each of
  /// the interface's two callbacks.
  /// </summary>
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public sealed class _IBTHSPApiEvents_SinkHelper : _IBTHSPApiEvents
  {
    /// <summary>
    /// A sink created by add_ConnectRequest sets only this field, so StateChange calls reaching
    /// that sink do nothing, and the reverse holds for add_StateChange sinks.
    /// </summary>
    public _IBTHSPApiEvents_ConnectRequestEventHandler m_ConnectRequestDelegate;
    public _IBTHSPApiEvents_StateChangeEventHandler m_StateChangeDelegate;
    public int m_dwCookie;
    
    // Notification of a pending connection to be accepted or rejected
    public void ConnectRequest( object srv, object addr, object cls)
    {
      if(m_ConnectRequestDelegate != null)
	{
	  m_ConnectRequestDelegate(srv, addr, cls);
	}
    }
    
    // Indicates that the "state" of a connection has changed
    public void StateChange( object srv, object addr, object cls, int Type, int reason)
    {
      if(m_StateChangeDelegate != null)
	{
	  m_StateChangeDelegate(srv, addr, cls, Type, reason);
	}
    }

    internal _IBTHSPApiEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ConnectRequestDelegate = null;
      m_StateChangeDelegate = null;
    }
  }
  
  internal sealed partial class _IBTHSPApiEvents_EventProvider : _IBTHSPApiEvents_Event, IDisposable
  {
    /// <summary>
    /// Same roles as in the other providers: the container passed in, the sinks for all handlers of
    /// both events in one list, and the lazily found connection point.
    /// </summary>
    private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private ArrayList m_aEventSinkHelpers;
    private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
    
    /// <summary>
    /// Both events of this interface share one connection point, found by whichever add method runs
    /// first.
    /// </summary>
    private void Init()
    {
      System.Runtime.InteropServices.UCOMIConnectionPoint pConnectionPoint = null;
      Guid IID_Event = new Guid(new byte[] {
	0x64, 0x81, 0xBC, 0x52, 0xDB, 0x14, 0xEF, 0x47, 0xA8, 0xE5, 0x3F, 0x48, 0xD2, 0xF2, 0xCB, 0x7B
	});
      m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out pConnectionPoint);
      m_ConnectionPoint = pConnectionPoint;
      m_aEventSinkHelpers = new ArrayList();
    }
    
    /// <summary>
    /// Advises a new sink that forwards only ConnectRequest. The handler is stored after Advise
    /// returns its cookie.
    /// </summary>
    public  void add_ConnectRequest(_IBTHSPApiEvents_ConnectRequestEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  if (null == m_ConnectionPoint)
	    {
	      Init();
	    }
	  _IBTHSPApiEvents_SinkHelper sinkHelper = new _IBTHSPApiEvents_SinkHelper();
	  int cookie = 0;
	  m_ConnectionPoint.Advise(sinkHelper, out cookie);
	  sinkHelper.m_dwCookie = cookie;
	  sinkHelper.m_ConnectRequestDelegate = Handler;
	  m_aEventSinkHelpers.Add(sinkHelper);
	}
      finally
	{
	  System.Threading.Monitor.Exit(this);
	}
    }
    
    /// <summary>
    /// The search looks only at the ConnectRequest slot, so a StateChange sink holding the same
    /// delegate object is never removed by this method.
    /// </summary>
    public  void remove_ConnectRequest(_IBTHSPApiEvents_ConnectRequestEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  int nLen = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
	    for (int i = 0; i < nLen; i++)
	      {
		_IBTHSPApiEvents_SinkHelper sinkHelper = (_IBTHSPApiEvents_SinkHelper)m_aEventSinkHelpers[i];
		if ((null != sinkHelper.m_ConnectRequestDelegate) && (sinkHelper.m_ConnectRequestDelegate.Equals(Handler)))
		  {
		    m_aEventSinkHelpers.RemoveAt(i);
		    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
		    // Counts sinks of both events, so the connection point is released only when the list
		    // had a single sink of either kind.
		    if (nLen <= 1)
		      {
			System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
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
    /// Shares the list and the connection point with add_ConnectRequest but sets only the
    /// StateChange slot of its own sink.
    /// </summary>
    public  void add_StateChange(_IBTHSPApiEvents_StateChangeEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  if (null == m_ConnectionPoint)
	    {
	      Init();
	    }
	  _IBTHSPApiEvents_SinkHelper sinkHelper = new _IBTHSPApiEvents_SinkHelper();
	  int cookie = 0;
	  m_ConnectionPoint.Advise(sinkHelper, out cookie);
	  sinkHelper.m_dwCookie = cookie;
	  sinkHelper.m_StateChangeDelegate = Handler;
	  m_aEventSinkHelpers.Add(sinkHelper);
	}
      finally
	{
	  System.Threading.Monitor.Exit(this);
	}
    }
    
    /// <summary>
    /// Matches only on StateChange delegates. An earlier sink of the other event is checked and
    /// skipped.
    /// </summary>
    public  void remove_StateChange(_IBTHSPApiEvents_StateChangeEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  int nLen = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
	    for (int i = 0; i < nLen; i++)
	      {
		_IBTHSPApiEvents_SinkHelper sinkHelper = (_IBTHSPApiEvents_SinkHelper)m_aEventSinkHelpers[i];
		if ((null != sinkHelper.m_StateChangeDelegate) && (sinkHelper.m_StateChangeDelegate.Equals(Handler)))
		  {
		    m_aEventSinkHelpers.RemoveAt(i);
		    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
		    if (nLen <= 1)
		      {
			System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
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
    
    public _IBTHSPApiEvents_EventProvider(object container)
    {
      m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
    }
    
    public void Dispose()
    {

      Finalize();
      GC.SuppressFinalize(this);
    }
  }
 
  /// <summary>
  /// COM-visible sink for the three synchronization callbacks. Each callback forwards only when its
  /// own delegate slot is set.
  /// </summary>
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public sealed class _IBTSYNCApiEvents_SinkHelper : _IBTSYNCApiEvents
  {
    public _IBTSYNCApiEvents_OnAbortEventHandler m_OnAbortDelegate;
    public _IBTSYNCApiEvents_OnProgressEventHandler m_OnProgressDelegate;
    public _IBTSYNCApiEvents_OnSynchronizeEventHandler m_OnSynchronizeDelegate;
    /// <summary>
    /// Holds the cookie for whichever single event this sink was advised for.
    /// </summary>
    public int m_dwCookie;
    
    // Notification that the synchronization has been aborted
    public void OnAbort(int Reason)
    {
      // The abort reason is passed through unchanged. A sink made for another event has no abort
      // delegate and ignores the call.
      if(m_OnAbortDelegate != null)
	{
	  m_OnAbortDelegate(Reason);
	}
    }
    
    // Update the progress of the current synchronization
    public void OnProgress(object packet, int Read,int Written, int Total, int Direction)
    {
      // The read, written, total and direction values reach the handler exactly as the COM caller
      // sent them. No range checks are done here.
      if(m_OnProgressDelegate != null)
	{
	  m_OnProgressDelegate(packet, Read, Written, Total, Direction);
	}
    }
    
    // Indicate a record of data was synchronized
    public void OnSynchronize(object packet, int Type)
    {
      // Sinks for abort or progress receive this call too, but drop it because this slot is null.
      if(m_OnSynchronizeDelegate != null)
	{
	  m_OnSynchronizeDelegate(packet, Type);
	}
    }

    internal _IBTSYNCApiEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnAbortDelegate = null;
      m_OnProgressDelegate = null;
      m_OnSynchronizeDelegate = null;
    }
  }
  
  internal sealed partial class _IBTSYNCApiEvents_EventProvider : _IBTSYNCApiEvents_Event, IDisposable
  {
    private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private ArrayList m_aEventSinkHelpers;
    private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
    
    /// <summary>
    /// One connection point serves all three events, so the first add of any of them performs this
    /// lookup.
    /// </summary>
    private void Init()
    {
      System.Runtime.InteropServices.UCOMIConnectionPoint pConnectionPoint = null;
      Guid IID_Event = new Guid(new byte[] {
	0xEB, 0xEA, 0x13, 0xE3, 0x42, 0xCB, 0x24, 0x4C, 0x82, 0xBC, 0x46, 0xF, 0x5E, 0x13, 0x20, 0x8B
	});
      m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out pConnectionPoint);
      m_ConnectionPoint = pConnectionPoint;
      m_aEventSinkHelpers = new ArrayList();
    }
    
    /// <summary>
    /// Each add method in this provider differs only in which delegate slot it sets on the new
    /// sink.
    /// </summary>
    public  void add_OnAbort(_IBTSYNCApiEvents_OnAbortEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  if (null == m_ConnectionPoint)
	    {
	      Init();
	    }
	  _IBTSYNCApiEvents_SinkHelper sinkHelper = new _IBTSYNCApiEvents_SinkHelper();
	  int cookie = 0;
	  m_ConnectionPoint.Advise(sinkHelper, out cookie);
	  sinkHelper.m_dwCookie = cookie;
	  sinkHelper.m_OnAbortDelegate = Handler;
	  m_aEventSinkHelpers.Add(sinkHelper);
	}
      finally
	{
	  System.Threading.Monitor.Exit(this);
	}
    }
    
    /// <summary>
    /// The whole scan and release happen under the provider lock, so a concurrent add cannot slip
    /// in between the Unadvise and the release.
    /// </summary>
    public  void remove_OnAbort(_IBTSYNCApiEvents_OnAbortEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  int nLen = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
	    for (int i = 0; i < nLen; i++)
	      {
		_IBTSYNCApiEvents_SinkHelper sinkHelper = (_IBTSYNCApiEvents_SinkHelper)m_aEventSinkHelpers[i];
		if ((null != sinkHelper.m_OnAbortDelegate) && (sinkHelper.m_OnAbortDelegate.Equals(Handler)))
		  {
		    m_aEventSinkHelpers.RemoveAt(i);
		    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
		    if (nLen <= 1)
		      {
			System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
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
    /// Progress handlers get their own sink and cookie, separate from abort and synchronize
    /// handlers added to the same provider.
    /// </summary>
    public  void add_OnProgress(_IBTSYNCApiEvents_OnProgressEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  if (null == m_ConnectionPoint)
	    {
	      Init();
	    }
	  _IBTSYNCApiEvents_SinkHelper sinkHelper = new _IBTSYNCApiEvents_SinkHelper();
	  int cookie = 0;
	  m_ConnectionPoint.Advise(sinkHelper, out cookie);
	  sinkHelper.m_dwCookie = cookie;
	  sinkHelper.m_OnProgressDelegate = Handler;
	  m_aEventSinkHelpers.Add(sinkHelper);
	}
      finally
	{
	  System.Threading.Monitor.Exit(this);
	}
    }
    
    /// <summary>
    /// Releases the shared connection point only when this progress sink was the last sink of any
    /// event type.
    /// </summary>
    public  void remove_OnProgress(_IBTSYNCApiEvents_OnProgressEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  int nLen = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
	    for (int i = 0; i < nLen; i++)
	      {
		_IBTSYNCApiEvents_SinkHelper sinkHelper = (_IBTSYNCApiEvents_SinkHelper)m_aEventSinkHelpers[i];
		if ((null != sinkHelper.m_OnProgressDelegate) && (sinkHelper.m_OnProgressDelegate.Equals(Handler)))
		  {
		    m_aEventSinkHelpers.RemoveAt(i);
		    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
		    if (nLen <= 1)
		      {
			System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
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
    /// Advise can fail, for example if the source refuses the sink. The exception then passes out,
    /// the lock is still released, and nothing is added to the list.
    /// </summary>
    public  void add_OnSynchronize(_IBTSYNCApiEvents_OnSynchronizeEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  if (null == m_ConnectionPoint)
	    {
	      Init();
	    }
	  _IBTSYNCApiEvents_SinkHelper sinkHelper = new _IBTSYNCApiEvents_SinkHelper();
	  int cookie = 0;
	  m_ConnectionPoint.Advise(sinkHelper, out cookie);
	  sinkHelper.m_dwCookie = cookie;
	  sinkHelper.m_OnSynchronizeDelegate = Handler;
	  m_aEventSinkHelpers.Add(sinkHelper);
	}
      finally
	{
	  System.Threading.Monitor.Exit(this);
	}
    }
    
    /// <summary>
    /// Leaves the other events' sinks, and their cookies, advised.
    /// </summary>
    public  void remove_OnSynchronize(_IBTSYNCApiEvents_OnSynchronizeEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  int nLen = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
	    for (int i = 0; i < nLen; i++)
	      {
		_IBTSYNCApiEvents_SinkHelper sinkHelper = (_IBTSYNCApiEvents_SinkHelper)m_aEventSinkHelpers[i];
		if ((null != sinkHelper.m_OnSynchronizeDelegate) && (sinkHelper.m_OnSynchronizeDelegate.Equals(Handler)))
		  {
		    m_aEventSinkHelpers.RemoveAt(i);
		    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
		    if (nLen <= 1)
		      {
			System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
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
    /// The cast runs at construction, so a wrong container type fails before any handler can be
    /// added.
    /// </summary>
    public _IBTSYNCApiEvents_EventProvider(object container)
    {
      m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
    }
    
    /// <summary>
    /// Same cleanup order as the other providers: Finalize first, then suppress the finalizer.
    /// </summary>
    public void Dispose()
    {

      Finalize();
      GC.SuppressFinalize(this);
    }
  }
  
  /// <summary>
  /// Sink for the data-request callback, the single event of this interface.
  /// </summary>
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public sealed class _IBTSYNCDataCallbackEvents_SinkHelper : _IBTSYNCDataCallbackEvents
  {
    /// <summary>
    /// The string device address and integers are forwarded unchanged to the handler.
    /// </summary>
    public _IBTSYNCDataCallbackEvents_OnDataRequestEventHandler m_OnDataRequestDelegate;
    public int m_dwCookie;
    
    // Notification that data is requested for synchronization 
    public void OnDataRequest(int ID, object packet, string devaddr, int Size)
    {
      // A request that arrives while no delegate is stored is ignored, so the COM caller gets no
      // data from this sink.
      if(m_OnDataRequestDelegate != null)
	{
	  m_OnDataRequestDelegate(ID, packet, devaddr, Size);
	}
    }

    internal _IBTSYNCDataCallbackEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_OnDataRequestDelegate = null;
    }
  }
  
  internal sealed partial class _IBTSYNCDataCallbackEvents_EventProvider : _IBTSYNCDataCallbackEvents_Event, IDisposable
  {
    private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private ArrayList m_aEventSinkHelpers;
    private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
    
    /// <summary>
    /// Uses its own interface ID, so this provider's connection point is separate from the
    /// synchronization events'.
    /// </summary>
    private void Init()
    {
      System.Runtime.InteropServices.UCOMIConnectionPoint pConnectionPoint = null;
      Guid IID_Event = new Guid(new byte[] {
	0x2E, 0xCF, 0xAB, 0xA7, 0x17, 0x9E, 0xA4, 0x46, 0xBD, 0x24, 0xA8, 0x52, 0x3C, 0x9A, 0x1, 0x23
	});
      m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out pConnectionPoint);
      m_ConnectionPoint = pConnectionPoint;
      m_aEventSinkHelpers = new ArrayList();
    }
    
    /// <summary>
    /// Re-runs Init only when no sinks remain, so later adds reuse the same connection point.
    /// </summary>
    public  void add_OnDataRequest(_IBTSYNCDataCallbackEvents_OnDataRequestEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  if (null == m_ConnectionPoint)
	    {
	      Init();
	    }
	  _IBTSYNCDataCallbackEvents_SinkHelper sinkHelper = new _IBTSYNCDataCallbackEvents_SinkHelper();
	  int cookie = 0;
	  m_ConnectionPoint.Advise(sinkHelper, out cookie);
	  sinkHelper.m_dwCookie = cookie;
	  sinkHelper.m_OnDataRequestDelegate = Handler;
	  m_aEventSinkHelpers.Add(sinkHelper);
	}
      finally
	{
	  System.Threading.Monitor.Exit(this);
	}
    }
    
    /// <summary>
    /// Matches on delegate equality, and when the list had one sink, unadvises it and releases the
    /// connection point.
    /// </summary>
    public  void remove_OnDataRequest(_IBTSYNCDataCallbackEvents_OnDataRequestEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  int nLen = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
	    for (int i = 0; i < nLen; i++)
	      {
		_IBTSYNCDataCallbackEvents_SinkHelper sinkHelper = (_IBTSYNCDataCallbackEvents_SinkHelper)m_aEventSinkHelpers[i];
		if ((null != sinkHelper.m_OnDataRequestDelegate) && (sinkHelper.m_OnDataRequestDelegate.Equals(Handler)))
		  {
		    m_aEventSinkHelpers.RemoveAt(i);
		    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
		    if (nLen <= 1)
		      {
			System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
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
    /// Stores the container and performs no COM call until the first handler is added.
    /// </summary>
    public _IBTSYNCDataCallbackEvents_EventProvider(object container)
    {
      m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
    }
    
    /// <summary>
    /// Finalize first, then suppress the finalizer.
    /// </summary>
    public void Dispose()
    {

      Finalize();
      GC.SuppressFinalize(this);
    }
  }

  /// <summary>
  /// Link-state sink with the same six-argument callback shape as the first sink in this file, but
  /// bound to its own event interface.
  /// </summary>
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public sealed class _IBTDUNApiEvents_SinkHelper : _IBTDUNApiEvents
  {
    public _IBTDUNApiEvents_StateChangeEventHandler m_StateChangeDelegate;
    public int m_dwCookie;
    
    // Indicates that the "state" of a link has changed
    public void StateChange( object dev,object serv,object ch,object a,short st,uint r)
    {
      // The short state and unsigned reason values are passed through without conversion.
      if(m_StateChangeDelegate!=null)
	{
	  m_StateChangeDelegate(dev,serv,ch,a,st,r);
	}
    }

    internal _IBTDUNApiEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_StateChangeDelegate = null;
    }
  }
  
  internal sealed partial class _IBTDUNApiEvents_EventProvider : _IBTDUNApiEvents_Event, IDisposable
  {
    private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private ArrayList m_aEventSinkHelpers;
    private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
    
    /// <summary>
    /// Connection point lookup for this interface, performed while an add holds the lock.
    /// </summary>
    private void Init()
    {
      System.Runtime.InteropServices.UCOMIConnectionPoint pConnectionPoint = null;
      Guid IID_Event = new Guid(new byte[] {
	0x41, 0x3, 0x36, 0xBB, 0xA7, 0x57, 0x99, 0x4D, 0x86, 0xA8, 0x97, 0xF, 0x40, 0xE3, 0xD, 0xED
	});
      m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out pConnectionPoint);
      m_ConnectionPoint = pConnectionPoint;
      m_aEventSinkHelpers = new ArrayList();
    }
    
    /// <summary>
    /// Subscribes a handler by advising a new sink and storing it with its cookie.
    /// </summary>
    public  void add_StateChange(_IBTDUNApiEvents_StateChangeEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  if (null == m_ConnectionPoint)
	    {
	      Init();
	    }
	  _IBTDUNApiEvents_SinkHelper sinkHelper = new _IBTDUNApiEvents_SinkHelper();
	  int cookie = 0;
	  m_ConnectionPoint.Advise(sinkHelper, out cookie);
	  sinkHelper.m_dwCookie = cookie;
	  sinkHelper.m_StateChangeDelegate = Handler;
	  m_aEventSinkHelpers.Add(sinkHelper);
	}
      finally
	{
	  System.Threading.Monitor.Exit(this);
	}
    }
    
    /// <summary>
    /// Unadvises and drops the first sink holding an equal delegate. The connection point is
    /// released when that sink was the only one.
    /// </summary>
    public  void remove_StateChange(_IBTDUNApiEvents_StateChangeEventHandler Handler)
    {
      System.Threading.Monitor.Enter(this);
      try
	{
	  int nLen = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
	    for (int i = 0; i < nLen; i++)
	      {
		_IBTDUNApiEvents_SinkHelper sinkHelper = (_IBTDUNApiEvents_SinkHelper)m_aEventSinkHelpers[i];
		if ((null != sinkHelper.m_StateChangeDelegate) && (sinkHelper.m_StateChangeDelegate.Equals(Handler)))
		  {
		    m_aEventSinkHelpers.RemoveAt(i);
		    m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
		    if (nLen <= 1)
		      {
			System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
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
    /// Stores the container for the later lazy lookup.
    /// </summary>
    public _IBTDUNApiEvents_EventProvider(object container)
    {
      m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
    }
    
    /// <summary>
    /// Finalize, then suppress the finalizer.
    /// </summary>
    public void Dispose()
    {

      Finalize();
      GC.SuppressFinalize(this);
    }
  }

  // Dispatch Interface that does not provide any events
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public sealed class _IBTTraceControlEvents_SinkHelper : _IBTTraceControlEvents
  {
    /// <summary>
    /// The interface has no callbacks, so the sink holds only its advise cookie.
    /// </summary>
    public int m_dwCookie;
    internal _IBTTraceControlEvents_SinkHelper()
    {
      m_dwCookie = 0;
    }
  }
  
  internal sealed partial class _IBTTraceControlEvents_EventProvider : _IBTTraceControlEvents_Event, IDisposable
  {
    private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private ArrayList m_aEventSinkHelpers;
    private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
    
    /// <summary>
    /// Builds the same connection point and sink list state as the other providers, for this
    /// callback-free interface.
    /// </summary>
    private void Init()
    {
      System.Runtime.InteropServices.UCOMIConnectionPoint pConnectionPoint = null;
      Guid IID_Event = new Guid(new byte[] {
	0x21, 0xED, 0x12, 0x9, 0xBA, 0x9, 0xD5, 0x11, 0xA1, 0xFB, 0x0, 0x90, 0x96, 0x2, 0x18, 0xCB
	});
      m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out pConnectionPoint);
      m_ConnectionPoint = pConnectionPoint;
      m_aEventSinkHelpers = new ArrayList();
    }
    
    /// <summary>
    /// Stores the container after casting it to the connection-point container interface.
    /// </summary>
    public _IBTTraceControlEvents_EventProvider(object container)
    {
      m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
    }
    
    /// <summary>
    /// Finalize, then suppress the finalizer, as in the other providers.
    /// </summary>
    public void Dispose()
    {

      Finalize();
      GC.SuppressFinalize(this);
    }
  }
  
  /// <summary>
  /// Sink with the same connect-request and state-change shape as the earlier two-event sink, bound
  /// to its own event interface.
  /// </summary>
  [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
  public sealed class _IBTHAGApiEvents_SinkHelper : _IBTHAGApiEvents
  {
    /// <summary>
    /// Each slot is filled only for the event the sink was advised for. The other slot stays null.
    /// </summary>
    public _IBTHAGApiEvents_ConnectRequestEventHandler m_ConnectRequestDelegate;
    public _IBTHAGApiEvents_StateChangeEventHandler m_StateChangeDelegate;
    public int m_dwCookie;
    
    // Notification of a pending connection to be accepted or rejected
    public void ConnectRequest( object srv, object addr, object cls)
    {
      // The service, address and class objects are forwarded without inspection.
      if(m_ConnectRequestDelegate != null)
	{
	  m_ConnectRequestDelegate(srv, addr, cls);
	}
    }
    
    // Indicates that the "state" of a connection has changed
    public void StateChange( object srv, object addr, object cls, int Type, int reason)
    {
      // Type and reason are passed through as the COM caller sent them.
      if(m_StateChangeDelegate != null)
	{
	  m_StateChangeDelegate(srv, addr, cls, Type, reason);
	}
    }

    /// <summary>
    /// Starts with no cookie and both delegates null, so callbacks are ignored until an owner sets
    /// a delegate.
    /// </summary>
    internal _IBTHAGApiEvents_SinkHelper()
    {
      m_dwCookie = 0;
      m_ConnectRequestDelegate = null;
      m_StateChangeDelegate = null;
    }
  }
  
}
