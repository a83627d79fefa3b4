/*
 * Declares COM interop interfaces through which .NET code reaches unmanaged deployment components:
 * a database opened by name and driven with SQL text, plus interfaces for outputs, validation, a
 * module cache, object-change events, packaging, property persistence and plug-in clients. Every
 * interface here is ComImport and dual, so the runtime wraps the native object and calls it
 * through its vtable, while late-bound callers reach the same members by DispId. Strings cross as
 * BSTR, object parameters marked Struct cross as VARIANT, and bool crosses as VARIANT_BOOL.
 * Nothing keeps state on the managed side; each call goes straight to the COM object, and a
 * failing HRESULT surfaces as a COMException.
 */
namespace DeploymentLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Reflection;

    /// <summary>
    /// Vtable slots follow declaration order, not DispId order: Open is declared first although its
    /// DispId is 6. Reordering or inserting members would send early-bound calls to the wrong
    /// native method, while late-bound callers would keep working, which hides the break.
    /// </summary>
    [ComImport, Guid("19CA3F04-22D2-4EDB-B091-7D98D57D723D"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IVsdMsiDatabase
    {
        /// <summary>
        /// Mode is marked Optional, so a C# caller may leave it out and the enum's default (zero)
        /// value is passed.
        /// </summary>
        [DispId(6)]
        void Open([In, MarshalAs(UnmanagedType.BStr)] string Database, [In, Optional] vsdMsiDatabaseMode Mode);
        [DispId(7)]
        void Close();
        [DispId(8)]
        void Commit();
        /// <summary>
        /// Parameters crosses as a VARIANT and may be omitted. Statement hands back an
        /// IVsdGetNewEnum pointer, while Execute at DispId 2 takes the same pair and returns
        /// nothing.
        /// </summary>
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IVsdGetNewEnum Statement([In, MarshalAs(UnmanagedType.BStr)] string Sql, [In, MarshalAs(UnmanagedType.Struct), Optional] object Parameters);
        [DispId(2)]
        void Execute([In, MarshalAs(UnmanagedType.BStr)] string Sql, [In, MarshalAs(UnmanagedType.Struct), Optional] object Parameters);
        [DispId(4)]
        void SetCodePage([In] int CodePage);
        [DispId(5)]
        void SetLanguageID([In] int LanguageID);
        [DispId(10)]
        void SetSchema([In] int Schema);
    }

    /// <summary>
    /// Every member is a get-only property, so this wrapper can only be read. FilePath arrives as a
    /// BSTR and the rest as int or VARIANT_BOOL values converted to bool.
    /// </summary>
    [ComImport, Guid("622468CD-B12E-4210-A38E-0BCBF42CE2CC"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IVsdMsiOutput
    {
        [DispId(2)]
        string FilePath { [DispId(2), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(3)]
        int DiskId { [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(4)]
        int Size { [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(5)]
        bool IsModule { [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] get; }
        [DispId(6)]
        bool IsKeyOutput { [DispId(6), MethodImpl(MethodImplOptions.InternalCall)] get; }
    }

    [ComImport, Guid("1961C615-5567-45EE-A208-106ECB2FC499"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IVsdMsiOutputs
    {
        /// <summary>
        /// Attributes is optional; when omitted, zero is passed.
        /// </summary>
        [DispId(2)]
        void Open([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Optional] uint Attributes);
    }

    /// <summary>
    /// The argument is typed by the class VsdMsiValidationManager rather than by
    /// IVsdMsiValidationManager, yet it still crosses as an interface pointer.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("DA0802A4-B5B1-4E03-933D-3F907F7B3060")]
    public interface IVsdMsiValidationClient
    {
        [DispId(1)]
        void Validate([In, MarshalAs(UnmanagedType.Interface)] VsdMsiValidationManager MsiValidationManager);
    }

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("71ED36A5-DA89-4B58-A749-17A548CA4211"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IVsdMsiValidationManager
    {
        /// <summary>
        /// ValidateCategory returns a flag, while ValidateCodePage returns an int, so its result is
        /// a value and not a yes or no.
        /// </summary>
        [DispId(4)]
        bool ValidateCategory([In] vsdMsiCategory Category, [In, MarshalAs(UnmanagedType.BStr)] string Value);
        [DispId(5)]
        int ValidateCodePage([In, MarshalAs(UnmanagedType.BStr)] string Value);
    }

    /// <summary>
    /// FHidden only hides the interface from type-library browsers; its members stay callable.
    /// </summary>
    [ComImport, Guid("EA5D25A0-436D-4022-B88B-B4AE3C0E4BDB"), InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden)]
    public interface IVsdMsmCache
    {
        [DispId(4)]
        void SetCacheFile([In, MarshalAs(UnmanagedType.BStr)] string Val);
        /// <summary>
        /// Results come back only through the out parameters. If the HRESULT fails, a COMException
        /// is thrown and the out values must not be used.
        /// </summary>
        [DispId(5)]
        void FindModuleFromFileInfo([In, MarshalAs(UnmanagedType.BStr)] string File, [In] int SearchFlags, [In] ushort language, [In] uint MSVersion, [In] uint LSVersion, [Out, MarshalAs(UnmanagedType.BStr)] out string ModulePath, [Out, MarshalAs(UnmanagedType.BStr)] out string ModuleSignature, out ushort FoundLanguage, out uint FoundMSVersion, out uint FoundLSVersion);
        [DispId(6)]
        void FindModuleFromAssemblyInfo([In, MarshalAs(UnmanagedType.BStr)] string bstrAssemblyName, [In, MarshalAs(UnmanagedType.BStr)] string bstrOriginator, [In] int lSearchFlags, [In] int dwLanguage, [In, MarshalAs(UnmanagedType.BStr)] string bstrVersion, [Out, MarshalAs(UnmanagedType.BStr)] out string pbstrModuleSignature, [Out, MarshalAs(UnmanagedType.BStr)] out string pbstrModulePath);
        [DispId(7)]
        void FindModuleFromMsmInfo([In, MarshalAs(UnmanagedType.BStr)] string ModuleSignatrure, [In] int SearchFlags, [In] ushort language, [In] uint MSVersion, [In] uint LSVersion, [Out, MarshalAs(UnmanagedType.BStr)] out string ModulePath, out ushort FoundLanguage, out uint FoundMSVersion, out uint FoundLSVersion);
        [DispId(8)]
        void Refresh();
        /// <summary>
        /// The exclusion argument is passed as a bare IUnknown, so any COM object can be handed
        /// over and this declaration does no type checking.
        /// </summary>
        [DispId(9)]
        void SetExclusion([In, MarshalAs(UnmanagedType.IUnknown)] object ExclusionObject);
        /// <summary>
        /// Found tells whether a module matched; the other out values are meaningful only when it
        /// is true.
        /// </summary>
        [DispId(11)]
        void FindModuleFromPathInfo([In, MarshalAs(UnmanagedType.BStr)] string ModulePath, out bool Found, out ushort FoundLanguage, out uint FoundMSVersion, out uint FoundLSVersion);
    }

    /// <summary>
    /// Both methods are called on a sink object. Continue is an out parameter the sink must assign
    /// and the caller reads afterwards.
    /// </summary>
    [ComImport, Guid("F137BD39-DE07-4F21-AAF9-BF7A06408375"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IVsdObjectChangeEvent
    {
        [DispId(1)]
        void OnBeforeObjectChange([In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] bool Rollback, out bool Continue);
        [DispId(2)]
        void OnAfterObjectChange([In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID);
    }

    /// <summary>
    /// These delegates copy the two sink signatures so .NET events can be bound to them.
    /// ComVisible(false) keeps them out of COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void IVsdObjectChangeEvent_OnAfterObjectChangeEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID);

    [ComVisible(false)]
    public delegate void IVsdObjectChangeEvent_OnBeforeObjectChangeEventHandler([In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] bool Rollback, out bool Continue);

    /// <summary>
    /// Carries the same two signatures and DispIds as IVsdObjectChangeEvent, but its methods are
    /// called to raise those notifications rather than to receive them.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("A3623AB6-93C0-4729-A759-87CE63CA74F4")]
    public interface IVsdObjectChangeFireEvent
    {
        [DispId(1)]
        void FireOnBeforeObjectChange([In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] bool Rollback, out bool Continue);
        [DispId(2)]
        void FireOnAfterObjectChange([In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID);
    }

    /// <summary>
    /// DispIds here are hexadecimal, 0x10 to 0x13, that is 16 to 19.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("5343BC30-B24D-42B2-B672-3C6134F03FE6"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IVsdPackageManager
    {
        [DispId(0x10)]
        void Package();
        [DispId(0x11)]
        void Cancel();
        [DispId(0x12)]
        void Clean();
        [DispId(0x13)]
        void Close();
    }

    /// <summary>
    /// Only OnPackageProgress lacks a Continue out parameter, so a sink can reply to every other
    /// notification but not to progress reports.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("726EB152-3732-40AC-B897-BBD4AF146DF2")]
    public interface IVsdPackageManagerEvent
    {
        [DispId(1)]
        void OnPackageStart(out bool Continue);
        [DispId(2)]
        void OnPackageError([In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In] int Error, [In, MarshalAs(UnmanagedType.BStr)] string Message, [In] int lHelpContext, out bool Continue);
        [DispId(3)]
        void OnPackageStatus([In, MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In] int ID, [In, MarshalAs(UnmanagedType.BStr)] string Message, out bool Continue);
        /// <summary>
        /// A handler turning these counts into a percentage must guard a zero lTotal: 3 of 12 gives
        /// 25, but 3 of 0 divides by zero.
        /// </summary>
        [DispId(4)]
        void OnPackageProgress([In] int lProcessed, [In] int lTotal);
        [DispId(5)]
        void OnPackageEnd(out bool Continue);
    }

    /// <summary>
    /// Every property has both accessors, so each set is a call into the COM object. TargetDate is
    /// exposed as a raw double with no conversion.
    /// </summary>
    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("24543C94-400F-44D3-968C-35FF3DD156E5"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IVsdPackageStream : IVsdPackageStreamAttributes
    {
        [DispId(2)]
        vsdPackageAs PackageAs { [DispId(2), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(2), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(3)]
        string TargetID { [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(4)]
        string TargetName { [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(5)]
        double TargetDate { [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(7)]
        int TargetAttributes { [DispId(7), MethodImpl(MethodImplOptions.InternalCall)] get; [DispId(7), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(8)]
        string DisplayName { [DispId(8), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; [DispId(8), MethodImpl(MethodImplOptions.InternalCall)] set; }
    }

    /// <summary>
    /// DefaultMember names WriteProperties because it holds DispId 0, the default member for
    /// late-bound callers.
    /// </summary>
    [DefaultMember("WriteProperties"), Guid("698F4209-1656-45BF-8F4F-980FFD8D5D42"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IVsdPersistProperties
    {
        [DispId(0)]
        void WriteProperties([In, MarshalAs(UnmanagedType.Interface)] IVsdPropertyStreamOut PropertyStream);
        [DispId(1)]
        void ReadProperties([In, MarshalAs(UnmanagedType.Interface)] IVsdPropertyStreamIn PropertyStream);
        [DispId(2)]
        void FixUpProperties([In, MarshalAs(UnmanagedType.Interface)] IVsdPropertyStreamIn PropertyStream);
    }

    /// <summary>
    /// Has the same three members as IVsdPersistProperties, in the same order and with the same
    /// DispIds, plus a read-only CLSID string at DispId 3.
    /// </summary>
    [DefaultMember("WriteProperties"), ComImport, InterfaceType(ComInterfaceType.InterfaceIsDual), Guid("D9CE22C1-09A9-4FAF-8B1B-278136B59920"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface IVsdPersistPropertiesObject
    {
        [DispId(0)]
        void WriteProperties([In, MarshalAs(UnmanagedType.Interface)] IVsdPropertyStreamOut PropertyStream);
        [DispId(1)]
        void ReadProperties([In, MarshalAs(UnmanagedType.Interface)] IVsdPropertyStreamIn PropertyStream);
        [DispId(2)]
        void FixUpProperties([In, MarshalAs(UnmanagedType.Interface)] IVsdPropertyStreamIn PropertyStream);
        [DispId(3)]
        string CLSID { [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.BStr)] get; }
    }

    /// <summary>
    /// SetPlugInSite stores the site through a method, while PlugInSite only reads it back. Type
    /// (DispId 5) is declared before Dependencies (DispId 4), and that declaration order fixes the
    /// vtable layout.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("8C04AACF-5BD8-4EE2-AF7B-A35B2D72A1C8"), InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IVsdPlugInClient
    {
        [DispId(1)]
        void Close();
        [DispId(2)]
        void SetPlugInSite([MarshalAs(UnmanagedType.Interface)] IVsdPlugInSite Site);
        [DispId(3)]
        IVsdPlugInSite PlugInSite { [DispId(3), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(5)]
        IVsdPlugInType Type { [DispId(5), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Dependencies arrives as a VARIANT, so its runtime type depends on what the native object
        /// returns.
        /// </summary>
        [DispId(4)]
        object Dependencies { [DispId(4), MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Struct)] get; }
    }

}
