/*
 * Bridges a COM source object's connection point to the .NET event DescstandSync. The constructor
 * stores the source as a connection-point container. The first add calls Init to find the
 * connection point. Each add advises one sink helper holding the handler and its cookie. Each
 * remove unadvises the first matching helper, and removing the last one releases the connection
 * point so that a later add starts over through Init.
 */
namespace DraraTra
{
  using System;
  using System.Runtime.InteropServices;
  using System.Reflection;
  using System.Collections;

  [ClassInterface(ClassInterfaceType.None)]
  internal sealed partial class IGarbageNotify_EventProvider : IGarbageNotify_Event, IDisposable
  {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// Holds one sink helper per subscription. It is null before the first add and after the last
    /// remove.
    /// </summary>
    private ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;

    private void Init()
    {
      UCOMIConnectionPoint pCP = null;
      Guid tmp_guid = new Guid(new byte[] { 0x56, 0x5f, 0x4, 0x49, 0x35, 0xe3, 0xdb, 0x48,
        0xb8, 0xc9, 0x93, 0x36, 0xad, 0xe4, 0x9d, 0x68 });
      m_ConnectionPointContainer.FindConnectionPoint(ref tmp_guid, out pCP);
      m_ConnectionPoint = pCP;
      this.m_aEventSinkHelpers = new ArrayList();
    }

    public event IGarbageNotify_DescstandSyncEventHandler DescstandSync
    {
      add
      {
        lock (this)
        {
          if (m_ConnectionPoint == null)
          {
            Init();
          }
          IGarbageNotify_SinkHelper helper = new IGarbageNotify_SinkHelper();

          Int32 cookie = 0;
          // Each add gets its own advise cookie, so a handler added twice yields two helpers that
          // need two removes.
          this.m_ConnectionPoint.Advise(helper, out cookie);
          helper.m_dwCookie = cookie;
          helper.m_DescstandSyncDelegate = value;
          this.m_aEventSinkHelpers.Add(helper);
        }
      }
      remove
      {
        lock (this)
        {
          if (this.m_aEventSinkHelpers == null)
          {
            return;
          }
          // This is counted before RemoveAt, so a value of 1 means the list is empty once the
          // match is removed.
          Int32 numCookies = this.m_aEventSinkHelpers.Count;
          Int32 idx = 0;
          while (idx < numCookies)
          {
            IGarbageNotify_SinkHelper helper =
              (IGarbageNotify_SinkHelper)this.m_aEventSinkHelpers[idx];
            if (helper.m_DescstandSyncDelegate != null &&
              helper.m_DescstandSyncDelegate.Equals(value) == true)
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

    public
    IGarbageNotify_EventProvider(Object obj)
    {
      this.m_ConnectionPointContainer =
        (UCOMIConnectionPointContainer)obj;
    }

    public
    void Dispose()
    {
      // Looks up a non-public instance method named Finalize by reflection and runs it, then
      // suppresses finalization so the runtime does not run it a second time.
      GetType().GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
      GC.SuppressFinalize(this);
    }
  }
}
