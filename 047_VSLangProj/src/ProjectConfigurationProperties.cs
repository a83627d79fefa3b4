/*
 * Declares a COM interface through which managed code reads and writes per-configuration project
 * settings held by an unmanaged object: compiler switches, output and intermediate paths, debugger
 * start options and extender lookups. The interface has no code of its own; every accessor is an
 * InternalCall stub, so the runtime forwards each call across COM to whatever object implements
 * this interface identifier. Because the interface is dual, a caller can bind early through the
 * vtable, whose slot order follows the declaration order below, or late through IDispatch using
 * the DispId numbers. The members share no managed state and need no call order.
 */
namespace VSLangProj {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this Guid means the runtime never supplies an implementation: casting a COM
    /// object to this type succeeds only if that object answers QueryInterface for this identifier.
    /// Changing the Guid would make that cast fail for every existing implementer.
    /// </summary>
    [ComImport()]
    [Guid("3CDAA65D-1E9D-11D3-B202-00C04F79CACB")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface ProjectConfigurationProperties {
        
        /// <summary>
        /// The property and its getter carry the same DispId, and the two must agree because
        /// late-bound callers find the member by this number alone. The getter is hidden from
        /// type-library browsers but is still callable.
        /// </summary>
        [DispId(-2147418112)]
        string __id {
            [DispId(-2147418112)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Boolean members here use the default marshaling for COM interface methods, which is
        /// VARIANT_BOOL, so true crosses the boundary as -1 and false as 0.
        /// </summary>
        [DispId(10001)]
        bool DebugSymbols {
            [DispId(10001)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            // Each setter's argument is marked In only, so the marshaler copies the value to the
            // callee and nothing is copied back into the caller's variable.
            [DispId(10001)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// DispIds need only be unique within the interface, not sequential or in declaration
        /// order: this member follows 10001 with 10036. Late binding depends on these numbers,
        /// while early binding depends on slot order, so changing either breaks a different kind of
        /// caller.
        /// </summary>
        [DispId(10036)]
        bool DefineDebug {
            [DispId(10036)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10036)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10037)]
        bool DefineTrace {
            [DispId(10037)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10037)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// String members are marshaled as BSTR in both directions: the getter's returned BSTR is
        /// converted into a new managed string, and the setter's string is converted into a BSTR
        /// for the duration of the call.
        /// </summary>
        [DispId(10004)]
        string OutputPath {
            [DispId(10004)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10004)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(10010)]
        string IntermediatePath {
            [DispId(10010)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            // Only this setter is hidden from type-library browsers while the getter stays
            // visible, so browsing tools show the path as readable, yet a caller can still write
            // it through this accessor.
            [DispId(10010)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(10005)]
        string DefineConstants {
            [DispId(10005)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10005)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(10054)]
        bool RemoveIntegerChecks {
            [DispId(10054)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10054)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// BaseAddress is unsigned 32-bit, so values above 0x7FFFFFFF fit but negative ints do not;
        /// a caller holding an int must cast, for example (uint)-1 becomes 4294967295.
        /// </summary>
        [DispId(10055)]
        uint BaseAddress {
            [DispId(10055)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10055)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10061)]
        bool AllowUnsafeBlocks {
            [DispId(10061)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10061)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10062)]
        bool CheckForOverflowUnderflow {
            [DispId(10062)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10062)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10063)]
        string DocumentationFile {
            [DispId(10063)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10063)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(10064)]
        bool Optimize {
            [DispId(10064)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10064)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10065)]
        bool IncrementalBuild {
            [DispId(10065)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10065)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10006)]
        string StartProgram {
            [DispId(10006)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10006)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(10007)]
        string StartWorkingDirectory {
            [DispId(10007)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10007)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(10008)]
        string StartURL {
            [DispId(10008)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10008)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(10038)]
        string StartPage {
            [DispId(10038)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10038)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(10002)]
        string StartArguments {
            [DispId(10002)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10002)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(10039)]
        bool StartWithIE {
            [DispId(10039)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10039)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10040)]
        bool EnableASPDebugging {
            [DispId(10040)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10040)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10041)]
        bool EnableASPXDebugging {
            [DispId(10041)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10041)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10057)]
        bool EnableUnmanagedDebugging {
            [DispId(10057)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10057)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// StartAction is typed by an enumeration that marshals as its underlying integer; nothing
        /// in this interface stops a caller from passing an integer that matches no named member.
        /// </summary>
        [DispId(10003)]
        prjStartAction StartAction {
            [DispId(10003)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10003)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The indexer is exported under the name Extender rather than the default Item, so COM
        /// clients see a property called Extender that takes one BSTR name. It is read-only, and
        /// both the indexer and its getter carry DispId 10030 so late binding resolves to the same
        /// member.
        /// </summary>
        [DispId(10030)]
        [System.Runtime.CompilerServices.IndexerName("Extender")]
        object this[[In()] [MarshalAs(UnmanagedType.BStr)] string ExtenderName] {
            // The result arrives as an IDispatch pointer wrapped in a managed object; its members
            // are reachable only through late binding such as reflection or dynamic, since no
            // interface type is declared for it.
            [DispId(10030)]
            [return: MarshalAs(UnmanagedType.IDispatch)]
            [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable | TypeLibFuncFlags.FHidden)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Marshaled as a VARIANT, so the returned object takes whatever managed type the VARIANT
        /// held, which can differ between implementers; check its type before casting.
        /// </summary>
        [DispId(10031)]
        object ExtenderNames {
            [DispId(10031)]
            [return: MarshalAs(UnmanagedType.Struct)]
            [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable | TypeLibFuncFlags.FHidden)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Read-only, hidden and non-browsable like the other extender members, and returned as a
        /// BSTR converted into a managed string.
        /// </summary>
        [DispId(10032)]
        string ExtenderCATID {
            [DispId(10032)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable | TypeLibFuncFlags.FHidden)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// WarningLevel, like StartAction, is an enumeration passed by value as its underlying
        /// integer, so an out-of-range value reaches the implementer unchanged.
        /// </summary>
        [DispId(10052)]
        prjWarningLevel WarningLevel {
            [DispId(10052)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10052)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10053)]
        bool TreatWarningsAsErrors {
            [DispId(10053)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10053)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        [DispId(10058)]
        bool EnableSQLServerDebugging {
            [DispId(10058)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10058)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// FileAlignment, like BaseAddress, is unsigned 32-bit; any value from 0 to 4294967295
        /// passes the marshaler without a range check, so any limit is left to the implementer.
        /// </summary>
        [DispId(10069)]
        uint FileAlignment {
            [DispId(10069)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10069)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// A plain Boolean get/set pair with its own DispId; its setter, like every setter here,
        /// returns nothing, so the only way to see the stored value is to call the getter.
        /// </summary>
        [DispId(10072)]
        bool RegisterForComInterop {
            [DispId(10072)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10072)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// A null string passed to this setter marshals as a null BSTR rather than an empty one, so
        /// the implementer may treat null and empty differently.
        /// </summary>
        [DispId(10073)]
        string ConfigurationOverrideFile {
            [DispId(10073)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10073)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        [DispId(10074)]
        bool RemoteDebugEnabled {
            [DispId(10074)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10074)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// This is the last declared member and therefore the last vtable slot. New members belong
        /// after it, because inserting one earlier would shift every later slot that early-bound
        /// callers and the unmanaged implementer both depend on.
        /// </summary>
        [DispId(10075)]
        string RemoteDebugMachine {
            [DispId(10075)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [DispId(10075)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
    }
}
