/*
 * Declares a dual COM interface that extends HelpServiceTypeLib.IPCHUserSettings and gives managed
 * code read access to settings held by a COM object. Calls go either through the vtable in
 * declared order or through IDispatch by each DispId. Every property is read-only. Of the two
 * methods, Select takes an SKU string and an LCID, and get_IndexDisplayName takes an optional
 * scope. Strings come back as BSTRs, and interface-typed results come back as COM interface
 * pointers.
 */
namespace HelpCenterTypeLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid must equal the IID the COM side uses. Because the interface is dual, the member
    /// order here follows the base interface's members in the vtable, so reordering or inserting
    /// members misroutes vtable calls.
    /// </summary>
    [ComImport, Guid("FC7D9E30-3F9E-11d3-93C0-00C04F72DAF7"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IPCHUserSettings2 : HelpServiceTypeLib.IPCHUserSettings
    {
        [DispId(0x8010300)]
        HelpServiceTypeLib.IPCHSetOfHelpTopics CurrentSKU { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x8010300)] get; }
        [DispId(0x8010301)]
        HelpServiceTypeLib.IPCHSetOfHelpTopics MachineSKU { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x8010301)] get; }
        [DispId(0x8010308)]
        string HelpLocation { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x8010308)] get; }
        [DispId(0x8010309)]
        string DatabaseDir { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x8010309)] get; }
        [DispId(0x801030a)]
        string DatabaseFile { [DispId(0x801030a)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        /// <summary>
        /// IndexerName exposes this indexer as IndexFile. Because vScope is an optional VARIANT, a
        /// C# caller may omit it and Type.Missing is passed.
        /// </summary>
        [IndexerName("IndexFile"), DispId(0x801030b)]
        string this[[In, Optional, MarshalAs(UnmanagedType.Struct)] object vScope] { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x801030b)] get; }
        /// <summary>
        /// This is a plain method rather than an indexed property, so callers invoke
        /// get_IndexDisplayName by name with the same optional scope.
        /// </summary>
        [return: MarshalAs(UnmanagedType.BStr)]
        [DispId(0x801030c)]
        string get_IndexDisplayName([In, Optional, MarshalAs(UnmanagedType.Struct)] object vScope);
        [DispId(0x801030d)]
        DateTime LastUpdated { [DispId(0x801030d)] get; }
        [DispId(0x801030e)]
        bool AreHeadlinesEnabled { [DispId(0x801030e)] get; }
        /// <summary>
        /// News arrives as a bare IUnknown in an object, so callers must cast to the interface they
        /// need.
        /// </summary>
        [DispId(0x801030f)]
        object News { [DispId(0x801030f)] [return: MarshalAs(UnmanagedType.IUnknown)] get; }
        [DispId(0x8010310)]
        void Select([MarshalAs(UnmanagedType.BStr), In] string bstrSKU, [In] int lLCID);
        [DispId(0x8100700)]
        HelpCenterTypeLib.IPCHFavorites Favorites { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x8100700)] get; }
        [DispId(0x8100701)]
        HelpCenterTypeLib.IPCHOptions Options { [return: MarshalAs(UnmanagedType.Interface)] [DispId(0x8100701)] get; }
        [DispId(0x8100702)]
        string Scope { [return: MarshalAs(UnmanagedType.BStr)] [DispId(0x8100702)] get; }
        [DispId(0x8100710)]
        bool IsRemoteSession { [DispId(0x8100710)] get; }
        [DispId(0x8100711)]
        bool IsTerminalServer { [DispId(0x8100711)] get; }
        [DispId(0x8100712)]
        bool IsDesktopVersion { [DispId(0x8100712)] get; }
        [DispId(0x8100720)]
        bool IsAdmin { [DispId(0x8100720)] get; }
        [DispId(0x8100721)]
        bool IsPowerUser { [DispId(0x8100721)] get; }
        [DispId(0x8100730)]
        bool IsStartPanelOn { [DispId(0x8100730)] get; }
        [DispId(0x8100731)]
        bool IsWebViewBarricadeOn { [DispId(0x8100731)] get; }
    }
}
