namespace DeploymentLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    [ComEventInterface(typeof(IVsdDeployableBuildEvent), typeof(IVsdDeployableBuildEvent_EventProvider))]
    [ComVisible(false)]
    public interface IVsdDeployableBuildEvent_Event
    {
        event IVsdDeployableBuildEvent_OnBuildEndEventHandler OnBuildEnd;

        event IVsdDeployableBuildEvent_OnBuildProgressEventHandler OnBuildProgress;

        event IVsdDeployableBuildEvent_OnBuildStatusEventHandler OnBuildStatus;

        event IVsdDeployableBuildEvent_OnBuildErrorEventHandler OnBuildError;

        event IVsdDeployableBuildEvent_OnBuildStartEventHandler OnBuildStart;
    }

    internal sealed partial class IVsdDeployableBuildEvent_EventProvider
    {
        event IVsdDeployableBuildEvent_OnBuildEndEventHandler IVsdDeployableBuildEvent_Event.OnBuildEnd
        {
            add { this.add_OnBuildEnd(value); }
            remove { this.remove_OnBuildEnd(value); }
        }

        event IVsdDeployableBuildEvent_OnBuildProgressEventHandler IVsdDeployableBuildEvent_Event.OnBuildProgress
        {
            add { this.add_OnBuildProgress(value); }
            remove { this.remove_OnBuildProgress(value); }
        }

        event IVsdDeployableBuildEvent_OnBuildStatusEventHandler IVsdDeployableBuildEvent_Event.OnBuildStatus
        {
            add { this.add_OnBuildStatus(value); }
            remove { this.remove_OnBuildStatus(value); }
        }

        event IVsdDeployableBuildEvent_OnBuildErrorEventHandler IVsdDeployableBuildEvent_Event.OnBuildError
        {
            add { this.add_OnBuildError(value); }
            remove { this.remove_OnBuildError(value); }
        }

        event IVsdDeployableBuildEvent_OnBuildStartEventHandler IVsdDeployableBuildEvent_Event.OnBuildStart
        {
            add { this.add_OnBuildStart(value); }
            remove { this.remove_OnBuildStart(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        ~IVsdDeployableBuildEvent_EventProvider()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IVsdDeployableBuildEvent_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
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

    [ComEventInterface(typeof(IVsdDeployableDeployEvent), typeof(IVsdDeployableDeployEvent_EventProvider))]
    [ComVisible(false)]
    public interface IVsdDeployableDeployEvent_Event
    {
        event IVsdDeployableDeployEvent_OnDeployEndEventHandler OnDeployEnd;

        event IVsdDeployableDeployEvent_OnDeployStatusEventHandler OnDeployStatus;

        event IVsdDeployableDeployEvent_OnDeployErrorEventHandler OnDeployError;

        event IVsdDeployableDeployEvent_OnDeployStartEventHandler OnDeployStart;
    }

    internal sealed partial class IVsdDeployableDeployEvent_EventProvider
    {
        event IVsdDeployableDeployEvent_OnDeployEndEventHandler IVsdDeployableDeployEvent_Event.OnDeployEnd
        {
            add { this.add_OnDeployEnd(value); }
            remove { this.remove_OnDeployEnd(value); }
        }

        event IVsdDeployableDeployEvent_OnDeployStatusEventHandler IVsdDeployableDeployEvent_Event.OnDeployStatus
        {
            add { this.add_OnDeployStatus(value); }
            remove { this.remove_OnDeployStatus(value); }
        }

        event IVsdDeployableDeployEvent_OnDeployErrorEventHandler IVsdDeployableDeployEvent_Event.OnDeployError
        {
            add { this.add_OnDeployError(value); }
            remove { this.remove_OnDeployError(value); }
        }

        event IVsdDeployableDeployEvent_OnDeployStartEventHandler IVsdDeployableDeployEvent_Event.OnDeployStart
        {
            add { this.add_OnDeployStart(value); }
            remove { this.remove_OnDeployStart(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IVsdDeployableDeployEvent_SinkHelper helper in this.m_aEventSinkHelpers)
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

    [ComEventInterface(typeof(IVsdDeployableValidateEvent), typeof(IVsdDeployableValidateEvent_EventProvider))]
    [ComVisible(false)]
    public interface IVsdDeployableValidateEvent_Event
    {
        event IVsdDeployableValidateEvent_OnValidateEndEventHandler OnValidateEnd;

        event IVsdDeployableValidateEvent_OnValidateErrorEventHandler OnValidateError;

        event IVsdDeployableValidateEvent_OnValidateStartEventHandler OnValidateStart;
    }

    internal sealed partial class IVsdDeployableValidateEvent_EventProvider
    {
        event IVsdDeployableValidateEvent_OnValidateEndEventHandler IVsdDeployableValidateEvent_Event.OnValidateEnd
        {
            add { this.add_OnValidateEnd(value); }
            remove { this.remove_OnValidateEnd(value); }
        }

        event IVsdDeployableValidateEvent_OnValidateErrorEventHandler IVsdDeployableValidateEvent_Event.OnValidateError
        {
            add { this.add_OnValidateError(value); }
            remove { this.remove_OnValidateError(value); }
        }

        event IVsdDeployableValidateEvent_OnValidateStartEventHandler IVsdDeployableValidateEvent_Event.OnValidateStart
        {
            add { this.add_OnValidateStart(value); }
            remove { this.remove_OnValidateStart(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IVsdDeployableValidateEvent_SinkHelper helper in this.m_aEventSinkHelpers)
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

    [ComEventInterface(typeof(IVsdManagedCollectionEvent), typeof(IVsdManagedCollectionEvent_EventProvider))]
    [ComVisible(false)]
    public interface IVsdManagedCollectionEvent_Event
    {
        event IVsdManagedCollectionEvent_OnRemoveObjectEventHandler OnRemoveObject;

        event IVsdManagedCollectionEvent_OnModifyObjectEventHandler OnModifyObject;

        event IVsdManagedCollectionEvent_OnAddObjectEventHandler OnAddObject;
    }

    internal sealed partial class IVsdManagedCollectionEvent_EventProvider
    {
        event IVsdManagedCollectionEvent_OnRemoveObjectEventHandler IVsdManagedCollectionEvent_Event.OnRemoveObject
        {
            add { this.add_OnRemoveObject(value); }
            remove { this.remove_OnRemoveObject(value); }
        }

        event IVsdManagedCollectionEvent_OnModifyObjectEventHandler IVsdManagedCollectionEvent_Event.OnModifyObject
        {
            add { this.add_OnModifyObject(value); }
            remove { this.remove_OnModifyObject(value); }
        }

        event IVsdManagedCollectionEvent_OnAddObjectEventHandler IVsdManagedCollectionEvent_Event.OnAddObject
        {
            add { this.add_OnAddObject(value); }
            remove { this.remove_OnAddObject(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        ~IVsdManagedCollectionEvent_EventProvider()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IVsdManagedCollectionEvent_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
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

    [ComEventInterface(typeof(IVsdObjectChangeEvent), typeof(IVsdObjectChangeEvent_EventProvider))]
    [ComVisible(false)]
    public interface IVsdObjectChangeEvent_Event
    {
        event IVsdObjectChangeEvent_OnAfterObjectChangeEventHandler OnAfterObjectChange;

        event IVsdObjectChangeEvent_OnBeforeObjectChangeEventHandler OnBeforeObjectChange;
    }

    internal sealed partial class IVsdObjectChangeEvent_EventProvider
    {
        event IVsdObjectChangeEvent_OnAfterObjectChangeEventHandler IVsdObjectChangeEvent_Event.OnAfterObjectChange
        {
            add { this.add_OnAfterObjectChange(value); }
            remove { this.remove_OnAfterObjectChange(value); }
        }

        event IVsdObjectChangeEvent_OnBeforeObjectChangeEventHandler IVsdObjectChangeEvent_Event.OnBeforeObjectChange
        {
            add { this.add_OnBeforeObjectChange(value); }
            remove { this.remove_OnBeforeObjectChange(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (IVsdObjectChangeEvent_SinkHelper helper in this.m_aEventSinkHelpers)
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

    public partial class VsdManagedCollectionClass
    {
        public virtual extern event IVsdManagedCollectionEvent_OnRemoveObjectEventHandler OnRemoveObject;

        public virtual extern event IVsdManagedCollectionEvent_OnModifyObjectEventHandler OnModifyObject;

        public virtual extern event IVsdManagedCollectionEvent_OnAddObjectEventHandler OnAddObject;
    }

    // The coclass interfaces carry the Guid of their coclass's default interface.
    [CoClass(typeof(VsdCabBuildManagerClass))]
    public interface VsdCabBuildManager : IVsdCabBuildManager
    {
    }

    [ComImport]
    [CoClass(typeof(VsdCollectionClass))]
    [Guid("4999727C-3D0E-49C3-93F7-85DAA00E6B03")]
    public interface VsdCollection : IVsdCollection
    {
    }

    [ComImport]
    [CoClass(typeof(VsdDeploymentClass))]
    [Guid("F2AE68F4-212A-4572-BB32-CE8E18483FC7")]
    public interface VsdDeployment : IVsdDeployment
    {
    }

    [ComImport]
    [CoClass(typeof(VsdDeploymentPackageClass))]
    [Guid("84AF3E67-7A1C-43A7-A5B8-041D5732045D")]
    public interface VsdDeploymentPackage : IVsdDeploymentPackage
    {
    }

    [ComImport]
    [CoClass(typeof(VsdManagedCollectionClass))]
    [Guid("2011C31C-FD21-40D2-A03F-A13DD8714D79")]
    public interface VsdManagedCollection : IVsdManagedCollection, IVsdManagedCollectionEvent_Event
    {
    }

    [ComImport]
    [CoClass(typeof(VsdMsiBuildManagerClass))]
    [Guid("C2775CF2-F1B9-4E79-89D2-4F616584CE35")]
    public interface VsdMsiBuildManager : IVsdMsiBuildManager
    {
    }

    [ComImport]
    [CoClass(typeof(VsdMsiDatabaseClass))]
    [Guid("19CA3F04-22D2-4EDB-B091-7D98D57D723D")]
    public interface VsdMsiDatabase : IVsdMsiDatabase
    {
    }

    [CoClass(typeof(VsdMsiDeploymentManagerClass))]
    public interface VsdMsiDeploymentManager : IVsdMsiDeploymentManager
    {
    }

    [ComImport]
    [CoClass(typeof(VsdMsiOutputsClass))]
    [Guid("1961C615-5567-45EE-A208-106ECB2FC499")]
    public interface VsdMsiOutputs : IVsdMsiOutputs
    {
    }

    [ComImport]
    [CoClass(typeof(VsdMsiValidationManagerClass))]
    [Guid("71ED36A5-DA89-4B58-A749-17A548CA4211")]
    public interface VsdMsiValidationManager : IVsdMsiValidationManager
    {
    }

    [ComImport]
    [CoClass(typeof(VsdMsmCacheClass))]
    [Guid("EA5D25A0-436D-4022-B88B-B4AE3C0E4BDB")]
    public interface VsdMsmCache : IVsdMsmCache
    {
    }

    [ComImport]
    [CoClass(typeof(VsdPackageManagerClass))]
    [Guid("5343BC30-B24D-42B2-B672-3C6134F03FE6")]
    public interface VsdPackageManager : IVsdPackageManager
    {
    }

    [ComImport]
    [CoClass(typeof(VsdPropertyStreamWrapperClass))]
    [Guid("2DD7D2CA-8772-4436-8483-AF51E4DC18FA")]
    public interface VsdPropertyStreamWrapper : IVsdPropertyStreamWrapper
    {
    }

    [ComImport]
    [CoClass(typeof(VsdTaskListManagerClass))]
    [Guid("07A2B219-E41A-49A2-971A-2DDC9B822415")]
    public interface VsdTaskListManager : IVsdTaskListManager
    {
    }

    // VsdAssemblyBinder has no coclass in the part.
    public interface VsdAssemblyBinder
    {
    }

    // The interfaces that the part names and does not hold; the code gives no Guid or members for
    // them. IVsPropertyStreamOut and IVsTaskList are the part's own copies, as its code places them
    // in this namespace.
    public interface IVsdCabBuildManager
    {
    }

    public interface IVsdMsiDeploymentManager
    {
    }

    public interface IVsdEditorSite
    {
    }

    public interface IVsdPlugInSite
    {
    }

    public interface IVsdPackageStreamAttributes
    {
    }

    public interface IVsdPropertyStreamOut
    {
    }

    public interface IVsPropertyStreamOut
    {
    }

    public interface IVsTaskList
    {
    }
}
