/*
 * Wraps a COM source's connection point as the single .NET event SettingChanged. The first add
 * finds the connection point through the stored container and creates a helper list. Each add
 * advises one sink helper and records its cookie. Each remove unadvises the first helper holding
 * an equal delegate, and emptying the list releases the connection point so that a later add calls
 * Init again.
 */
namespace DraraTra
{
  using System;
  using System.Runtime.InteropServices;
  using System.Reflection;
  using System.Collections;

  [ClassInterface(ClassInterfaceType.None)]
  internal sealed partial class IProfilesNotify_EventProvider : IProfilesNotify_Event, IDisposable
  {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// Holds one helper per SettingChanged subscription. It is null whenever nothing is subscribed.
    /// </summary>
    private ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;

    private void Init()
    {
      UCOMIConnectionPoint pCP = null;
      // Interface id of the outgoing interface, given as 16 raw bytes.
      Guid tmp_guid = new Guid(new byte[] { 0x5f, 0x85, 0xaf, 0xf2, 0x8d, 0x4d, 0xc, 0x42,
        0xb1, 0x55, 0x85, 0x5c, 0x5a, 0x26, 0x71, 0x88 });
      m_ConnectionPointContainer.FindConnectionPoint(ref tmp_guid, out pCP);
      m_ConnectionPoint = pCP;
      this.m_aEventSinkHelpers = new ArrayList();
    }

    public event IProfilesNotify_SettingChangedEventHandler SettingChanged
    {
      add
      {
        lock (this)
        {
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          IProfilesNotify_SinkHelper helper = new IProfilesNotify_SinkHelper();

          Int32 cookie = 0;
          // The source returns a new cookie for each advise, so the same handler added twice holds
          // two cookies.
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          helper.m_SettingChangedDelegate = value;
          this.m_aEventSinkHelpers.Add(helper);
        }
      }
      remove
      {
        lock (this)
        {
          // A remove that runs before any add sees a null list and returns without effect.
          Int32 numCookies = this.m_aEventSinkHelpers == null ? 0 : this.m_aEventSinkHelpers.Count;
          Int32 idx = 0;
          while (idx < numCookies)
          {
            IProfilesNotify_SinkHelper helper =
              (IProfilesNotify_SinkHelper)this.m_aEventSinkHelpers[idx];
            if (helper.m_SettingChangedDelegate != null &&
              helper.m_SettingChangedDelegate.Equals(value) == true)
            {
              this.m_aEventSinkHelpers.RemoveAt(idx);
              this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
              // numCookies was read before RemoveAt, so 1 means the list is now empty and the
              // connection point can be released.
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

    public
    IProfilesNotify_EventProvider(Object obj)
    {
      this.m_ConnectionPointContainer =
        (UCOMIConnectionPointContainer)obj;
    }

    public
    void Dispose()
    {
      // Invokes the non-public Finalize by reflection, then tells the runtime not to finalize this
      // object again.
      GetType().GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
      GC.SuppressFinalize(this);
    }
  }
}
