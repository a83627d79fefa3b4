/*
 * Declares managed views of COM interfaces for reporting a component's build, deploy and validate
 * phases, plus the deployment, manager, template and type interfaces those reports refer to. Each
 * phase comes as a trio. The first is a sink interface with On methods. The second is a set of
 * delegates that copy those signatures. The third is a Fire interface with explicit DispIds whose
 * methods take the same arguments. No interface member has a managed body, so each call is
 * forwarded to the COM object behind the reference, and every shape here must match the native
 * type library.
 */
namespace DeploymentLib
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    /// <summary>
    /// Flags 4352 are TypeLibTypeFlags.FDispatchable plus FOleAutomation. With no InterfaceType
    /// attribute the runtime treats a ComImport interface as dual, so early-bound calls go through
    /// vtable slots in declaration order. Inserting, removing or reordering members shifts every
    /// later slot and sends calls to the wrong native method.
    /// </summary>
    [ComImport,
     TypeLibType((short) 4352),
     Guid("C42C52BD-B1AC-4FD0-8851-68716293B092")]
    public interface IVsdDeployableBuildEvent
    {
        /// <summary>
        /// An InternalCall method with no body is how an imported COM method is declared. Because
        /// PreserveSig is absent, a failing HRESULT from the native side reaches managed code as an
        /// exception rather than a return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnBuildStart([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager);
        /// <summary>
        /// Strings travel as BSTR and EventObject as an IDispatch pointer. ComAliasName on Priority
        /// only records the type library's alias name. The callee writes Continue, and the caller
        /// reads it after the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnBuildError([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] int Error, [In, ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In] int lHelpContext, out bool Continue);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnBuildStatus([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In, MarshalAs(UnmanagedType.BStr)] string Message, out bool Continue);
        /// <summary>
        /// Progress is passed as two plain ints with no manager argument, unlike the other four
        /// members of this sink.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnBuildProgress([In] int lProgress, [In] int lTotal);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnBuildEnd([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager);
    }

    /// <summary>
    /// These delegates are hidden from COM. Each one copies a single sink method's parameter list
    /// and marshaling attributes, so a managed handler with a matching signature can be bound to
    /// it. They appear alphabetically rather than in call order, and their order has no layout
    /// meaning.
    /// </summary>
    [ComVisible(false)]
    public delegate void IVsdDeployableBuildEvent_OnBuildEndEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager);

    [ComVisible(false)]
    public delegate void IVsdDeployableBuildEvent_OnBuildErrorEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] int Error, [In, ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In] int lHelpContext, out bool Continue);

    [ComVisible(false)]
    public delegate void IVsdDeployableBuildEvent_OnBuildProgressEventHandler([In] int lProgress, [In] int lTotal);

    [ComVisible(false)]
    public delegate void IVsdDeployableBuildEvent_OnBuildStartEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager);

    [ComVisible(false)]
    public delegate void IVsdDeployableBuildEvent_OnBuildStatusEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In, MarshalAs(UnmanagedType.BStr)] string Message, out bool Continue);

    /// <summary>
    /// Flags 4176 are FDispatchable, FDual and FHidden. The DispIds 1 to 5 follow the sink's method
    /// order and are what late-bound IDispatch callers use. Changing a DispId therefore breaks
    /// scripted callers even when early-bound calls still work.
    /// </summary>
    [ComImport, TypeLibType((short) 4176), Guid("1153DC18-CE54-4B8D-A344-2B8C6F40B8C4")]
    public interface IVsdDeployableBuildFireEvent
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall)]
        void FireOnBuildStart([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        void FireOnBuildError([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] int Error, [In, ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In] int lHelpContext, out bool Continue);
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
        void FireOnBuildStatus([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In, MarshalAs(UnmanagedType.BStr)] string Message, out bool Continue);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        void FireOnBuildProgress([In] int lProgress, [In] int lTotal);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)]
        void FireOnBuildEnd([In, MarshalAs(UnmanagedType.Interface)] IVsdBuildManager BuildManager);
    }

    /// <summary>
    /// The deploy sink has four members and no progress callback. The same vtable ordering rule as
    /// the build sink applies.
    /// </summary>
    [ComImport, TypeLibType((short) 4352), Guid("3947622C-B095-4B20-A8E4-8961E66786D3")]
    public interface IVsdDeployableDeployEvent
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDeployStart([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager);
        /// <summary>
        /// The help context parameter is named HelpContext here and lHelpContext in the build and
        /// validate interfaces. Parameter names do not affect marshaling, so both are the same int
        /// in the same position.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDeployError([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] int Error, [In, ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In] int HelpContext, out bool Continue);
        /// <summary>
        /// The string is named DisplayName here but Message in FireOnDeployStatus. Both pass one
        /// BSTR in the fourth position, so the two calls line up.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDeployStatus([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In, MarshalAs(UnmanagedType.BStr)] string DisplayName, out bool Continue);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDeployEnd([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager);
    }

    /// <summary>
    /// These delegates mirror the four deploy sink methods one for one, including the out bool on
    /// the error and status signatures.
    /// </summary>
    [ComVisible(false)]
    public delegate void IVsdDeployableDeployEvent_OnDeployEndEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager);

    [ComVisible(false)]
    public delegate void IVsdDeployableDeployEvent_OnDeployErrorEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] int Error, [In, ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In] int HelpContext, out bool Continue);

    [ComVisible(false)]
    public delegate void IVsdDeployableDeployEvent_OnDeployStartEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager);

    [ComVisible(false)]
    public delegate void IVsdDeployableDeployEvent_OnDeployStatusEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In, MarshalAs(UnmanagedType.BStr)] string DisplayName, out bool Continue);

    /// <summary>
    /// This interface mirrors the deploy sink with DispIds 1 to 4. The numbering has no gap where
    /// the build interface has its progress method.
    /// </summary>
    [ComImport, Guid("98E0C10E-7004-46E2-9C41-7EED8E604975"), TypeLibType((short) 4176)]
    public interface IVsdDeployableDeployFireEvent
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall)]
        void FireOnDeployStart([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
        void FireOnDeployError([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] int Error, [In, ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In] int HelpContext, out bool Continue);
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
        void FireOnDeployStatus([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In, MarshalAs(UnmanagedType.BStr)] string Message, out bool Continue);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall)]
        void FireOnDeployEnd([In, MarshalAs(UnmanagedType.Interface)] IVsdDeploymentManager DeploymentManager);
    }

    /// <summary>
    /// The template exposes its deployable in two ways: as a read-only property with DispId 1, and
    /// through the separate SetDeployable method with DispId 2. Assigning to the property will not
    /// compile, so changing the deployable must go through SetDeployable.
    /// </summary>
    [ComImport, TypeLibType((short) 4176), Guid("C9D246A1-6294-4D86-A37E-35A3FA67CCE6")]
    public interface IVsdDeployableTemplate
    {
        [DispId(1)]
        IVsdDeployable Deployable
        {
            [DispId(1), MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        void SetDeployable([In, MarshalAs(UnmanagedType.Interface)] IVsdDeployable Deployable);
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
        void Apply();
    }

    /// <summary>
    /// Flags 4160 are FDispatchable and FDual, without FHidden. DefaultMember together with DispId
    /// 0 (DISPID_VALUE) makes TypeID the default value. Late-bound code that reads the object
    /// without naming a member therefore gets TypeID.
    /// </summary>
    [ComImport, TypeLibType((short) 4160), Guid("633A5A19-A5C2-4303-9492-C225651A5863"), DefaultMember("TypeID")]
    public interface IVsdDeployableType
    {
        [DispId(0)]
        string TypeID
        {
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(0), MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        [DispId(1)]
        string DisplayName
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        /// <summary>
        /// LargeIcon and SmallIcon come back as plain ints, and nothing in this interface gives
        /// them a unit or meaning.
        /// </summary>
        [DispId(2)]
        int LargeIcon
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
            get;
        }
        [DispId(3)]
        int SmallIcon
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
            get;
        }
        /// <summary>
        /// HelpFile is a BSTR and HelpID an int. They are separate getters with consecutive DispIds
        /// 4 and 5.
        /// </summary>
        [DispId(4)]
        string HelpFile
        {
            [DispId(4), MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(5)]
        int HelpID
        {
            [DispId(5), MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        /// <summary>
        /// PlugIns returns a collection interface pointer rather than an array, marshaled as a
        /// plain interface.
        /// </summary>
        [DispId(6)]
        IVsdCollectionSubset PlugIns
        {
            [MethodImpl(MethodImplOptions.InternalCall), DispId(6)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
    }

    /// <summary>
    /// The validate sink has only three members: start, error and end. It has no status or progress
    /// callback, so a status handler cannot be attached to this phase.
    /// </summary>
    [ComImport, TypeLibType((short) 4352), Guid("803A4601-9127-47A8-84D3-8D6A2BFF0CF5")]
    public interface IVsdDeployableValidateEvent
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnValidateStart([In, MarshalAs(UnmanagedType.Interface)] IVsdValidationManager ValidationManager);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnValidateError([In, MarshalAs(UnmanagedType.Interface)] IVsdValidationManager ValidationManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] int Error, [In, ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In] int lHelpContext, out bool Continue);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnValidateEnd([In, MarshalAs(UnmanagedType.Interface)] IVsdValidationManager ValidationManager);
    }

    /// <summary>
    /// These delegates mirror the three validate sink methods, with the error handler keeping the
    /// out bool Continue.
    /// </summary>
    [ComVisible(false)]
    public delegate void IVsdDeployableValidateEvent_OnValidateEndEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdValidationManager ValidationManager);

    [ComVisible(false)]
    public delegate void IVsdDeployableValidateEvent_OnValidateErrorEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdValidationManager ValidationManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] int Error, [In, ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In] int lHelpContext, out bool Continue);

    [ComVisible(false)]
    public delegate void IVsdDeployableValidateEvent_OnValidateStartEventHandler([In, MarshalAs(UnmanagedType.Interface)] IVsdValidationManager ValidationManager);

    /// <summary>
    /// DispIds 1 to 3 follow the validate sink's order of start, error and end.
    /// </summary>
    [ComImport, Guid("0D8B5D3D-C98C-4957-BC40-B9C57A2BC294"), TypeLibType((short) 4176)]
    public interface IVsdDeployableValidateFireEvent
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        void FireOnValidateStart([In, MarshalAs(UnmanagedType.Interface)] IVsdValidationManager ValidationManager);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
        void FireOnValidateError([In, MarshalAs(UnmanagedType.Interface)] IVsdValidationManager ValidationManager, [In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] int Error, [In, ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In] int lHelpContext, out bool Continue);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        void FireOnValidateEnd([In, MarshalAs(UnmanagedType.Interface)] IVsdValidationManager ValidationManager);
    }

    /// <summary>
    /// CreateDeployable is the only member and carries DispId 2. No member here holds DispId 1, so
    /// late-bound callers must use 2. The ID string goes in as a BSTR, and an interface pointer
    /// comes back.
    /// </summary>
    [ComImport, Guid("F2AE68F4-212A-4572-BB32-CE8E18483FC7"), TypeLibType((short) 4160)]
    public interface IVsdDeployment
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IVsdDeployable CreateDeployable([In, MarshalAs(UnmanagedType.BStr)] string DeployableID);
    }

    /// <summary>
    /// Every deploy sink and Fire method takes this interface as its first argument. Flags 4160
    /// mark it dispatchable and dual, so both vtable order and DispIds 1 to 4 must stay as
    /// declared.
    /// </summary>
    [ComImport, Guid("1887920B-3348-41A9-828B-D621B1603EEE"), TypeLibType((short) 4160)]
    public interface IVsdDeploymentManager
    {
        /// <summary>
        /// Deploy is the only member that takes an argument, an interface pointer to the
        /// deployable. None of the four methods returns a value, so a failure can only surface as
        /// an exception from the HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(1)]
        void Deploy([In, MarshalAs(UnmanagedType.Interface)] IVsdDeployable Deployable);
        /// <summary>
        /// Rollback, Commit and Cancel take no arguments. Their relative order fixes their vtable
        /// slots, so moving one changes which native method a call reaches.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall)]
        void Rollback();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        void Commit();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        void Cancel();
    }
}
