/*
 * Defines managed views of COM interfaces for project builds, configurations, outputs, task items
 * and hierarchies, plus a sink class that receives build events. The sink implements
 * IVsdDeployableBuildEvent by keeping one public delegate field per event; other code assigns
 * these fields, and each callback from the COM side forwards its arguments to the matching
 * delegate when one is set. The ComImport interfaces have no managed bodies: the runtime
 * dispatches each call through the COM vtable in declaration order and converts strings, GUIDs and
 * interface pointers as the marshaling attributes say.
 */
namespace DeploymentLib
{

    /// <summary>
    /// ClassInterfaceType.None means COM clients reach this object only through the event interface
    /// it implements, not through a generated class interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IVsdDeployableBuildEvent_SinkHelper : DeploymentLib.IVsdDeployableBuildEvent
    {
        /// <summary>
        /// A null field means nobody listens for that event. Because the fields are multicast
        /// delegates, combining handlers with += makes one callback reach each of them in order.
        /// </summary>
        public IVsdDeployableBuildEvent_OnBuildEndEventHandler m_OnBuildEndDelegate;
        public IVsdDeployableBuildEvent_OnBuildProgressEventHandler m_OnBuildProgressDelegate;
        public IVsdDeployableBuildEvent_OnBuildStatusEventHandler m_OnBuildStatusDelegate;
        public IVsdDeployableBuildEvent_OnBuildErrorEventHandler m_OnBuildErrorDelegate;
        public IVsdDeployableBuildEvent_OnBuildStartEventHandler m_OnBuildStartDelegate;
        /// <summary>
        /// The cookie is public and starts at 0. No method in this class reads or changes it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// The constructor is internal, so only code in this assembly can create a sink.
        /// </summary>
        internal IVsdDeployableBuildEvent_SinkHelper()
        {
            // These assignments give the same values the fields would have by default, so a new
            // sink starts with cookie 0 and no handlers.
            m_dwCookie = 0;
            m_OnBuildEndDelegate = null;
            m_OnBuildProgressDelegate = null;
            m_OnBuildStatusDelegate = null;
            m_OnBuildErrorDelegate = null;
            m_OnBuildStartDelegate = null;
        }

        public void OnBuildEnd(DeploymentLib.IVsdBuildManager buildManager)
        {
            // The null check lets an event arrive while no handler is attached. Invoking a null
            // delegate would throw a NullReferenceException back across the COM boundary.
            if (m_OnBuildEndDelegate != null)
            {
                m_OnBuildEndDelegate(buildManager);
            }
        }

        /// <summary>
        /// The progress values pass through unchecked. A total of 0, or a current above the total,
        /// reaches the handler unchanged, so any percentage math belongs in the handler.
        /// </summary>
        public void OnBuildProgress(int current, int total)
        {
            if (m_OnBuildProgressDelegate != null)
            {
                m_OnBuildProgressDelegate(current, total);
            }
        }

        /// <summary>
        /// Only this callback and OnBuildError return a value to the caller, through the cancel out
        /// parameter. The other three only notify.
        /// </summary>
        public void OnBuildStatus(DeploymentLib.IVsdBuildManager buildManager, object source, int status, string message, out bool cancel)
        {
            if (m_OnBuildStatusDelegate != null)
            {
                // The COM side passes cancel as out and the handler takes it as out, so a
                // handler must assign it; when no handler is registered cancel comes back false.
                m_OnBuildStatusDelegate(buildManager, source, status, message, out cancel);
            }
            else
            {
                // Out parameters must be assigned on every path. With no handler, false is
                // returned, so the build is never cancelled on the sink's behalf.
                cancel = false;
            }
        }

        /// <summary>
        /// The error details arrive as plain values: a numeric code, a category, a task priority,
        /// the message text and a line number. The sink forwards them to the handler in that same
        /// order.
        /// </summary>
        public void OnBuildError(DeploymentLib.IVsdBuildManager buildManager, object source, int errorCode, int category, DeploymentLib.VSTASKPRIORITY priority, string message, int line, out bool cancel)
        {
            if (m_OnBuildErrorDelegate != null)
            {
                // As with OnBuildStatus, the handler must set cancel, and with no handler it comes
                // back false.
                m_OnBuildErrorDelegate(buildManager, source, errorCode, category, priority, message, line, out cancel);
            }
            else
            {
                cancel = false;
            }
        }

        /// <summary>
        /// OnBuildStart mirrors OnBuildEnd. It forwards only the build manager and does nothing
        /// when no handler is set.
        /// </summary>
        public void OnBuildStart(DeploymentLib.IVsdBuildManager buildManager)
        {
            if (m_OnBuildStartDelegate != null)
            {
                m_OnBuildStartDelegate(buildManager);
            }
        }
    }

    /// <summary>
    /// InterfaceIsIUnknown makes the vtable follow declaration order after the three IUnknown
    /// slots. Reordering, inserting or removing methods in any interface here would send calls to
    /// the wrong native method.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("3127CA40-446E-11CE-8135-00AA004BB851")]
    public interface IErrorLog
    {
        /// <summary>
        /// With InternalCall, the runtime supplies the body through COM interop. The property name
        /// goes out as a null-terminated UTF-16 pointer, and the exception record is passed by
        /// reference with In only, so callee changes are not copied back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddError([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string pszPropName, [System.Runtime.InteropServices.In] ref stdole.EXCEPINFO pExcepInfo);
    }

    /// <summary>
    /// This type sits in this namespace, so an unqualified IServiceProvider here means this COM
    /// interface, not System.IServiceProvider.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("6D5140C1-7436-11CE-8034-00AA006009FA")]
    public interface IServiceProvider
    {
        /// <summary>
        /// Both GUIDs go in by reference. The service comes back as a raw IUnknown object that the
        /// caller must cast to the interface requested through riid.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteQueryService([System.Runtime.InteropServices.In] ref System.Guid guidService, [System.Runtime.InteropServices.In] ref System.Guid riid, [System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] out object ppvObject);
    }

    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("A17326AD-C97B-4278-86E2-72163C4C6A8C")]
    public interface IVsBuildStatusCallback
    {
        /// <summary>
        /// pfContinue is an int used as a flag. It is In/Out, so the callee may change it and the
        /// caller reads the new value after the call. BuildBegin and Tick share this pattern.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BuildBegin([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int pfContinue);

        /// <summary>
        /// fSuccess is also an int flag rather than a bool, matching the native signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BuildEnd([System.Runtime.InteropServices.In] int fSuccess);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Tick([System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int pfContinue);
    }

    /// <summary>
    /// The configuration comes back as an interface pointer marshaled to the IVsProjectCfg type.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("8588E475-BB33-4763-B4BA-0322F839AA3C")]
    public interface IVsBuildableProjectCfg
    {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void get_ProjectCfg([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out DeploymentLib.IVsProjectCfg ppIVsProjectCfg);
    }

    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("B8F932A5-5037-48C9-AB3A-A4ABBA79358B")]
    public interface IVsCfg
    {
        /// <summary>
        /// BStr marshaling turns the returned BSTR into a managed string, and the runtime frees the
        /// native string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void get_DisplayName([System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pbstrDisplayName);

        /// <summary>
        /// These two getters report their answers as int flags through out parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void get_IsDebugOnly([System.Runtime.InteropServices.Out] out int pfIsDebugOnly);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void get_IsReleaseOnly([System.Runtime.InteropServices.Out] out int pfIsReleaseOnly);
    }

    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("EEABD2BE-4F4F-4CCB-86AD-9F469C5C9686")]
    public interface IVsCfgProvider
    {
        /// <summary>
        /// As declared, rgpcfg is a single In/Out interface reference, so the managed side sees one
        /// IVsCfg slot per call, whatever celt says. pcActual and prgfFlags are optional outs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetCfgs([System.Runtime.InteropServices.In] uint celt, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DeploymentLib.IVsCfg rgpcfg, [System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional] out uint pcActual, [System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional] out uint prgfFlags);
    }

    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("0A8AC2FB-87BC-4795-8C8B-47E877F48FE8")]
    public interface IVsEnumOutputs
    {
        /// <summary>
        /// Reset comes first in this enumerator but third in IVsEnumTaskItems. Each order matches
        /// its own vtable, so the two must not be made alike.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reset();

        /// <summary>
        /// Next fills one In/Out interface slot, and the fetched count comes back through an
        /// optional out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Next([System.Runtime.InteropServices.In] uint cElements, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref DeploymentLib.IVsOutput rgpIVsOutput, [System.Runtime.InteropServices.Out, System.Runtime.InteropServices.Optional] out uint pcElementsFetched);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Skip([System.Runtime.InteropServices.In] uint cElements);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Clone([System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out DeploymentLib.IVsEnumOutputs ppIVsEnumOutputs);
    }

    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("66638598-522B-4058-9E65-FAF237700E81")]
    public interface IVsEnumTaskItems
    {
        /// <summary>
        /// Here the element is a pure out and pceltFetched is required, unlike the Next of
        /// IVsEnumOutputs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Next([System.Runtime.InteropServices.In] uint celt, [System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out DeploymentLib.IVsTaskItem rgelt, [System.Runtime.InteropServices.Out] out uint pceltFetched);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Skip([System.Runtime.InteropServices.In] uint celt);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reset();

        /// <summary>
        /// Clone returns a new enumerator of the same interface type through an out interface
        /// pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Clone([System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out DeploymentLib.IVsEnumTaskItems ppenum);
    }

    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("59B2D1D0-5DB0-4F9F-9609-13F0168516D6")]
    public interface IVsHierarchy
    {
        /// <summary>
        /// SetSite takes the namespace's own COM IServiceProvider, and GetSite returns the same
        /// type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetSite([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DeploymentLib.IServiceProvider pSP);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetSite([System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out DeploymentLib.IServiceProvider ppSP);

        /// <summary>
        /// pfCanClose comes back as an int flag, like the other flags in these interfaces.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void QueryClose([System.Runtime.InteropServices.Out] out int pfCanClose);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Close();
    }

    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.Guid("0238DCC5-62D6-4DAC-A977-2C6A36C502F4")]
    public interface IVsOutput
    {
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void get_DisplayName([System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pbstrDisplayName);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void get_CanonicalName([System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pbstrCanonicalName);

        /// <summary>
        /// The source URL, like the display and canonical names, returns as a BSTR converted to a
        /// managed string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void get_DeploySourceURL([System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pbstrDeploySourceURL);

        /// <summary>
        /// The type comes back as a GUID value through an out parameter, not as a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void get_Type([System.Runtime.InteropServices.Out] out System.Guid pguidType);
    }
}
