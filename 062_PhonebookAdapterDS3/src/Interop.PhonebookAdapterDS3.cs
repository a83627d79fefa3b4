/*
 * Exposes a COM phonebook component to .NET: an imported class whose members all have no managed
 * body, so every call is routed by the runtime to the underlying COM object, plus enumerations
 * that address its storage and searches. The PhonebookMemory overloads name storage with a single
 * value, while the overloads that take PhysicalMem name storage with a PhysicalMem and a
 * LogicalMem and add search modes and keys. Results come back through return values or through ref
 * and out parameters. IPhonebookNotify is declared as the event source interface.
 */
namespace PhonebookAdapterDS3
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("FAB877D8-D79F-11D1-99A5-0060979AC1B6"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces("PhonebookAdapterDS3.IPhonebookNotify\0\0"), ComImport]
    public partial class PhonebookSuite3Class : IPhonebook, PhonebookSuite3, IPhonebookNotify_Event, IPhonebook2, IPhonebook3
    {
        /// <summary>
        /// ComImport together with InternalCall means the runtime forwards this call to the COM
        /// object. The contact at the given memory and location comes back as a COM interface
        /// pointer marshaled to IContact.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IContact GetContact([In] PhonebookMemory Memory, [In] int Location);
        /// <summary>
        /// The contact is passed as an interface pointer. Location is input only here, unlike the
        /// IContact2 overload, where the call can change it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetContact([In] int Location, [In, MarshalAs(UnmanagedType.Interface)] IContact pContact);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void DeleteContact([In] PhonebookMemory Memory, [In] int Location);
        /// <summary>
        /// Both ref parameters are in and out: the caller supplies values, and the call can
        /// overwrite them with the speed-dial target's memory and location.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetSpeedDial([In] int key, [In, Out] ref PhonebookMemory pMemory, [In, Out] ref int pLocation);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetSpeedDial([In] int key, [In] PhonebookMemory Memory, [In] int Location);
        /// <summary>
        /// The current memory is written back through the ref parameter instead of being returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetMemoryInUse([In, Out] ref PhonebookMemory pMemory);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetMemoryInUse([In] PhonebookMemory Memory);
        /// <summary>
        /// All three capability flags are reported through ref booleans, so the call can overwrite
        /// the caller's variables.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetSupportCaps([In, Out] ref bool pPhonebookEditable, [In, Out] ref bool pCallergroupsSupported, [In, Out] ref bool pSpeedDialAccess);
        /// <summary>
        /// The total, full and free counts for the given memory come back through the three ref
        /// integers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetMemoryCaps([In] PhonebookMemory Memory, [In, Out] ref int pTotal, [In, Out] ref int pFull, [In, Out] ref int pFree);
        /// <summary>
        /// The name and number length limits for the given memory come back through ref integers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetEntryCaps([In] PhonebookMemory Memory, [In, Out] ref int pMaxNameLength, [In, Out] ref int pMaxNumberLength);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ICallerGroup GetCallerGroup([In] int group);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetCallerGroup([In, MarshalAs(UnmanagedType.Interface)] ICallerGroup pCallerGroup);
        /// <summary>
        /// Returns an EltenorAdapterError value and takes no arguments. IPhonebook3 has its own
        /// explicit GetLastError with the same signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern EltenorAdapterError GetLastError();
        /// <summary>
        /// Produces a new IContact from the COM side, the same type that SetContact accepts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IContact CreateContact();
        /// <summary>
        /// These explicit IPhonebook2 implementations repeat the signatures of the public methods
        /// above. They can be reached only through an IPhonebook2 reference, and they also forward
        /// to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern IContact IPhonebook2.GetContact([In] PhonebookMemory Memory, [In] int Location);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IPhonebook2.SetContact([In] int Location, [In, MarshalAs(UnmanagedType.Interface)] IContact pContact);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IPhonebook2.DeleteContact([In] PhonebookMemory Memory, [In] int Location);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IPhonebook2.GetSpeedDial([In] int key, [In, Out] ref PhonebookMemory pMemory, [In, Out] ref int pLocation);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IPhonebook2.SetSpeedDial([In] int key, [In] PhonebookMemory Memory, [In] int Location);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IPhonebook2.GetMemoryInUse([In, Out] ref PhonebookMemory pMemory);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IPhonebook2.SetMemoryInUse([In] PhonebookMemory Memory);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IPhonebook2.GetSupportCaps([In, Out] ref bool pPhonebookEditable, [In, Out] ref bool pCallergroupsSupported, [In, Out] ref bool pSpeedDialAccess);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IPhonebook2.GetMemoryCaps([In] PhonebookMemory Memory, [In, Out] ref int pTotal, [In, Out] ref int pFull, [In, Out] ref int pFree);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IPhonebook2.GetEntryCaps([In] PhonebookMemory Memory, [In, Out] ref int pMaxNameLength, [In, Out] ref int pMaxNumberLength);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern ICallerGroup IPhonebook2.GetCallerGroup([In] int group);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern void IPhonebook2.SetCallerGroup([In, MarshalAs(UnmanagedType.Interface)] ICallerGroup pCallerGroup);
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern EltenorAdapterError IPhonebook2.GetLastError();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern IContact IPhonebook2.CreateContact();
        /// <summary>
        /// All four strings are BSTR out parameters. The marshaler converts them to managed
        /// strings, and the caller's variables need no initial value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetDevIdentificationInfo([MarshalAs(UnmanagedType.BStr)] out string ppsIMEI, [MarshalAs(UnmanagedType.BStr)] out string ppsType, [MarshalAs(UnmanagedType.BStr)] out string ppsVerSW, [MarshalAs(UnmanagedType.BStr)] out string ppsVerHW);
        /// <summary>
        /// The code string is marshaled as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void EnterSecurityCode([In, MarshalAs(UnmanagedType.BStr)] string sCode);
        /// <summary>
        /// This is explicit so that IPhonebook3's GetLastError can exist next to the public method
        /// of the same signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        extern EltenorAdapterError IPhonebook3.GetLastError();
        /// <summary>
        /// In this IContact2 lookup, SearchMode and SearchKey choose how the search is made and
        /// searchString carries the search text. Location is ref, so the call can change the
        /// caller's value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IContact2 GetContact([In] SearchMode SearchMode, [In] SearchKey SearchKey, [In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In, Out] ref int Location, [In, MarshalAs(UnmanagedType.BStr)] string searchString);
        /// <summary>
        /// Location is ref here, so the caller's variable can hold a different value after the
        /// contact is stored.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetContact([In, Out] ref int Location, [In, MarshalAs(UnmanagedType.Interface)] IContact2 pContact);
        /// <summary>
        /// The entry to delete is addressed by a physical memory, a logical memory and a location
        /// together.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void DeleteContact([In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In] int Location);

        /// <summary>
        /// The physical memory, logical memory and location all come back through ref parameters
        /// that the caller must initialize.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetSpeedDial([In] int key, [In, Out] ref PhysicalMem PhysicalMemory, [In, Out] ref LogicalMem LogicalMemory, [In, Out] ref int pLocation);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetSpeedDial([In] int key, [In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In] int Location);
        /// <summary>
        /// Unlike the PhonebookMemory overload, this one uses out, so the caller need not
        /// initialize the variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetMemoryInUse(out PhysicalMem PhysicalMemory);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetMemoryInUse([In] PhysicalMem PhysicalMemory);
        /// <summary>
        /// For the given physical and logical memory pair, counts come back through three ref
        /// integers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetMemoryCaps([In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In, Out] ref int pMaxAmount, [In, Out] ref int pFull, [In, Out] ref int pFractation);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern ICallerGroup2 IPhonebook3.GetCallerGroup([In] int group);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetCallerGroup([In, MarshalAs(UnmanagedType.Interface)] ICallerGroup2 pCallerGroup);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        extern IContact2 IPhonebook3.CreateContact();
        /// <summary>
        /// Takes only a logical memory, with no physical memory argument, and answers with a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool IsMemoryAvailable([In] LogicalMem LogicalMemory);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void StartListeningEvents();
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void StopListeningEvents();
        /// <summary>
        /// Each of the three flags is passed on its own, so one call can name any combination of
        /// them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void ResetCallCounters([In] bool ResetLCS, [In] bool ResetMCS, [In] bool ResetRCS);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SetRecoveryAction([In] RecoveryAction recAction);
    }

    /// <summary>
    /// Selects physical storage for the PhysicalMem overloads. Zero is PHYS_MEM_UNKNOWN, so a
    /// default-initialized variable holds that value.
    /// </summary>
    [Guid("A2FD45A0-C82C-11D3-AA8F-0004AC969B31")]
    public enum PhysicalMem
    {
        PHYS_MEM_UNKNOWN = 0,
        PHYS_MEM_SIM = 1,
        PHYS_MEM_PHONE = 2,
        PHYS_MEM_EXT1 = 3,
        PHYS_MEM_EXT2 = 4,
        PHYS_MEM_ANY = 5,
        PHYS_MEM_ALL = 6,
    }

    /// <summary>
    /// Used by the IContact2 GetContact. A zero-initialized value is MODE_ABSOLUTE.
    /// </summary>
    [Guid("F874E840-C826-11D3-AA8F-0004AC969B31")]
    public enum SearchMode
    {
        MODE_ABSOLUTE = 0,
        MODE_FIRST = 1,
        MODE_LAST = 2,
        MODE_NEXT = 3,
        MODE_PREV = 4,
    }

    /// <summary>
    /// Zero is KEY_LOCATION, which is the value of an unset SearchKey.
    /// </summary>
    [Guid("AD74C5E0-C826-11D3-AA8F-0004AC969B31")]
    public enum SearchKey
    {
        KEY_LOCATION = 0,
        KEY_NAME = 1,
        KEY_NUMBER = 2,
    }

    /// <summary>
    /// Passed to SetRecoveryAction. Zero is RECOVERY_ACTION_NONE.
    /// </summary>
    [Guid("65BB4CA0-F0EF-11D3-AA8F-0004AC969B31")]
    public enum RecoveryAction
    {
        RECOVERY_ACTION_NONE = 0,
        RECOVERY_ACTION_COPY = 1,
        RECOVERY_ACTION_DELETE = 2,
    }
}
