/*
 * Connects .NET event handlers to COM event sources through the standard connection-point model.
 * Each event provider casts the object it is given to IConnectionPointContainer. On the first add
 * it finds the connection point for one outgoing interface by GUID. For every handler added, it
 * creates a sink helper, registers it with Advise and keeps it in a list along with its cookie.
 * Sink helpers implement the outgoing interface, so the COM source calls their methods, which pass
 * the arguments on to the delegate stored in them. Removing the last sink releases the connection
 * point and clears the list, so the next add starts again with Init.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

// ReSharper disable CheckNamespace
// ReSharper disable InconsistentNaming
// ReSharper disable UnusedMember.Local
// ReSharper disable UnusedMember.Global

namespace BTSTACKSERVERLib
{
  /// <summary>
  /// This class responds to every connection interface that can provide the connection point for the
  /// _IBTHAGApiEvents outgoing interface
  /// </summary>
  internal sealed partial class _IBTHAGApiEvents_EventProvider: _IBTHAGApiEvents_Event, IDisposable
  {
    /// <summary>
    /// Set by the constructor's cast, which throws InvalidCastException if the object does not
    /// implement IConnectionPointContainer.
    /// </summary>
    private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// One sink helper per added handler, in the order they were added. It is null until the first
    /// add and again after the last removal, and the remove methods test for that null.
    /// </summary>
    private System.Collections.ArrayList m_aEventSinkHelpers;

    /// <summary>
    /// Null before the first add and after the last sink is removed; the add methods treat that
    /// null as the signal to call Init.
    /// </summary>
    private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

    /// <summary>
    /// Called only from add methods while they hold the lock. A failing FindConnectionPoint throws
    /// before either field is assigned, so the provider stays uninitialised and the next add tries
    /// again.
    /// </summary>
    private void Init()
    {
      System.Runtime.InteropServices.ComTypes.IConnectionPoint pPoint = null;
      Guid tmpGuid = new Guid(new byte[] { 0x46, 0xfb, 0xcb, 0xfd, 0x33, 0x3c, 0x59, 0x4e, 0xb2, 0xa8, 0xbb, 0x3f, 0x17, 0x57, 0x36, 0x5a });
      m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out pPoint);
      m_ConnectionPoint = pPoint;
      m_aEventSinkHelpers = new System.Collections.ArrayList();
    }

    /// <summary>
    /// Each call makes its own sink and its own Advise, so a handler added twice gets two cookies
    /// and runs twice per event. The lock makes the lazy Init and the list update one step with
    /// respect to other adds and removes on this provider.
    /// </summary>
    public void add_ConnectRequest(_IBTHAGApiEvents_ConnectRequestEventHandler handler)
    {
      lock (this)
      {
        if (m_ConnectionPoint == null)
        {
          Init();
        }

        // Create a new sink
        _IBTHAGApiEvents_SinkHelper helper = new _IBTHAGApiEvents_SinkHelper();
        int cookie;

        //Insert the delegate in the sink
        m_ConnectionPoint.Advise(helper, out cookie);
        // Kept on the sink so the matching remove can hand it back to Unadvise.
        helper.m_dwCookie = cookie;
        helper.m_ConnectRequestDelegate = handler;

        // Added only after Advise has returned, so a sink whose Advise threw never enters the
        // list.
        m_aEventSinkHelpers.Add(helper);
      }
    }

    public void remove_ConnectRequest(_IBTHAGApiEvents_ConnectRequestEventHandler handler)
    {
      // Scans from index 0 and stops at the first sink whose delegate equals the handler, so a
      // handler added twice needs two removals. If the provider has no handler added,
      // m_aEventSinkHelpers is null and the removal does nothing.
      lock (this)
      {
        int nCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0; i < nCount; i++)
        {
          _IBTHAGApiEvents_SinkHelper helper = (_IBTHAGApiEvents_SinkHelper)m_aEventSinkHelpers[i];
          // Only the ConnectRequest field is checked, so sinks made for StateChange, which share
          // this list, are passed over.
          if (helper.m_ConnectRequestDelegate != null && helper.m_ConnectRequestDelegate.Equals(handler))
          {
            //Remove the sink
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
            // nCount was read before RemoveAt, so 1 means the list has just become empty. With two
            // sinks, removing one sees nCount 2 and the connection point stays.
            if (nCount == 1)
            {
              // Releases the wrapper's reference to the connection point. Nulling both fields
              // makes the next add run Init again.
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }


    /// <summary>
    /// Same path as add_ConnectRequest, but the handler goes into the StateChange field; both event
    /// types share one list and one connection point.
    /// </summary>
    public void add_StateChange(_IBTHAGApiEvents_StateChangeEventHandler handler)
    {
      lock (this)
      {
        if (m_ConnectionPoint == null)
        {
          Init();
        }

        // Create a new sink
        _IBTHAGApiEvents_SinkHelper helper = new _IBTHAGApiEvents_SinkHelper();
        int cookie;

        //Insert the delegate in the sink
        m_ConnectionPoint.Advise(helper, out cookie);
        helper.m_dwCookie = cookie;
        helper.m_StateChangeDelegate = handler;

        m_aEventSinkHelpers.Add(helper);
      }
    }

    /// <summary>
    /// Matches only on the StateChange field. Because the list is shared, removing the last sink of
    /// either event type tears down the connection point.
    /// </summary>
    public void remove_StateChange(_IBTHAGApiEvents_StateChangeEventHandler handler)
    {
      lock (this)
      {
        int nCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0; i < nCount; i++)
        {
          _IBTHAGApiEvents_SinkHelper helper = (_IBTHAGApiEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (helper.m_StateChangeDelegate != null && helper.m_StateChangeDelegate.Equals(handler))
          {
            //Remove the sink
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
            if (nCount == 1)
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }

    /// <summary>
    /// Only stores the container; no COM call is made until the first handler is added.
    /// </summary>
    public _IBTHAGApiEvents_EventProvider(Object container)
    {
      m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
    }

    /// <summary>
    /// Invokes the type's non-public instance Finalize through reflection, then suppresses
    /// finalization so the collector does not run it a second time.
    /// </summary>
    public void Dispose()
    {
      GetType().GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
      GC.SuppressFinalize(this);
    }
  }


  /// <summary>
  /// This class is the sink helper for the _IBTMApiEvents outgoing interface
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  public sealed class _IBTMApiEvents_SinkHelper: _IBTMApiEvents
  {
    /// <summary>
    /// An add method on the provider sets one of these per sink; the other fields stay null, so
    /// their callbacks do nothing on that sink.
    /// </summary>
    public _IBTMApiEvents_DeviceStatusEventHandler m_DeviceStatusDelegate = null;
    public _IBTMApiEvents_ConfigurationResetEventHandler m_ConfigurationResetDelegate = null;
    public _IBTMApiEvents_DeviceResetEventHandler m_DeviceResetDelegate = null;

    /// <summary>
    /// The cookie returned by Advise, read back by the provider to Unadvise this sink.
    /// </summary>
    public int m_dwCookie = 0;

    /// <summary>
    /// Internal, so only code in this assembly can create sinks.
    /// </summary>
    internal _IBTMApiEvents_SinkHelper()
    {
    }

    #region _IBTMApiEvents Members

    /// <summary>
    /// The COM source calls this on every advised sink; the arguments are forwarded unchanged only
    /// on a sink that holds a DeviceStatus delegate.
    /// </summary>
    public void DeviceStatus(int mediaType, int status)
    {
      if (m_DeviceStatusDelegate != null)
      {
        m_DeviceStatusDelegate(mediaType, status);
      }
    }

    /// <summary>
    /// Has no arguments; it returns at once unless this sink was made for ConfigurationReset.
    /// </summary>
    public void ConfigurationReset()
    {
      if (m_ConfigurationResetDelegate != null)
      {
        m_ConfigurationResetDelegate();
      }
    }

    /// <summary>
    /// Forwards mediaType unchanged when a DeviceReset delegate is set.
    /// </summary>
    public void DeviceReset(int mediaType)
    {
      if (m_DeviceResetDelegate != null)
      {
        m_DeviceResetDelegate(mediaType);
      }
    }

    #endregion _IBTMApiEvents Members
  }


  /// <summary>
  /// This class responds to every connection interface that can provide the connection point for the
  /// _IBTMApiEvents outgoing interface
  /// </summary>
  internal sealed partial class _IBTMApiEvents_EventProvider: _IBTMApiEvents_Event, IDisposable
  {
    private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;

    private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

    private void Init()
    {
      System.Runtime.InteropServices.ComTypes.IConnectionPoint pPoint = null;
      // A different byte array from the other provider's, so this provider attaches to a different
      // connection point.
      Guid tmpGuid = new Guid(new byte[] { 0x92, 0xca, 0x05, 0x59, 0x87, 0x5e, 0xd4, 0x11, 0x98, 0xec, 0x00, 0x60, 0x08, 0xbf, 0x43, 0x0c });
      m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out pPoint);
      m_ConnectionPoint = pPoint;
      m_aEventSinkHelpers = new System.Collections.ArrayList();
    }

    /// <summary>
    /// DeviceStatus, ConfigurationReset and DeviceReset sinks all go into the same list and
    /// connection point, each sink carrying only the delegate set here.
    /// </summary>
    public void add_DeviceStatus(_IBTMApiEvents_DeviceStatusEventHandler handler)
    {
      lock (this)
      {
        if (m_ConnectionPoint == null)
        {
          Init();
        }

        // Create a new sink
        _IBTMApiEvents_SinkHelper helper = new _IBTMApiEvents_SinkHelper();
        int cookie;

        //Insert the delegate in the sink
        m_ConnectionPoint.Advise(helper, out cookie);
        helper.m_dwCookie = cookie;
        helper.m_DeviceStatusDelegate = handler;

        m_aEventSinkHelpers.Add(helper);
      }
    }

    public void remove_DeviceStatus(_IBTMApiEvents_DeviceStatusEventHandler handler)
    {
      lock (this)
      {
        // This follows the same removal rules as the other provider: the first match only,
        // teardown after the last sink, and nothing done if no handler is added.
        int nCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0; i < nCount; i++)
        {
          _IBTMApiEvents_SinkHelper helper = (_IBTMApiEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (helper.m_DeviceStatusDelegate != null && helper.m_DeviceStatusDelegate.Equals(handler))
          {
            //Remove the sink
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
            // For example, with one DeviceStatus sink and one DeviceReset sink, nCount is 2 when
            // the first is removed, so teardown waits for the second removal.
            if (nCount == 1)
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }


    /// <summary>
    /// Same lazy Init and Advise sequence as add_DeviceStatus, storing the handler in the
    /// ConfigurationReset field.
    /// </summary>
    public void add_ConfigurationReset(_IBTMApiEvents_ConfigurationResetEventHandler handler)
    {
      lock (this)
      {
        if (m_ConnectionPoint == null)
        {
          Init();
        }

        // Create a new sink
        _IBTMApiEvents_SinkHelper helper = new _IBTMApiEvents_SinkHelper();
        int cookie;

        //Insert the delegate in the sink
        m_ConnectionPoint.Advise(helper, out cookie);
        helper.m_dwCookie = cookie;
        helper.m_ConfigurationResetDelegate = handler;

        m_aEventSinkHelpers.Add(helper);
      }
    }

    /// <summary>
    /// Checks only the ConfigurationReset field; sinks for the other two events are skipped even
    /// when the handler objects compare equal.
    /// </summary>
    public void remove_ConfigurationReset(_IBTMApiEvents_ConfigurationResetEventHandler handler)
    {
      lock (this)
      {
        int nCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0; i < nCount; i++)
        {
          _IBTMApiEvents_SinkHelper helper = (_IBTMApiEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (helper.m_ConfigurationResetDelegate != null && helper.m_ConfigurationResetDelegate.Equals(handler))
          {
            //Remove the sink
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
            if (nCount == 1)
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }


    /// <summary>
    /// Same sequence again, for the DeviceReset field.
    /// </summary>
    public void add_DeviceReset(_IBTMApiEvents_DeviceResetEventHandler handler)
    {
      lock (this)
      {
        if (m_ConnectionPoint == null)
        {
          Init();
        }

        // Create a new sink
        _IBTMApiEvents_SinkHelper helper = new _IBTMApiEvents_SinkHelper();
        int cookie;

        //Insert the delegate in the sink
        m_ConnectionPoint.Advise(helper, out cookie);
        helper.m_dwCookie = cookie;
        helper.m_DeviceResetDelegate = handler;

        m_aEventSinkHelpers.Add(helper);
      }
    }

    /// <summary>
    /// Same first-match removal and last-sink teardown, keyed on the DeviceReset field.
    /// </summary>
    public void remove_DeviceReset(_IBTMApiEvents_DeviceResetEventHandler handler)
    {
      lock (this)
      {
        int nCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
        for (int i = 0; i < nCount; i++)
        {
          _IBTMApiEvents_SinkHelper helper = (_IBTMApiEvents_SinkHelper)m_aEventSinkHelpers[i];
          if (helper.m_DeviceResetDelegate != null && helper.m_DeviceResetDelegate.Equals(handler))
          {
            //Remove the sink
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(helper.m_dwCookie);
            if (nCount == 1)
            {
              System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }
            break;
          }
        }
      }
    }

    /// <summary>
    /// Only stores the container; the GUID lookup waits for the first add.
    /// </summary>
    public _IBTMApiEvents_EventProvider(Object container)
    {
      m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
    }

    /// <summary>
    /// Same reflective Finalize call followed by SuppressFinalize as the other provider.
    /// </summary>
    public void Dispose()
    {
      GetType().GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
      GC.SuppressFinalize(this);
    }
  }


  /// <summary>
  /// This class is the sink helper for the _IBTFTPApiEvents outgoing interface
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)]
  public sealed class _IBTFTPApiEvents_SinkHelper: _IBTFTPApiEvents
  {
    /// <summary>
    /// One delegate field per callback in the interface; each callback runs only its own field and
    /// returns without effect when that field is null.
    /// </summary>
    public _IBTFTPApiEvents_OnCreateEventHandler m_OnCreateDelegate = null;
    public _IBTFTPApiEvents_OnChangeFolderEventHandler m_OnChangeFolderDelegate = null;
    public _IBTFTPApiEvents_OnFolderListingEventHandler m_OnFolderListingDelegate = null;
    public _IBTFTPApiEvents_OnProgressEventHandler m_OnProgressDelegate = null;
    public _IBTFTPApiEvents_OnAbortEventHandler m_OnAbortDelegate = null;
    public _IBTFTPApiEvents_OnDeleteEventHandler m_OnDeleteDelegate = null;
    public _IBTFTPApiEvents_OnGetEventHandler m_OnGetDelegate = null;
    public _IBTFTPApiEvents_OnPutEventHandler m_OnPutDelegate = null;
    public _IBTFTPApiEvents_OnCloseEventHandler m_OnCloseDelegate = null;
    public _IBTFTPApiEvents_OnOpenEventHandler m_OnOpenDelegate = null;

    /// <summary>
    /// Cookie from Advise, needed to Unadvise this sink.
    /// </summary>
    public int m_dwCookie = 0;

    /// <summary>
    /// Internal, so only code in this assembly can create these sinks.
    /// </summary>
    internal _IBTFTPApiEvents_SinkHelper()
    {
    }

    #region _IBTFTPApiEvents Members

    /// <summary>
    /// Forwards sessionID, serverName and serverChannel unchanged when an OnCreate delegate is set.
    /// </summary>
    public void OnCreate(int sessionID, string serverName, int serverChannel)
    {
      if (m_OnCreateDelegate != null)
      {
        m_OnCreateDelegate(sessionID, serverName, serverChannel);
      }
    }

    public void OnChangeFolder(int sessionID, int result, string folderName, int length)
    {
      if (m_OnChangeFolderDelegate != null)
      {
        m_OnChangeFolderDelegate(sessionID, result, folderName, length);
      }
    }

    /// <summary>
    /// nextFolderEntry is passed on as an untyped object without being inspected here.
    /// </summary>
    public void OnFolderListing(int sessionID, Object nextFolderEntry, int mask, int length)
    {
      if (m_OnFolderListingDelegate != null)
      {
        m_OnFolderListingDelegate(sessionID, nextFolderEntry, mask, length);
      }
    }

    /// <summary>
    /// All six values, including the short stage, are passed through unchanged; no progress is
    /// computed from sizeExpected and sizeCurrent here.
    /// </summary>
    public void OnProgress(int sessionID, short stage, string srcFile, int sizeExpected, int sizeCurrent, int length)
    {
      if (m_OnProgressDelegate != null)
      {
        m_OnProgressDelegate(sessionID, stage, srcFile, sizeExpected, sizeCurrent, length);
      }
    }

    /// <summary>
    /// Forwards sessionID and response only when an OnAbort delegate is set.
    /// </summary>
    public void OnAbort(int sessionID, int response)
    {
      if (m_OnAbortDelegate != null)
      {
        m_OnAbortDelegate(sessionID, response);
      }
    }

    /// <summary>
    /// OnDelete, OnGet and OnPut share the same argument shape, but each forwards only to its own
    /// field.
    /// </summary>
    public void OnDelete(int sessionID, string objectName, int response)
    {
      if (m_OnDeleteDelegate != null)
      {
        m_OnDeleteDelegate(sessionID, objectName, response);
      }
    }

    public void OnGet(int sessionID, string objectName, int response)
    {
      if (m_OnGetDelegate != null)
      {
        m_OnGetDelegate(sessionID, objectName, response);
      }
    }

    public void OnPut(int sessionID, string objectName, int response)
    {
      if (m_OnPutDelegate != null)
      {
        m_OnPutDelegate(sessionID, objectName, response);
      }
    }

    /// <summary>
    /// Does nothing on a sink without an OnClose delegate.
    /// </summary>
    public void OnClose(int sessionID, int response)
    {
      if (m_OnCloseDelegate != null)
      {
        m_OnCloseDelegate(sessionID, response);
      }
    }

    /// <summary>
    /// The last callback; like the others, it is a no-op when its delegate is null.
    /// </summary>
    public void OnOpen(int sessionID, int response)
    {
      if (m_OnOpenDelegate != null)
      {
        m_OnOpenDelegate(sessionID, response);
      }
    }

    #endregion _IBTFTPApiEvents Members
  }
}
