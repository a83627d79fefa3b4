namespace BRADELIX
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(_IDdsLayoutManagerEvents), typeof(_IDdsLayoutManagerEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDdsLayoutManagerEvents_Event
    {
        // DdsLayoutManagerClass also has a method HitTest, so this event takes the interface's name as its prefix.
        event _IDdsLayoutManagerEvents_HitTestEventHandler _IDdsLayoutManagerEvents_Event_HitTest;

        event _IDdsLayoutManagerEvents_QueryValidAttachPointsEventHandler QueryValidAttachPoints;

        event _IDdsLayoutManagerEvents_UpdateAttachPointsEventHandler UpdateAttachPoints;

        event _IDdsLayoutManagerEvents_UpdateSurfaceEventHandler UpdateSurface;
    }

    internal sealed partial class _IDdsLayoutManagerEvents_EventProvider
    {
        event _IDdsLayoutManagerEvents_HitTestEventHandler _IDdsLayoutManagerEvents_Event._IDdsLayoutManagerEvents_Event_HitTest
        {
            add { this.add_HitTest(value); }
            remove { this.remove_HitTest(value); }
        }

        event _IDdsLayoutManagerEvents_QueryValidAttachPointsEventHandler _IDdsLayoutManagerEvents_Event.QueryValidAttachPoints
        {
            add { this.add_QueryValidAttachPoints(value); }
            remove { this.remove_QueryValidAttachPoints(value); }
        }

        event _IDdsLayoutManagerEvents_UpdateAttachPointsEventHandler _IDdsLayoutManagerEvents_Event.UpdateAttachPoints
        {
            add { this.add_UpdateAttachPoints(value); }
            remove { this.remove_UpdateAttachPoints(value); }
        }

        event _IDdsLayoutManagerEvents_UpdateSurfaceEventHandler _IDdsLayoutManagerEvents_Event.UpdateSurface
        {
            add { this.add_UpdateSurface(value); }
            remove { this.remove_UpdateSurface(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDdsLayoutManagerEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    public partial class DdsLayoutManagerClass
    {
        public virtual extern event _IDdsLayoutManagerEvents_HitTestEventHandler _IDdsLayoutManagerEvents_Event_HitTest;

        public virtual extern event _IDdsLayoutManagerEvents_QueryValidAttachPointsEventHandler QueryValidAttachPoints;

        public virtual extern event _IDdsLayoutManagerEvents_UpdateAttachPointsEventHandler UpdateAttachPoints;

        public virtual extern event _IDdsLayoutManagerEvents_UpdateSurfaceEventHandler UpdateSurface;
    }

    // The coclass interfaces carry the Guid of their coclass's default interface.
    [ComImport]
    [CoClass(typeof(LMObliqueLineRouteClass))]
    [Guid("5F84750D-3E17-11D3-BABB-00C04F72FB4E")]
    public interface LMObliqueLineRoute : IDdsLineRoute
    {
    }

    [ComImport]
    [CoClass(typeof(LMRectilinearClass))]
    [Guid("5F84750C-3E17-11D3-BABB-00C04F72FB4E")]
    public interface LMRectilinear : IDdsLayout
    {
    }

    [ComImport]
    [CoClass(typeof(DdsLayoutManagerClass))]
    [Guid("5F847505-3E17-11D3-BABB-00C04F72FB4E")]
    public interface DdsLayoutManager : IDdsLayoutManager, _IDdsLayoutManagerEvents_Event
    {
    }

    // The storage types that IStream uses, laid out as the OLE structures they stand for.
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    public struct _ULARGE_INTEGER
    {
        public ulong QuadPart;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    public struct tagSTATSTG
    {
        [MarshalAs(UnmanagedType.LPWStr)]
        public string pwcsName;
        public uint type;
        public _ULARGE_INTEGER cbSize;
        public _FILETIME mtime;
        public _FILETIME ctime;
        public _FILETIME atime;
        public uint grfMode;
        public uint grfLocksSupported;
        public System.Guid clsid;
        public uint grfStateBits;
        public uint reserved;
    }
}
