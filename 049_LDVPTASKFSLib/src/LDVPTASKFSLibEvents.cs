namespace LDVPTASKFSLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(_DLDVPTaskFSEvents), typeof(_DLDVPTaskFSEvents_EventProvider))]
    [ComVisible(false)]
    public interface _DLDVPTaskFSEvents_Event
    {
        event _DLDVPTaskFSEvents_BeginRecordingEventHandler BeginRecording;

        event _DLDVPTaskFSEvents_SaveScanEventHandler SaveScan;

        event _DLDVPTaskFSEvents_ScanEndingEventHandler ScanEnding;

        event _DLDVPTaskFSEvents_ScanStartingEventHandler ScanStarting;

        event _DLDVPTaskFSEvents_TaskStartingEventHandler TaskStarting;

        event _DLDVPTaskFSEvents_TaskEndingEventHandler TaskEnding;

        event _DLDVPTaskFSEvents_CreateTaskEventHandler CreateTask;

        event _DLDVPTaskFSEvents_CreateGroupEventHandler CreateGroup;
    }

    internal sealed partial class _DLDVPTaskFSEvents_EventProvider
    {
        event _DLDVPTaskFSEvents_BeginRecordingEventHandler _DLDVPTaskFSEvents_Event.BeginRecording
        {
            add { this.add_BeginRecording(value); }
            remove { this.remove_BeginRecording(value); }
        }

        event _DLDVPTaskFSEvents_SaveScanEventHandler _DLDVPTaskFSEvents_Event.SaveScan
        {
            add { this.add_SaveScan(value); }
            remove { this.remove_SaveScan(value); }
        }

        event _DLDVPTaskFSEvents_ScanEndingEventHandler _DLDVPTaskFSEvents_Event.ScanEnding
        {
            add { this.add_ScanEnding(value); }
            remove { this.remove_ScanEnding(value); }
        }

        event _DLDVPTaskFSEvents_ScanStartingEventHandler _DLDVPTaskFSEvents_Event.ScanStarting
        {
            add { this.add_ScanStarting(value); }
            remove { this.remove_ScanStarting(value); }
        }

        event _DLDVPTaskFSEvents_TaskStartingEventHandler _DLDVPTaskFSEvents_Event.TaskStarting
        {
            add { this.add_TaskStarting(value); }
            remove { this.remove_TaskStarting(value); }
        }

        event _DLDVPTaskFSEvents_TaskEndingEventHandler _DLDVPTaskFSEvents_Event.TaskEnding
        {
            add { this.add_TaskEnding(value); }
            remove { this.remove_TaskEnding(value); }
        }

        event _DLDVPTaskFSEvents_CreateTaskEventHandler _DLDVPTaskFSEvents_Event.CreateTask
        {
            add { this.add_CreateTask(value); }
            remove { this.remove_CreateTask(value); }
        }

        event _DLDVPTaskFSEvents_CreateGroupEventHandler _DLDVPTaskFSEvents_Event.CreateGroup
        {
            add { this.add_CreateGroup(value); }
            remove { this.remove_CreateGroup(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_DLDVPTaskFSEvents_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class LDVPTaskFSClass
    {
        public virtual extern event _DLDVPTaskFSEvents_BeginRecordingEventHandler BeginRecording;

        public virtual extern event _DLDVPTaskFSEvents_SaveScanEventHandler SaveScan;

        public virtual extern event _DLDVPTaskFSEvents_ScanEndingEventHandler ScanEnding;

        public virtual extern event _DLDVPTaskFSEvents_ScanStartingEventHandler ScanStarting;

        public virtual extern event _DLDVPTaskFSEvents_TaskStartingEventHandler TaskStarting;

        public virtual extern event _DLDVPTaskFSEvents_TaskEndingEventHandler TaskEnding;

        public virtual extern event _DLDVPTaskFSEvents_CreateTaskEventHandler CreateTask;

        public virtual extern event _DLDVPTaskFSEvents_CreateGroupEventHandler CreateGroup;
    }

    // The coclass interfaces carry the Guid of their coclass's default interface.
    [ComImport]
    [CoClass(typeof(LDVPTaskFSClass))]
    [Guid("64B4A5AC-0799-11D1-812A-00A0C95C0756")]
    public interface LDVPTaskFS : _DLDVPTaskFS, _DLDVPTaskFSEvents_Event
    {
    }
}
