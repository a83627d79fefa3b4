/*
 * Declares managed bindings for COM components of a deployment library: coclass wrappers whose
 * methods have no managed body, plus the struct and enums passed through them. Each class is
 * marked ComImport with a fixed GUID, so creating one activates that COM class, and each extern
 * InternalCall method is routed by the runtime to the COM object instead of running as C#. Strings
 * cross as BSTR and objects as COM interface pointers, as the MarshalAs attributes state. Enum
 * numbers and the struct's field order are part of that binary contract, so both sides must agree
 * on them exactly.
 */
namespace DeploymentLib {
    
    
    /// <summary>
    /// ClassInterface value 0 is ClassInterfaceType.None, so no class interface is generated and
    /// callers reach the object only through the interfaces listed. TypeLibType value 2 is the
    /// FCanCreate flag, which marks the class as creatable. One instance implements validation, MSI
    /// validation and object-change notification, so the same object can be passed wherever any of
    /// those interfaces is expected.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A7A7A154-8FB6-4A17-AA1E-D8A449ED1DBC")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    public class VsdMsiValidationManagerClass : IVsdMsiValidationManager, VsdMsiValidationManager, IVsdValidationManager, IVsdObjectChangeEvent {
        
        /// <summary>
        /// DispId 4 is the identifier that late-bound IDispatch callers use for this member, so
        /// changing it would send those calls to a different member. The method takes a
        /// vsdMsiCategory and a BSTR and returns the COM object's bool answer unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual bool ValidateCategory([System.Runtime.InteropServices.In()] vsdMsiCategory Category, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// Same input shape as ValidateCategory but with no category argument, and the result comes
        /// back as an int rather than a bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual int ValidateCodePage([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// Without a DispId attribute, this member is bound only through the interface it
        /// implements. The deployable is marshalled as a COM interface pointer
        /// (UnmanagedType.Interface).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void SetDeployable([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IVsdDeployable Deployable);
        
        /// <summary>
        /// Takes no arguments and returns nothing. A failing HRESULT from the COM object is raised
        /// as a managed exception, because these signatures do not preserve the HRESULT.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Start();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Stop();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Cancel();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Suspend();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Resume();
        
        /// <summary>
        /// EventObject is marshalled as IDispatch, so the object passed in must be reachable
        /// through that interface. ID and Rollback only go in. Continue is written by the COM side,
        /// and the caller reads it after the call returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void OnBeforeObjectChange([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object EventObject, [System.Runtime.InteropServices.In()] int ID, [System.Runtime.InteropServices.In()] bool Rollback, out bool Continue);
        
        /// <summary>
        /// Gets the same event object and ID as OnBeforeObjectChange, but it has no rollback flag
        /// and gives nothing back to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void OnAfterObjectChange([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object EventObject, [System.Runtime.InteropServices.In()] int ID);
    }
    
    /// <summary>
    /// Sequential layout keeps the fields in the order declared, with default alignment, so the
    /// struct mirrors an unmanaged record field by field. Reordering, adding or retyping any field
    /// shifts every later offset. For example, dwSize is at 0, dwFlags at 4, hInstance at 8 and
    /// wTemplateId at 12.
    /// </summary>
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential)]
    public struct _VSPROPSHEETPAGE {
        
        public uint dwSize;
        
        public uint dwFlags;
        
        /// <summary>
        /// Declared as uint, so this field always takes four bytes, while the IntPtr fields below
        /// change width with the process.
        /// </summary>
        public uint hInstance;
        
        /// <summary>
        /// This ushort takes only two bytes, so two bytes of padding follow it and dwTemplateSize
        /// lands at offset 16. pTemplate then starts at 20 in a 32-bit process and at 24 in a
        /// 64-bit one.
        /// </summary>
        public ushort wTemplateId;
        
        public uint dwTemplateSize;
        
        /// <summary>
        /// ComConversionLoss marks that the pointer's target type is not described in managed code.
        /// The field carries a raw address, and nothing it points to is marshalled automatically.
        /// </summary>
        [System.Runtime.InteropServices.ComConversionLossAttribute()]
        public System.IntPtr pTemplate;
        
        /// <summary>
        /// Callback addresses are stored as uint, like hInstance, not as IntPtr.
        /// </summary>
        public uint pfnDlgProc;
        
        public int lParam;
        
        public uint pfnCallback;
        
        /// <summary>
        /// A raw pointer, like pTemplate, so its width and alignment depend on the process bitness.
        /// </summary>
        [System.Runtime.InteropServices.ComConversionLossAttribute()]
        public System.IntPtr pcRefParent;
        
        public uint dwReserved;
    }
    
    /// <summary>
    /// Values start at 1, so default(__VSPROPERTYSTREAMPROPERTYTYPE), which is 0, names neither
    /// member.
    /// </summary>
    public enum __VSPROPERTYSTREAMPROPERTYTYPE : int {
        
        VSPSPT_SIMPLE = 1,
        
        VSPSPT_PROPERTY_SECTION = 2,
    }
    
    /// <summary>
    /// CAT_ALL is 1 and the other categories are spaced by ten, from 10 to 70. These numbers are
    /// shared with unmanaged code as plain ints, so a new member needs an agreed value rather than
    /// the next free integer.
    /// </summary>
    public enum _vstaskcategory : int {
        
        CAT_ALL = 1,
        
        CAT_BUILDCOMPILE = 10,
        
        CAT_COMMENTS = 20,
        
        CAT_CODESENSE = 30,
        
        CAT_SHORTCUTS = 40,
        
        CAT_USER = 50,
        
        CAT_MISC = 60,
        
        CAT_HTML = 70,
    }
    
    /// <summary>
    /// The eleven members run without gaps from 0 to 10, so the names and numbers map one to one in
    /// declaration order.
    /// </summary>
    public enum _vstaskfield : int {
        
        FLD_PRIORITY = 0,
        
        FLD_CATEGORY = 1,
        
        FLD_SUBCATEGORY = 2,
        
        FLD_BITMAP = 3,
        
        FLD_CHECKED = 4,
        
        FLD_DESCRIPTION = 5,
        
        FLD_FILE = 6,
        
        FLD_LINE = 7,
        
        FLD_COLUMN = 8,
        
        FLD_CUSTOM = 9,
        
        FLD_PROVIDERKNOWSORDER = 10,
    }
    
    /// <summary>
    /// TP_HIGH is 0, so an unset or default priority reads as TP_HIGH, not TP_NORMAL.
    /// </summary>
    public enum _vstaskpriority : int {
        
        TP_HIGH = 0,
        
        TP_NORMAL = 1,
        
        TP_LOW = 2,
    }
    
    /// <summary>
    /// The Guid attribute gives this enum a fixed identity for COM. vsdcoNone is 1, not 0, so a
    /// zero-initialised field holds no defined option.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("3ABE8BAE-3319-4B9C-BA48-C1BEFE9FB765")]
    public enum vsdCompressionOptimization : int {
        
        vsdcoNone = 1,
        
        vsdcoOptimizeForSpeed = 2,
        
        vsdcoOptimizeForSize = 3,
    }
    
    /// <summary>
    /// There are 26 members numbered 0 to 25, and this is the category type taken by
    /// ValidateCategory. A default value is vsdmcIdentifier, and any int outside 0 to 25 still
    /// converts but names no member.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("189C7A68-E92B-4656-A31C-BAD54CF6AF35")]
    public enum vsdMsiCategory : int {
        
        vsdmcIdentifier = 0,
        
        vsdmcFilename = 1,
        
        vsdmcVersion = 2,
        
        vsdmcLanguage = 3,
        
        vsdmcText = 4,
        
        vsdmcGuid = 5,
        
        vsdmcCondition = 6,
        
        vsdmcProperty = 7,
        
        vsdmcFormatted = 8,
        
        vsdmcRegPath = 9,
        
        vsdmcShortFilename = 10,
        
        vsdmcLongFilename = 11,
        
        vsdmcExtension = 12,
        
        vsdmcLongFullPathName = 13,
        
        vsdmcHttpURL = 14,
        
        vsdmcMIME = 15,
        
        vsdmcProductVersion = 16,
        
        vsdmcNonEmptyText = 17,
        
        vsdmcNonEmptyCondition = 18,
        
        vsdmcNonEmptyFormatted = 19,
        
        vsdmcBinArray = 20,
        
        vsdmcAscii = 21,
        
        vsdmcNonEmptyName = 22,
        
        vsdmcVirtualDirectory = 23,
        
        vsdmcModuleSignature = 24,
        
        vsdmcSupportedRuntimes = 25,
    }
    
    /// <summary>
    /// Numbered 0 to 4, so a default-initialised mode is vsddmOpenReadOnly.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("56EE7948-49DD-4C64-9108-77D2C7250A7D")]
    public enum vsdMsiDatabaseMode : int {
        
        vsddmOpenReadOnly = 0,
        
        vsddmOpenTransact = 1,
        
        vsddmOpenDirect = 2,
        
        vsddmCreate = 3,
        
        vsddmCreateDirect = 4,
    }
    
    /// <summary>
    /// Numbered from 1 to 3, so 0 is not a valid type.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("AE84A336-E1D9-4E38-A799-C159480308F1")]
    public enum vsdMsiType : int {
        
        vsdmtInstaller = 1,
        
        vsdmtModule = 2,
        
        vsdmtLinkInstaller = 3,
    }
    
    /// <summary>
    /// There are seven button sets numbered 1 to 7; a zero value names none of them.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("0B8668C1-9476-4DB1-AEC4-4B4D4A058A60")]
    public enum vsdOleMsgButton : int {
        
        vsdmbOK = 1,
        
        vsdmbOKCANCEL = 2,
        
        vsdmbABORTRETRYIGNORE = 3,
        
        vsdmbYESNOCANCEL = 4,
        
        vsdmbYESNO = 5,
        
        vsdmbRETRYCANCEL = 6,
        
        vsdmbYESALLNOCANCEL = 7,
    }
    
    /// <summary>
    /// Positions are one-based: vsdmdbFirst is 1 and vsdmdbFourth is 4.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("47B0B4E9-7BA6-468A-BCA6-988D2FE02B33")]
    public enum vsdOleMsgDefButton : int {
        
        vsdmdbFirst = 1,
        
        vsdmdbSecond = 2,
        
        vsdmdbThird = 3,
        
        vsdmdbFourth = 4,
    }
    
    /// <summary>
    /// Numbered 1 to 5, with vsdmiNOICON at 1 rather than 0.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("09271393-51A2-40A1-B109-A3DF9D76808D")]
    public enum vsdOleMsgIcon : int {
        
        vsdmiNOICON = 1,
        
        vsdmiCRITICAL = 2,
        
        vsdmiQUERY = 3,
        
        vsdmiWARNING = 4,
        
        vsdmiINFO = 5,
    }
    
    /// <summary>
    /// Only two values, 1 and 2; the enum default of 0 matches neither.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C5976B8E-0817-4166-8829-ABA486331B6A")]
    public enum vsdPackageAs : int {
        
        vsdpaDefault = 1,
        
        vsdpaLoose = 2,
    }
    
    /// <summary>
    /// Numbered 1 to 4, so each packaging choice has a nonzero value.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("50C17492-3F49-480C-8A0C-DE8DDAEA49DE")]
    public enum vsdPackageFilesAs : int {
        
        vsdpfUncompressed = 1,
        
        vsdpfCompressedInSetup = 2,
        
        vsdpfCompressedInCabinetFiles = 3,
        
        vsdpfCompressedInSingleCabinetFile = 4,
    }
    
    /// <summary>
    /// Numbered 1 to 3, again leaving 0 without a member.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F7C14FE5-425E-4CC3-943F-7F0D15D0DBA8")]
    public enum vsdPackageType : int {
        
        vsdptNormal = 1,
        
        vsdptSingleCabinet = 2,
        
        vsdptMultipleCabinets = 3,
    }
    
    /// <summary>
    /// The only member is vsdtaCanDelete with value 1, and the enum carries no Flags attribute.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("CC5148E6-7CB3-4712-9698-7840187D3A9A")]
    public enum vsdTaskAttributes : int {
        
        vsdtaCanDelete = 1,
    }
}

namespace DeploymentLib {
    
    
    /// <summary>
    /// This is a creatable COM class with no class interface, like the validation manager. Its
    /// dispatch ids run from 4 to 9 and then 11, so they are fixed per member and are not
    /// positions.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("722B3ADC-3BAA-4EFC-8AF7-EA463AC2FC0B")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    public class VsdMsmCacheClass : IVsdMsmCache, VsdMsmCache {
        
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void SetCacheFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Val);
        
        /// <summary>
        /// Results come back only through the out parameters. The requested version goes in as two
        /// uint parts, MSVersion and LSVersion, and the found version returns in the same split
        /// form, together with the module path, signature and language.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void FindModuleFromFileInfo([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string File, [System.Runtime.InteropServices.In()] int SearchFlags, [System.Runtime.InteropServices.In()] ushort language, [System.Runtime.InteropServices.In()] uint MSVersion, [System.Runtime.InteropServices.In()] uint LSVersion, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string ModulePath, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string ModuleSignature, out ushort FoundLanguage, out uint FoundMSVersion, out uint FoundLSVersion);
        
        /// <summary>
        /// Unlike the file-info lookup, this method takes the language as int and the version as a
        /// BSTR. It also returns the signature before the path, so positional callers must not swap
        /// the two.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void FindModuleFromAssemblyInfo([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrAssemblyName, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrOriginator, [System.Runtime.InteropServices.In()] int lSearchFlags, [System.Runtime.InteropServices.In()] int dwLanguage, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrVersion, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pbstrModuleSignature, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pbstrModulePath);
        
        /// <summary>
        /// Takes a module signature and returns only the path plus the found language and version
        /// parts. No signature comes back because one was supplied.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void FindModuleFromMsmInfo([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ModuleSignatrure, [System.Runtime.InteropServices.In()] int SearchFlags, [System.Runtime.InteropServices.In()] ushort language, [System.Runtime.InteropServices.In()] uint MSVersion, [System.Runtime.InteropServices.In()] uint LSVersion, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string ModulePath, out ushort FoundLanguage, out uint FoundMSVersion, out uint FoundLSVersion);
        
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Refresh();
        
        /// <summary>
        /// ExclusionObject is marshalled as IUnknown, so any COM-visible object is accepted without
        /// a specific interface being required.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void SetExclusion([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] object ExclusionObject);
        
        /// <summary>
        /// Found reports the outcome through a bool rather than an exception. The language and
        /// version outputs are set alongside it by the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void FindModuleFromPathInfo([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ModulePath, out bool Found, out ushort FoundLanguage, out uint FoundMSVersion, out uint FoundLSVersion);
    }
    
    /// <summary>
    /// The dispatch ids 16 to 19 are fixed values that late-bound callers use for Package, Cancel,
    /// Clean and Close.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B3B1C7FD-1583-45E3-8D6E-C0C6F37DC72C")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    public class VsdPackageManagerClass : IVsdPackageManager, VsdPackageManager {
        
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Package();
        
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Cancel();
        
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Clean();
        
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Close();
    }
}

namespace DeploymentLib {
    
    
    /// <summary>
    /// Each method takes a Visual Studio property stream and returns the matching deployment stream
    /// interface, marshalled as a COM interface pointer. TypeLibFunc value 64 is FHidden, which
    /// hides the methods from type-library browsers but still allows them to be called.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("9182F5FE-19F8-48DD-A31E-9AAB74CC8EFB")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    public class VsdPropertyStreamWrapperClass : IVsdPropertyStreamWrapper, VsdPropertyStreamWrapper {
        
        /// <summary>
        /// RootFolder is passed as a BSTR together with the input stream. Only the input side takes
        /// a folder; CreateStreamOut takes the stream alone.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public extern virtual IVsdPropertyStreamIn CreateStreamIn([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IVsPropertyStreamIn StreamIn, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string RootFolder);
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public extern virtual IVsdPropertyStreamOut CreateStreamOut([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IVsPropertyStreamOut StreamOut);
    }
    
    /// <summary>
    /// The class-level ComConversionLoss marks that some member signatures are not fully described
    /// in managed code. The same object serves as the deployment task-list manager and as a Visual
    /// Studio task provider.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("0E692A0C-7185-49C6-A433-BE80911738B4")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.ComConversionLossAttribute()]
    public class VsdTaskListManagerClass : IVsdTaskListManager, VsdTaskListManager, IVsTaskProvider {
        
        /// <summary>
        /// The new task list is handed back through an out parameter rather than a return value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void CreateTaskList([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IVsdTaskList TaskList);
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void Close();
        
        /// <summary>
        /// This and the members below it carry no DispId, so they are bound only through the
        /// task-provider interface.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void EnumTaskItems([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IVsEnumTaskItems ppenum);
        
        /// <summary>
        /// cbstr goes in. rgbstr, a single BSTR, and pcActual, a uint, are both written by the COM
        /// object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void SubcategoryList([System.Runtime.InteropServices.In()] uint cbstr, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string rgbstr, out uint pcActual);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void ReRegistrationKey([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pbstrKey);
        
        /// <summary>
        /// Receives the task list as a COM interface pointer and returns nothing to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public extern virtual void OnTaskListFinalRelease([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IVsTaskList pTaskList);
    }
}
