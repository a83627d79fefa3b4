/*
 * Connects .NET delegates to a COM connection point so that the OnRightClick and TextChangedByUser
 * events can be subscribed to. Each add call creates a sink helper, advises it on the connection
 * point and keeps its cookie in a shared list. Each remove call finds the helper by its delegate
 * and unadvises it. The connection point is looked up lazily on the first add, and it is released
 * when the last helper goes or when Dispose runs.
 */
namespace DDSLibrary
{
  using System;
  using System.Runtime.InteropServices;

  internal sealed partial class IDDSLabelEvents_EventProvider : IDDSLabelEvents_Event, IDisposable
  {
    UCOMIConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// The helper list and m_ConnectionPoint are created together by Init and set back to null
    /// together, so a null connection point means no live subscriptions.
    /// </summary>
    System.Collections.ArrayList m_aEventSinkHelpers;
    UCOMIConnectionPoint m_ConnectionPoint;

    public IDDSLabelEvents_EventProvider(Object ConnectionPointContainer)
    {
      m_ConnectionPointContainer = (UCOMIConnectionPointContainer)ConnectionPointContainer;
    }

    /// <summary>
    /// Callers hold the lock and call this only while m_ConnectionPoint is null; it also starts a
    /// fresh helper list.
    /// </summary>
    void Init()
    {
      UCOMIConnectionPoint tmpConnectionPoint = null;
      Guid tmpIID = new Guid(0x9FB66BE6, 0xB25C, 0x11CF, 0xBA, 0xA8, 0x00, 0xAA, 0x00, 0xA2, 0x04, 0x30);

      m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);

      m_ConnectionPoint = tmpConnectionPoint;
      m_aEventSinkHelpers = new System.Collections.ArrayList();
    }

    public void add_OnRightClick(IDDSLabelEvents_OnRightClickEventHandler EventSink)
    {
      lock (this)
      {
        if (m_ConnectionPoint == null)
          Init();

        IDDSLabelEvents_SinkHelper SinkHelper = new IDDSLabelEvents_SinkHelper();
        Int32 Cookie;

        // The cookie returned here is the only handle Unadvise accepts, so it is stored on the
        // helper.
        m_ConnectionPoint.Advise(SinkHelper, out Cookie);

        SinkHelper.m_dwCookie = Cookie;
        SinkHelper.m_OnRightClickDelegate = EventSink;

        m_aEventSinkHelpers.Add(SinkHelper);
      }
    }

    public void remove_OnRightClick(IDDSLabelEvents_OnRightClickEventHandler EventSink)
    {
      lock (this)
      {
        // A null list means nothing was ever added or all was torn down; Count 0 then skips the
        // loop.
        Int32 Count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

        for (Int32 i = 0; i < Count; i++)
        {
          IDDSLabelEvents_SinkHelper SinkHelper = (IDDSLabelEvents_SinkHelper)(m_aEventSinkHelpers[i]);
          // Only the first helper whose delegate is equal is removed, so a handler added twice
          // needs two removes.
          if (SinkHelper.m_OnRightClickDelegate != null && SinkHelper.m_OnRightClickDelegate.Equals(EventSink) == true)
          {
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

            // Count was read before RemoveAt, so 1 means the list is now empty. With one handler
            // of each event, Count is 2 and the connection point stays alive.
            if (Count == 1)
            {
              Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }

            break;
          }
        }
      }
    }

    public void add_TextChangedByUser(IDDSLabelEvents_TextChangedByUserEventHandler EventSink)
    {
      lock (this)
      {
        if (m_ConnectionPoint == null)
          Init();

        // The helper list and connection point are shared with OnRightClick subscriptions.
        IDDSLabelEvents_SinkHelper SinkHelper = new IDDSLabelEvents_SinkHelper();
        Int32 Cookie;

        m_ConnectionPoint.Advise(SinkHelper, out Cookie);

        SinkHelper.m_dwCookie = Cookie;
        SinkHelper.m_TextChangedByUserDelegate = EventSink;

        m_aEventSinkHelpers.Add(SinkHelper);
      }
    }

    public void remove_TextChangedByUser(IDDSLabelEvents_TextChangedByUserEventHandler EventSink)
    {
      lock (this)
      {
        Int32 Count = (m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count;

        for (Int32 i = 0; i < Count; i++)
        {
          IDDSLabelEvents_SinkHelper SinkHelper = (IDDSLabelEvents_SinkHelper)(m_aEventSinkHelpers[i]);
          if (SinkHelper.m_TextChangedByUserDelegate != null && SinkHelper.m_TextChangedByUserDelegate.Equals(EventSink) == true)
          {
            m_aEventSinkHelpers.RemoveAt(i);
            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);

            if (Count == 1)
            {
              Marshal.ReleaseComObject(m_ConnectionPoint);
              m_ConnectionPoint = null;
              m_aEventSinkHelpers = null;
            }

            break;
          }
        }
      }
    }

    public void Dispose()
    {
      lock (this)
      {
        if (m_ConnectionPoint != null)
        {
          // Each helper is unadvised before the connection point is released.
          foreach (IDDSLabelEvents_SinkHelper SinkHelper in m_aEventSinkHelpers)
          {
            m_ConnectionPoint.Unadvise(SinkHelper.m_dwCookie);
          }
          Marshal.ReleaseComObject(m_ConnectionPoint);
          m_ConnectionPoint = null;
          m_aEventSinkHelpers = null;
        }
      }
      GC.SuppressFinalize(this);
    }
  }
}
