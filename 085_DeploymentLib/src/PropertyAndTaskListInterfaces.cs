/*
 * Declares COM interfaces that the runtime binds to an external component, so every member call
 * crosses into unmanaged code rather than running any C# here. They cover plug-in type
 * descriptions, named properties, a keyed property stream with a wrapper that builds one, a match
 * filter, task lists with their manager and routing callback, and a validation manager. The Guid
 * on each interface must match the component's registered interface ID, and each DispId must match
 * its dispatch slot. Strings marshal as BSTRs and object arguments as IDispatch pointers.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DeploymentLib
{
    /// <summary>
    /// Read-only descriptive data for a plug-in type. The int properties come back as plain
    /// integers with no further marshaling.
    /// </summary>
    [TypeLibType(4160)]
    [Guid("64381766-E0F6-4762-B630-6D3DB4C16D97")]
    [ComImport]
    public interface IVsdPlugInType
    {
        /// <summary>
        /// Each property's DispId is repeated on its getter, so late-bound and vtable callers
        /// resolve to the same slot.
        /// </summary>
        [DispId(1)]
        string Name
        {
            [DispId(1)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(2)]
        string DisplayName
        {
            [DispId(2)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(3)]
        int LargeIcon
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(3)]
            get;
        }
        [DispId(4)]
        int SmallIcon
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(4)]
            get;
        }
        [DispId(5)]
        string HelpFile
        {
            [DispId(5)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(6)]
        int HelpID
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(6)]
            get;
        }
    }

    /// <summary>
    /// A single name and value pair. Both accessors are getters, so consumers cannot change a
    /// property through this interface.
    /// </summary>
    [TypeLibType(4160)]
    [Guid("4F3DA497-CDFB-4C1E-85E2-B5D40C58B217")]
    [ComImport]
    public interface IVsdProperty
    {
        [DispId(1)]
        string Name
        {
            [DispId(1)]
            [TypeLibFunc(64)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// UnmanagedType.Struct on an object return marshals a COM VARIANT, so the managed type of
        /// Value depends on what the component stores.
        /// </summary>
        [DispId(2)]
        object Value
        {
            [DispId(2)]
            [TypeLibFunc(64)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
        }
    }

    /// <summary>
    /// Property stream that callers can both enumerate and use as a keyed store of objects.
    /// </summary>
    [TypeLibType(4160)]
    [Guid("25B89DD3-AB9B-4CC8-BA37-42C4AF94B645")]
    [ComImport]
    public interface IVsdPropertyStreamIn : System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM enumerator slot. The custom marshaler turns the returned
        /// IEnumVARIANT into a .NET IEnumerator, which is what lets foreach work over the stream,
        /// and `new` replaces the inherited IEnumerable method with this marshaled one.
        /// </summary>
        [TypeLibFunc(64)]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(
            UnmanagedType.CustomMarshaler,
            MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SkipToEnd();
        /// <summary>
        /// The object goes across as IDispatch, so it must be exposable to COM through that
        /// interface. GetObject takes the same string key.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64)]
        void AddObject([In] [MarshalAs(UnmanagedType.BStr)] string Key, [In] [MarshalAs(UnmanagedType.IDispatch)] object Object);
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object GetObject([In] [MarshalAs(UnmanagedType.BStr)] string Key);
        [TypeLibFunc(64)]
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetRootFolder();
        /// <summary>
        /// UnmanagedType.Error treats the int as an HRESULT, and the getter and setter share DispId
        /// 5 as the property get and put.
        /// </summary>
        [DispId(5)]
        int StreamInStatus
        {
            [TypeLibFunc(64)]
            [DispId(5)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Error)]
            get;
            [TypeLibFunc(64)]
            [DispId(5)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Error)]
            set;
        }
    }

    /// <summary>
    /// Turns IVsPropertyStreamIn and IVsPropertyStreamOut instances into their IVsd counterparts.
    /// Only the stream-in factory takes a root folder string.
    /// </summary>
    [TypeLibType(4160)]
    [Guid("2DD7D2CA-8772-4436-8483-AF51E4DC18FA")]
    [ComImport]
    public interface IVsdPropertyStreamWrapper
    {
        [DispId(1)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IVsdPropertyStreamIn CreateStreamIn([In] [MarshalAs(UnmanagedType.Interface)] IVsPropertyStreamIn StreamIn, [In] [MarshalAs(UnmanagedType.BStr)] string RootFolder);
        [TypeLibFunc(64)]
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IVsdPropertyStreamOut CreateStreamOut([In] [MarshalAs(UnmanagedType.Interface)] IVsPropertyStreamOut StreamOut);
    }

    /// <summary>
    /// DefaultMember together with DispId 0, the COM default-value slot, makes Matches the member a
    /// late-bound caller reaches by invoking the filter object itself.
    /// </summary>
    [TypeLibType(4160)]
    [Guid("41CCF245-4B59-447E-833B-9FB96DE6A225")]
    [DefaultMember("Matches")]
    [ComImport]
    public interface IVsdSubsetFilter
    {
        [DispId(0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Matches([In] [MarshalAs(UnmanagedType.IDispatch)] object Object);
    }

    /// <summary>
    /// Adds, updates and removes task entries. AddTaskItem and SetTaskItem take the same ten
    /// arguments in the same order.
    /// </summary>
    [TypeLibType(4160)]
    [Guid("D281B327-6FFD-4052-AF86-A4D2C88CA5D6")]
    [ComImport]
    public interface IVsdTaskList
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void SetRoutingCallback([In] [MarshalAs(UnmanagedType.Interface)] IVsdTaskListRoutingCallback RoutingCallback);
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddTaskItem([In] [MarshalAs(UnmanagedType.BStr)] string CanonicalName, [In] vsdTaskAttributes TaskAttributes, [In] _vstaskcategory TaskCategory, [In] int bmpIndex, [In] [ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In] [MarshalAs(UnmanagedType.IDispatch)] object Object, [In] int dsipid, [In] int ErrorCode, [In] [MarshalAs(UnmanagedType.BStr)] string Message, [In] int lHelpContext);
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetTaskItem([In] [MarshalAs(UnmanagedType.BStr)] string CanonicalName, [In] vsdTaskAttributes TaskAttributes, [In] _vstaskcategory TaskCategory, [In] int bmpIndex, [In] [ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In] [MarshalAs(UnmanagedType.IDispatch)] object Object, [In] int dsipid, [In] int ErrorCode, [In] [MarshalAs(UnmanagedType.BStr)] string Message, [In] int lHelpContext);
        /// <summary>
        /// Removal is selected by object, dispatch ID and error code rather than by the canonical
        /// name used when adding.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveTasks([In] [MarshalAs(UnmanagedType.IDispatch)] object Object, [In] int dispid, [In] int ErrorCode);
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveAll();
    }

    [TypeLibType(4160)]
    [Guid("07A2B219-E41A-49A2-971A-2DDC9B822415")]
    [ComImport]
    public interface IVsdTaskListManager
    {
        /// <summary>
        /// The new list comes back through an out parameter, not a return value, so callers must
        /// declare a variable to receive it.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CreateTaskList([Out] [MarshalAs(UnmanagedType.Interface)] out IVsdTaskList TaskList);
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Close();
    }

    /// <summary>
    /// Implemented by whoever receives routed task items after being passed to
    /// IVsdTaskList.SetRoutingCallback.
    /// </summary>
    [TypeLibType(4160)]
    [Guid("FB9AC01B-926B-420A-AA8A-90DB061C1F44")]
    [ComImport]
    public interface IVsdTaskListRoutingCallback
    {
        /// <summary>
        /// Same fields as AddTaskItem except that it has no help context, and the error arrives as
        /// an HRESULT (hrIn) instead of a plain int.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RouteTaskListItem([In] [MarshalAs(UnmanagedType.BStr)] string CanonicalName, [In] vsdTaskAttributes TaskAttributes, [In] _vstaskcategory Category, [In] int lBmpIndex, [In] [ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY Priority, [In] [MarshalAs(UnmanagedType.IDispatch)] object Object, [In] int dispid, [In] [MarshalAs(UnmanagedType.Error)] int hrIn, [In] [MarshalAs(UnmanagedType.BStr)] string Message);
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetTaskListItemFileName([Out] [MarshalAs(UnmanagedType.BStr)] out string pbstrFileName);
    }

    /// <summary>
    /// Control surface for a validation run. Nothing in the interface itself enforces calling
    /// SetDeployable before Start or any order among the run controls.
    /// </summary>
    [TypeLibType(4160)]
    [Guid("7D421C1C-6722-4F3F-A8D2-2C70622A5A5A")]
    [ComImport]
    public interface IVsdValidationManager
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetDeployable([In] [MarshalAs(UnmanagedType.Interface)] IVsdDeployable Deployable);
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Start();
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Stop();
        [DispId(4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Cancel();
        [DispId(5)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Suspend();
        [DispId(6)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Resume();
    }

    /// <summary>
    /// The members take the implicit values 0, 1 and 2, and those integers are what cross the COM
    /// boundary, so reordering or inserting members changes the meaning of values already
    /// exchanged.
    /// </summary>
    [Guid("E323C22C-55B2-11D3-9479-00C04F683646")]
    public enum VSTASKPRIORITY
    {
        /// <summary>
        /// Value 0. A smaller number means a higher priority.
        /// </summary>
        TP_HIGH,
        TP_NORMAL,
        /// <summary>
        /// Value 2, the lowest priority.
        /// </summary>
        TP_LOW,
    }
}
