/*
 * Declares managed views of several unmanaged COM interfaces so managed code can call native
 * objects that implement them: a package, a project configuration and its provider, a property
 * input stream, a task item and a task provider. Each interface is IUnknown-based, so a call binds
 * to a vtable slot by its position in the declaration, and the Guid is the identity used when
 * querying an object for that interface. No method preserves its signature, so the runtime turns a
 * failing HRESULT into an exception, and a trailing retval becomes the managed return value.
 */
namespace DeploymentLib
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The runtime maps these seven methods, in this order, to the vtable slots after IUnknown's
    /// three. Adding, removing or reordering a member shifts every later call onto the wrong native
    /// function. In GetPropertyPage the struct is marshaled in both directions, so changes made by
    /// the native side come back to the caller. In CreateTool the Guid is passed by pointer but
    /// only read.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("D4F3F4B1-E900-4E51-ADB3-D532348F83CB")]
    public interface IVsPackage
    {
        
        // Methods:
        
        /// <summary>
        /// Method SetSite
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetSite([In(), MarshalAs(UnmanagedType.Interface)] IServiceProvider pSP);

        /// <summary>
        /// Method QueryClose
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void QueryClose(out int pfCanClose);

        /// <summary>
        /// Method Close
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Close();

        /// <summary>
        /// Method GetAutomationObject
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetAutomationObject([In(), MarshalAs(UnmanagedType.LPWStr)] string pszPropName, [MarshalAs(UnmanagedType.IDispatch)] out object ppDisp);

        /// <summary>
        /// Method CreateTool
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CreateTool([In()] ref Guid rguidPersistenceSlot);

        /// <summary>
        /// Method ResetDefaults
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ResetDefaults([In()] uint grfFlags);

        /// <summary>
        /// Method GetPropertyPage
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetPropertyPage([In()] ref Guid rguidPage, [In(), Out()] ref _VSPROPSHEETPAGE ppage);
    }
    
    /// <summary>
    /// Deriving from IVsCfg gives .NET type compatibility but adds no vtable slots, because a
    /// COM-imported interface lays out only the members it declares itself. Any method the native
    /// interface inherits from its base must therefore be listed here, ahead of the interface's own
    /// methods and in the base's order, for the slots to line up. BStr outputs are copied into
    /// managed strings, and the marshaler frees the native strings.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("2DBDF061-439B-4822-9727-CA3ED918B658")]
    public interface IVsProjectCfg : IVsCfg
    {
        
        // Methods:
        
        /// <summary>
        /// Method get_DisplayName
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_DisplayName([MarshalAs(UnmanagedType.BStr)] out string pbstrDisplayName);

        /// <summary>
        /// Method get_IsDebugOnly
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_IsDebugOnly(out int pfIsDebugOnly);

        /// <summary>
        /// Method get_IsReleaseOnly
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_IsReleaseOnly(out int pfIsReleaseOnly);

        /// <summary>
        /// Method EnumOutputs
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void EnumOutputs([MarshalAs(UnmanagedType.Interface)] out IVsEnumOutputs ppIVsEnumOutputs);

        /// <summary>
        /// Method OpenOutput
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OpenOutput([In(), MarshalAs(UnmanagedType.LPWStr)] string szOutputCanonicalName, [MarshalAs(UnmanagedType.Interface)] out IVsOutput ppIVsOutput);

        /// <summary>
        /// Method get_ProjectCfgProvider
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_ProjectCfgProvider([MarshalAs(UnmanagedType.Interface)] out IVsProjectCfgProvider ppIVsProjectCfgProvider);

        /// <summary>
        /// Method get_BuildableProjectCfg
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_BuildableProjectCfg([MarshalAs(UnmanagedType.Interface)] out IVsBuildableProjectCfg ppIVsBuildableProjectCfg);

        /// <summary>
        /// Method get_CanonicalName
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_CanonicalName([MarshalAs(UnmanagedType.BStr)] out string pbstrCanonicalName);

        /// <summary>
        /// Method get_Platform
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_Platform(out Guid pguidPlatform);

        /// <summary>
        /// Method get_IsPackaged
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_IsPackaged(out int pfIsPackaged);

        /// <summary>
        /// Method get_IsSpecifyingOutputSupported
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_IsSpecifyingOutputSupported(out int pfIsSpecifyingOutputSupported);

        /// <summary>
        /// Method get_TargetCodePage
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_TargetCodePage(out uint puiTargetCodePage);
    }
    
    /// <summary>
    /// The Optional marks on the out parameters of GetCfgs are metadata only, and C# callers must
    /// still supply variables for them. OpenProjectCfg sends its name as a null-terminated UTF-16
    /// string that is only read. The flag from get_UsesIndependentConfigurations comes back as a
    /// plain int.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("803E46E2-6A0D-4D5D-9F84-6CE1248B068D")]
    public interface IVsProjectCfgProvider : IVsCfgProvider
    {
        
        // Methods:
        
        /// <summary>
        /// Method GetCfgs
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetCfgs([In()] uint celt, [In(), Out(), MarshalAs(UnmanagedType.Interface)] ref IVsCfg rgpcfg, [Optional()] out uint pcActual, [Optional()] out uint prgfFlags);

        /// <summary>
        /// Method OpenProjectCfg
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OpenProjectCfg([In(), MarshalAs(UnmanagedType.LPWStr)] string szProjectCfgCanonicalName, [MarshalAs(UnmanagedType.Interface)] out IVsProjectCfg ppIVsProjectCfg);

        /// <summary>
        /// Method get_UsesIndependentConfigurations
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void get_UsesIndependentConfigurations(out int pfUsesIndependentConfigurations);
    }
    
    /// <summary>
    /// Read returns its value as a VARIANT, which the marshaler converts to a managed object of the
    /// matching type. The error log is passed in one direction only, as an interface pointer. The
    /// property type comes back as the enum's underlying integer.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("EC9ABAFB-E744-44B5-8771-0B875EE6FC5C")]
    public interface IVsPropertyStreamIn
    {
        
        // Methods:
        
        /// <summary>
        /// Method Read
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Read([In()] uint cchPropertyName, [In(), Out()] ref ushort szPropertyName, out uint pcchPropertyNameActual, out __VSPROPERTYSTREAMPROPERTYTYPE pvspspt, [MarshalAs(UnmanagedType.Struct)] out object pvarValue, [In(), MarshalAs(UnmanagedType.Interface)] IErrorLog pIErrorLog);

        /// <summary>
        /// Method SkipToEnd
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SkipToEnd();
    }
    
    /// <summary>
    /// Explicit get_/put_ methods are mixed here with read-only properties. On an IUnknown
    /// interface the DispId values play no part in calls. Each property getter takes exactly one
    /// vtable slot at its place in the list, so properties and methods must keep their relative
    /// order.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("0F6D7FB4-2649-4E51-BC20-3698F9F51358")]
    public interface IVsTaskItem
    {
        
        // Methods:
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: ComAliasName("DeploymentLib.VSTASKPRIORITY")]
        VSTASKPRIORITY get_Priority();

        /// <summary>
        /// ComAliasName only records the native alias name, and the enum crosses as its underlying
        /// integer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void put_Priority([In(), ComAliasName("DeploymentLib.VSTASKPRIORITY")] VSTASKPRIORITY tpPriority);

        /// <summary>
        /// The category is returned through the getter's retval, and a failing HRESULT throws
        /// rather than yielding a value.
        /// </summary>
        [DispId(1610678274)]
        _vstaskcategory Category
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610678275)]
        int SubcategoryIndex
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610678276)]
        int ImageListIndex
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Because PreserveSig is off, the int returned here is the native out-parameter, not the
        /// HRESULT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        int get_Checked();

        /// <summary>
        /// The checked state goes in as a plain int, with no conversion to or from bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void put_Checked([In()] int fChecked);

        /// <summary>
        /// The marshaler copies the returned BSTR into a managed string and frees the native copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Text();

        /// <summary>
        /// The marshaler allocates a BSTR for the call and frees it when the call returns, because
        /// the parameter is In-only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void put_Text([In(), MarshalAs(UnmanagedType.BStr)] string bstrName);

        /// <summary>
        /// The document name arrives as a BSTR, which the marshaler copies into a managed string
        /// and then frees.
        /// </summary>
        [DispId(1610678281)]
        string Document
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// Line and Column are plain ints taken from the native retval, with no adjustment made
        /// here.
        /// </summary>
        [DispId(1610678282)]
        int Line
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610678283)]
        int Column
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        [DispId(1610678284)]
        int CanDelete
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// IndexerName gives this indexer's accessor the name get_IsReadOnly, taking a
        /// _vstaskfield. It fills one slot with that argument, and C# callers read it as
        /// item[field].
        /// </summary>
        [System.Runtime.CompilerServices.IndexerNameAttribute("IsReadOnly")]
        [DispId(1610678285)]
        int this[[In()] _vstaskfield field]
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// HasHelp holds one slot ahead of NavigateTo, NavigateToHelp, OnFilterTask and
        /// OnDeleteTask, which follow in that order.
        /// </summary>
        [DispId(1610678286)]
        int HasHelp
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }

        /// <summary>
        /// Method NavigateTo
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void NavigateTo();

        /// <summary>
        /// Method NavigateToHelp
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void NavigateToHelp();

        /// <summary>
        /// Method OnFilterTask
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnFilterTask([In()] int fVisible);

        /// <summary>
        /// Method OnDeleteTask
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnDeleteTask();
    }
    
    /// <summary>
    /// ComConversionLoss marks that part of the native signatures could not be expressed exactly in
    /// these managed declarations. When EnumTaskItems returns the enumerator, it is wrapped in a
    /// runtime-callable wrapper. OnTaskListFinalRelease passes the task list in as an interface
    /// pointer and does not marshal it back.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("6909C6ED-2AF5-4A35-8EA7-E6095A3ECF9E")]
    [ComConversionLoss()]
    public interface IVsTaskProvider
    {
        
        // Methods:
        
        /// <summary>
        /// Method EnumTaskItems
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void EnumTaskItems([MarshalAs(UnmanagedType.Interface)] out IVsEnumTaskItems ppenum);

        /// <summary>
        /// Method SubcategoryList
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SubcategoryList([In()] uint cbstr, [MarshalAs(UnmanagedType.BStr)] out string rgbstr, out uint pcActual);

        /// <summary>
        /// Method ReRegistrationKey
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ReRegistrationKey([MarshalAs(UnmanagedType.BStr)] out string pbstrKey);

        /// <summary>
        /// Method OnTaskListFinalRelease
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnTaskListFinalRelease([In(), MarshalAs(UnmanagedType.Interface)] IVsTaskList pTaskList);
    }
}
