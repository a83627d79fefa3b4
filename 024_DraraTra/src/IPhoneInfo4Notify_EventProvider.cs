/*
 * Turns battery, charger, phone-connected and phone-disconnected notifications from a COM source
 * into .NET events. The source is stored as a connection-point container, and the first add to any
 * of the four events runs Init, which finds the connection point and creates a helper list. Each
 * subscription advises its own sink helper carrying one delegate and its cookie. A remove
 * unadvises the first helper whose matching field equals the handler, and when that empties the
 * list, the connection point is released so that a later add calls Init again.
 */
namespace DraraTra
{
  using System;
  using System.Runtime.InteropServices;
  using System.Reflection;
  using System.Collections;

  [ClassInterface(ClassInterfaceType.None)]
  internal sealed partial class IPhoneInfo4Notify_EventProvider : IPhoneInfo4Notify_Event, IDisposable
  {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// Shared by all four events. A null list means there are no live subscriptions.
    /// </summary>
    private ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;

    private void Init()
    {
      UCOMIConnectionPoint pCP = null;
      // Interface id of the event source, given as 16 raw bytes.
      Guid tmp_guid = new Guid(new byte[] { 0xda, 0x83, 0x9f, 0xbe, 0x44, 0xa3, 0x8f, 0x4e,
        0x8f, 0x1f, 0xb3, 0x11, 0xb, 0x9, 0x4, 0xc5 });
      m_ConnectionPointContainer.FindConnectionPoint(ref tmp_guid, out pCP);
      m_ConnectionPoint = pCP;
      // The list is recreated here because the last remove sets it to null.
      this.m_aEventSinkHelpers = new ArrayList();
    }

    public event IPhoneInfo4Notify_BatteryInfoEventHandler BatteryInfo
    {
      add
      {
        lock (this)
        {
          // A null connection point marks either a new provider or one whose subscriptions have
          // all been removed.
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          IPhoneInfo4Notify_SinkHelper helper = new IPhoneInfo4Notify_SinkHelper();

          Int32 cookie = 0;
          // The cookie from Advise is the only handle Unadvise accepts later, so it is stored on
          // the helper.
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          helper.m_BatteryInfoDelegate = value;
          this.m_aEventSinkHelpers.Add(helper);
        }
      }
      remove
      {
        lock (this)
        {
          // Taken before any removal: for example, 2 helpers with one match leaves 1 and no
          // release.
          Int32 numCookies = (this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count;
          Int32 idx = 0;
          while (idx < numCookies)
          {
            IPhoneInfo4Notify_SinkHelper helper =
              (IPhoneInfo4Notify_SinkHelper)this.m_aEventSinkHelpers[idx];
            // Helpers added for other events have a null field here and are skipped.
            if (helper.m_BatteryInfoDelegate != null &&
              helper.m_BatteryInfoDelegate.Equals(value) == true)
            {
              this.m_aEventSinkHelpers.RemoveAt(idx);
              this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
              // True only when this was the sole helper, so the list is now empty and can be
              // dropped.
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

    public event IPhoneInfo4Notify_ChargerInfoEventHandler ChargerInfo
    {
      add
      {
        lock (this)
        {
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          IPhoneInfo4Notify_SinkHelper helper = new IPhoneInfo4Notify_SinkHelper();

          Int32 cookie = 0;
          this.m_ConnectionPoint.Advise(helper, out cookie);
          // Every ChargerInfo add is a separate advise, even for a delegate that is already
          // subscribed.
          helper.m_dwCookie = cookie;
          helper.m_ChargerInfoDelegate = value;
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
            IPhoneInfo4Notify_SinkHelper helper =
              (IPhoneInfo4Notify_SinkHelper)this.m_aEventSinkHelpers[idx];
            // Delegate.Equals compares target and method, not reference identity.
            if (helper.m_ChargerInfoDelegate != null &&
              helper.m_ChargerInfoDelegate.Equals(value) == true)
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

    public event IPhoneInfo4Notify_PhoneDisconnectedEventHandler PhoneDisconnected
    {
      add
      {
        lock (this)
        {
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          IPhoneInfo4Notify_SinkHelper helper = new IPhoneInfo4Notify_SinkHelper();

          Int32 cookie = 0;
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          helper.m_PhoneDisconnectedDelegate = value;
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
            IPhoneInfo4Notify_SinkHelper helper =
              (IPhoneInfo4Notify_SinkHelper)this.m_aEventSinkHelpers[idx];
            if (helper.m_PhoneDisconnectedDelegate != null &&
              helper.m_PhoneDisconnectedDelegate.Equals(value) == true)
            {
              this.m_aEventSinkHelpers.RemoveAt(idx);
              this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
              // The shared connection point is released when this removal empties the list,
              // whichever event the helper served.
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

    public event IPhoneInfo4Notify_PhoneConnectedEventHandler PhoneConnected
    {
      add
      {
        lock (this)
        {
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          IPhoneInfo4Notify_SinkHelper helper = new IPhoneInfo4Notify_SinkHelper();

          Int32 cookie = 0;
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          helper.m_PhoneConnectedDelegate = value;
          // Adds happen under the same lock as removes, so the list and the connection point
          // change together.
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
            IPhoneInfo4Notify_SinkHelper helper =
              (IPhoneInfo4Notify_SinkHelper)this.m_aEventSinkHelpers[idx];
            if (helper.m_PhoneConnectedDelegate != null &&
              helper.m_PhoneConnectedDelegate.Equals(value) == true)
            {
              this.m_aEventSinkHelpers.RemoveAt(idx);
              this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
              if (numCookies == 1)
              {
                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                this.m_ConnectionPoint = null;
                this.m_aEventSinkHelpers = null;
              }
              // Only one helper is removed per call, even if the same delegate was added several
              // times.
              break;
            }
            idx++;
          }
        }
      }
    }

    public
    IPhoneInfo4Notify_EventProvider(Object obj)
    {
      // Only stores the container; the connection point is not looked up until the first add.
      this.m_ConnectionPointContainer =
        (UCOMIConnectionPointContainer)obj;
    }

    public
    void Dispose()
    {
      // Runs the non-public Finalize found by reflection, then suppresses finalization.
      GetType().GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
      GC.SuppressFinalize(this);
    }
  }
}
