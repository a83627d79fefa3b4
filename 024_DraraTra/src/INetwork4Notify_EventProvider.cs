/*
 * Exposes six .NET events, for select, search, signal-level and registration-info notifications,
 * over a single connection point on a COM source object. The constructor only stores the source
 * cast to a connection-point container. The first add to any event runs Init, which looks up the
 * connection point and creates the shared helper list. Every subscription, whatever its event,
 * advises its own sink helper with one delegate field set and keeps the returned cookie. Removing
 * the last helper in the list releases the connection point and resets the state, so the next add
 * calls Init again. All add and remove accessors lock on the provider instance.
 */
namespace DraraTra
{
  using System;
  using System.Runtime.InteropServices;
  using System.Reflection;
  using System.Collections;

  [ClassInterface(ClassInterfaceType.None)]
  internal sealed partial class INetwork4Notify_EventProvider : INetwork4Notify_Event, IDisposable
  {
    /// <summary>
    /// Kept for the provider's lifetime so that Init can find the connection point again after a
    /// full teardown.
    /// </summary>
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// Shared by all six events. Each entry carries one cookie and only the delegate of the event
    /// it was added for.
    /// </summary>
    private ArrayList m_aEventSinkHelpers;
    /// <summary>
    /// Null until the first add and again after the last remove; this null is what triggers Init.
    /// </summary>
    private UCOMIConnectionPoint m_ConnectionPoint;

    private void Init()
    {
      UCOMIConnectionPoint pCP = null;
      // Interface id of the outgoing event interface, given as its 16 raw bytes.
      Guid tmp_guid = new Guid(new byte[] { 0xb1, 0x69, 0x82, 0xef, 0xb1, 0xcc, 0xff, 0x4a,
        0xba, 0xb7, 0x75, 0xfd, 0x0, 0x16, 0xe, 0x2d });
      // The connection point is stored even if it is null; a null would make the Advise in the
      // caller throw.
      m_ConnectionPointContainer.FindConnectionPoint(ref tmp_guid, out pCP);
      m_ConnectionPoint = pCP;
      // Starts a new empty list on every Init, because a full teardown leaves the old one null.
      this.m_aEventSinkHelpers = new ArrayList();
    }

    public event INetwork4Notify_SelectFailedEventHandler SelectFailed
    {
      add
      {
        lock (this)
        {
          // The first subscription to any of the six events does the lookup; later ones reuse the
          // same connection point.
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          INetwork4Notify_SinkHelper helper = new INetwork4Notify_SinkHelper();

          Int32 cookie = 0;
          // Advise hands the helper to the source and returns the cookie that Unadvise later
          // needs.
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          helper.m_SelectFailedDelegate = value;
          this.m_aEventSinkHelpers.Add(helper);
        }
      }
      remove
      {
        lock (this)
        {
          // A null list means nothing is subscribed, so the count is 0 and the loop is skipped.
          Int32 numCookies = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
          Int32 idx = 0;
          while (idx < numCookies)
          {
            INetwork4Notify_SinkHelper helper =
              (INetwork4Notify_SinkHelper)this.m_aEventSinkHelpers[idx];
            // Only helpers created for SelectFailed have this field set, so handlers of other
            // events never match here.
            if (helper.m_SelectFailedDelegate != null &&
              helper.m_SelectFailedDelegate.Equals(value) == true)
            {
              // The helper leaves the list before Unadvise; idx stays valid because the loop ends
              // with break right after.
              this.m_aEventSinkHelpers.RemoveAt(idx);
              this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
              // With numCookies taken before removal, the example 3 gives 2 left and the
              // connection point stays; 1 gives 0 left and everything is released.
              if (numCookies == 1)
              {
                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
              }
              // Only the first match is removed, so a delegate added twice needs two removes.
              break;
            }
            idx++;
          }
        }
      }
    }

    public event INetwork4Notify_SelectCompletedEventHandler SelectCompleted
    {
      add
      {
        lock (this)
        {
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          INetwork4Notify_SinkHelper helper = new INetwork4Notify_SinkHelper();

          Int32 cookie = 0;
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          helper.m_SelectCompletedDelegate = value;
          this.m_aEventSinkHelpers.Add(helper);
        }
      }
      remove
      {
        lock (this)
        {
          // Remove on a provider that never had an add finds a null list and does nothing.
          Int32 numCookies = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
          Int32 idx = 0;
          while (idx < numCookies)
          {
            INetwork4Notify_SinkHelper helper =
              (INetwork4Notify_SinkHelper)this.m_aEventSinkHelpers[idx];
            // Delegate.Equals matches on the same target and method, so an equivalent new delegate
            // also removes the subscription.
            if (helper.m_SelectCompletedDelegate != null &&
              helper.m_SelectCompletedDelegate.Equals(value) == true)
            {
              this.m_aEventSinkHelpers.RemoveAt(idx);
              this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
              // The release depends on the total number of helpers across all events, not only
              // those for SelectCompleted.
              if (numCookies == 1)
              {
                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
              }
              break;
            }
            idx++;
          }
        }
      }
    }

    public event INetwork4Notify_SearchFailedEventHandler SearchFailed
    {
      add
      {
        lock (this)
        {
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          INetwork4Notify_SinkHelper helper = new INetwork4Notify_SinkHelper();

          Int32 cookie = 0;
          // Each SearchFailed handler gets its own cookie, even when other events are already
          // advised on the same connection point.
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          helper.m_SearchFailedDelegate = value;
          this.m_aEventSinkHelpers.Add(helper);
        }
      }
      remove
      {
        lock (this)
        {
          Int32 numCookies = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
          Int32 idx = 0;
          while (idx < numCookies)
          {
            INetwork4Notify_SinkHelper helper =
              (INetwork4Notify_SinkHelper)this.m_aEventSinkHelpers[idx];
            if (helper.m_SearchFailedDelegate != null &&
              helper.m_SearchFailedDelegate.Equals(value) == true)
            {
              this.m_aEventSinkHelpers.RemoveAt(idx);
              this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
              // If the last remaining subscription is this one, the shared connection point is
              // released even though other events use it too.
              if (numCookies == 1)
              {
                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
              }
              break;
            }
            idx++;
          }
        }
      }
    }

    public event INetwork4Notify_SearchCompletedEventHandler SearchCompleted
    {
      add
      {
        lock (this)
        {
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          INetwork4Notify_SinkHelper helper = new INetwork4Notify_SinkHelper();

          Int32 cookie = 0;
          // The helper gets a fresh cookie; reusing a helper across events would make one Unadvise
          // drop several handlers.
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          helper.m_SearchCompletedDelegate = value;
          this.m_aEventSinkHelpers.Add(helper);
        }
      }
      remove
      {
        lock (this)
        {
          Int32 numCookies = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
          Int32 idx = 0;
          while (idx < numCookies)
          {
            INetwork4Notify_SinkHelper helper =
              (INetwork4Notify_SinkHelper)this.m_aEventSinkHelpers[idx];
            if (helper.m_SearchCompletedDelegate != null &&
              helper.m_SearchCompletedDelegate.Equals(value) == true)
            {
              this.m_aEventSinkHelpers.RemoveAt(idx);
              this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
              if (numCookies == 1)
              {
                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
              }
              break;
            }
            idx++;
          }
        }
      }
    }

    public event INetwork4Notify_SignalLevelChangedEventHandler SignalLevelChanged
    {
      add
      {
        lock (this)
        {
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          INetwork4Notify_SinkHelper helper = new INetwork4Notify_SinkHelper();

          Int32 cookie = 0;
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          helper.m_SignalLevelChangedDelegate = value;
          this.m_aEventSinkHelpers.Add(helper);
        }
      }
      remove
      {
        lock (this)
        {
          // A remove that finds no equal delegate leaves the list and the connection point
          // unchanged.
          Int32 numCookies = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
          Int32 idx = 0;
          while (idx < numCookies)
          {
            INetwork4Notify_SinkHelper helper =
              (INetwork4Notify_SinkHelper)this.m_aEventSinkHelpers[idx];
            if (helper.m_SignalLevelChangedDelegate != null &&
              helper.m_SignalLevelChangedDelegate.Equals(value) == true)
            {
              this.m_aEventSinkHelpers.RemoveAt(idx);
              this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
              if (numCookies == 1)
              {
                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
              }
              break;
            }
            idx++;
          }
        }
      }
    }

    public event INetwork4Notify_RegInfoChangedEventHandler RegInfoChanged
    {
      add
      {
        lock (this)
        {
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          INetwork4Notify_SinkHelper helper = new INetwork4Notify_SinkHelper();

          Int32 cookie = 0;
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          // Only this field is set on the new helper; its other delegate fields remain at their
          // defaults.
          helper.m_RegInfoChangedDelegate = value;
          this.m_aEventSinkHelpers.Add(helper);
        }
      }
      remove
      {
        lock (this)
        {
          Int32 numCookies = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
          Int32 idx = 0;
          while (idx < numCookies)
          {
            INetwork4Notify_SinkHelper helper =
              (INetwork4Notify_SinkHelper)this.m_aEventSinkHelpers[idx];
            if (helper.m_RegInfoChangedDelegate != null &&
              helper.m_RegInfoChangedDelegate.Equals(value) == true)
            {
              this.m_aEventSinkHelpers.RemoveAt(idx);
              this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
              if (numCookies == 1)
              {
                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
              }
              // Ending the loop here also avoids reading past the shortened list after RemoveAt.
              break;
            }
            idx++;
          }
        }
      }
    }

    public
    INetwork4Notify_EventProvider(Object obj)
    {
      // Throws InvalidCastException if obj does not implement the connection-point container
      // interface; no COM call is made yet.
      this.m_ConnectionPointContainer =
        (UCOMIConnectionPointContainer)obj;
    }

    public
    void Dispose()
    {
      // Invokes Finalize through reflection and then suppresses finalization so that the runtime
      // does not call it again.
      GetType().GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
      GC.SuppressFinalize(this);
    }
  }
}
