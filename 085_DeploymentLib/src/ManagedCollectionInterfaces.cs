/*
 * Declares managed views of COM interfaces so that deployment code can call, and be called by,
 * native components through runtime interop. Every interface is marked ComImport with a fixed
 * Guid, so its members have no managed bodies and each call is dispatched to the COM object the
 * runtime wraps. Within each interface, declaration order sets the slot a method occupies, so
 * members must not be reordered. The three delegate types mirror the callbacks of
 * IVsdManagedCollectionEvent. The collection, enumeration and build interfaces pass one another as
 * arguments, so IVsdMsiBuildManager.Statement, for example, returns an IVsdGetNewEnum that foreach
 * can walk.
 */
#pragma warning disable 1591

namespace DeploymentLib
{
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// IUnknown-only binding means callers reach these methods purely by vtable slot. Interop does
    /// not carry a base interface's slots into a derived one, so the IVsPackage members are
    /// redeclared with new, in the base's order, ahead of anything added here.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("84AF3E67-7A1C-43A7-A5B8-041D5732045D")]
    public interface IVsdDeploymentPackage : DeploymentLib.IVsPackage
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void SetSite([In(), MarshalAs(UnmanagedType.Interface)] DeploymentLib.IServiceProvider pSP);

        [MethodImpl(MethodImplOptions.InternalCall)]
        new void QueryClose(out int pfCanClose);

        [MethodImpl(MethodImplOptions.InternalCall)]
        new void Close();

        [MethodImpl(MethodImplOptions.InternalCall)]
        new void GetAutomationObject([In(), MarshalAs(UnmanagedType.LPWStr)] string pszPropName, [MarshalAs(UnmanagedType.IDispatch)] out object ppDisp);

        [MethodImpl(MethodImplOptions.InternalCall)]
        new void CreateTool([In()] ref System.Guid rguidPersistenceSlot);

        [MethodImpl(MethodImplOptions.InternalCall)]
        new void ResetDefaults([In()] uint grfFlags);

        /// <summary>
        /// The structure is copied to native memory before the call and back afterwards, so fields
        /// the callee fills in are visible to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void GetPropertyPage([In()] ref System.Guid rguidPage, [In()] [Out()] ref _VSPROPSHEETPAGE ppage);
    }
    
    /// <summary>
    /// The signature matches IVsdManagedCollectionEvent.OnAddObject. ComVisible(false) keeps the
    /// delegate out of COM type export, and the ref bool lets a handler write a value back to the
    /// raiser.
    /// </summary>
    [ComVisible(false)]
    public delegate void IVsdManagedCollectionEvent_OnAddObjectEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string Key, [In()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In()] [Out()] ref bool Reserved);
    
    /// <summary>
    /// Unlike the add and remove handlers, this one also carries an int ID, and its ref bool is
    /// named Continue rather than Reserved.
    /// </summary>
    [ComVisible(false)]
    public delegate void IVsdManagedCollectionEvent_OnModifyObjectEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string Key, [In()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In()] int ID, [In()] [Out()] ref bool Continue);
    
    [ComVisible(false)]
    public delegate void IVsdManagedCollectionEvent_OnRemoveObjectEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string Key, [In()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In()] [Out()] ref bool Reserved);
    
    /// <summary>
    /// With no InterfaceType given, the interface is treated as dual, so it can be reached through
    /// the vtable or through IDispatch. DefaultMember points at SetEditorSite, which holds DispId
    /// 0.
    /// </summary>
    [Guid("E8C041CA-6F39-4520-BD42-40D6FBC407AD")]
    [TypeLibType(((short)(4160)))]
    [ComImport()]
    [DefaultMember("SetEditorSite")]
    public interface IVsdEditorClient
    {
        [DispId(0x00000000)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetEditorSite([In(), MarshalAs(UnmanagedType.Interface)] IVsdEditorSite Site);
        
        [DispId(0x00000001)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool CanShowObject([In()] [MarshalAs(UnmanagedType.IDispatch)] object Object);
        
        [DispId(0x00000002)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ShowObject([In()] [MarshalAs(UnmanagedType.IDispatch)] object Object);
        
        [DispId(0x00000003)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object CreateEditor();
        
        /// <summary>
        /// The property is read-only, and its DispId is repeated on the getter so that late-bound
        /// lookups resolve to the same member.
        /// </summary>
        [DispId(0x00000004)]
        IVsdEditorSite EditorSite
        {
            [DispId(0x00000004)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(0x00000005)]
        string CommandText
        {
            [DispId(0x00000005)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
    }
    
    /// <summary>
    /// DispId -4 marks the new-enumerator member. The custom marshaler wraps the COM enumerator as
    /// a System.Collections.IEnumerator, so foreach over this interface works from managed code.
    /// </summary>
    [Guid("FD100849-7A19-4514-B345-0FA44CEF69E5")]
    [TypeLibType(((short)(4160)))]
    [ComImport()]
    public interface IVsdGetNewEnum : System.Collections.IEnumerable
    {
        /// <summary>
        /// The marshaler is named by an assembly-qualified string that must resolve when the call
        /// is first marshaled.
        /// </summary>
        [TypeLibFunc(((short)(64)))]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust"+
            "omMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50"+
            "a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    [Guid("D54CA5F3-9A6C-4E37-A2EC-3A4CD90EBD9A")]
    [TypeLibType(((short)(4160)))]
    [ComImport()]
    public interface IVsdMachineUrlAssistant
    {
        /// <summary>
        /// The key goes in as a UTF-16 pointer, and both outputs come back as BSTRs that are
        /// converted to managed strings.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void GetMachineNameAndURL([In()] [MarshalAs(UnmanagedType.LPWStr)] string szKey, [MarshalAs(UnmanagedType.BStr)] out string pbstrMachineName, [MarshalAs(UnmanagedType.BStr)] out string pbstrURL);
    }
    
    /// <summary>
    /// DefaultMember names Item, which also holds DispId 0, so late-bound callers can index the
    /// collection by key without naming the method.
    /// </summary>
    [Guid("2011C31C-FD21-40D2-A03F-A13DD8714D79")]
    [TypeLibType(((short)(4160)))]
    [ComImport()]
    [DefaultMember("Item")]
    public interface IVsdManagedCollection : System.Collections.IEnumerable
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(((short)(64)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust"+
            "omMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50"+
            "a3a")]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// Add takes only the object, whereas AddWithKey supplies the key explicitly. Both hand
        /// back an IDispatch reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Add([In()] [MarshalAs(UnmanagedType.IDispatch)] object Object);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Item([In()] [MarshalAs(UnmanagedType.BStr)] string Key);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string KeyOfObject([In()] [MarshalAs(UnmanagedType.IDispatch)] object Object);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        void Remove([In()] [MarshalAs(UnmanagedType.BStr)] string Key);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        void RemoveObject([In()] [MarshalAs(UnmanagedType.IDispatch)] object Object);

        /// <summary>
        /// Managed is marked optional, so callers that honour OptionalAttribute may omit it and
        /// pass the default value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DeploymentLib.IVsdCollectionSubset Subset([In()] [MarshalAs(UnmanagedType.Interface)] DeploymentLib.IVsdSubsetFilter Filter, [In()] [Optional()] bool Managed);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        void SetCollectionManager([In()] [MarshalAs(UnmanagedType.Interface)] DeploymentLib.IVsdCollectionManager CollectionManager);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        void SetOwner([MarshalAs(UnmanagedType.IDispatch)] object Owner);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object AddWithKey([In()] [MarshalAs(UnmanagedType.BStr)] string Key, [In()] [MarshalAs(UnmanagedType.IDispatch)] object Object);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(12)]
        void Close();
    }
    
    /// <summary>
    /// DefaultMember names SetCollection, the DispId 0 member, which receives the owning collection
    /// and the object's key.
    /// </summary>
    [Guid("20311BE3-EC1A-44D8-A79E-B00A8E150B16")]
    [TypeLibType(((short)(4160)))]
    [ComImport()]
    [DefaultMember("SetCollection")]
    public interface IVsdManagedObject
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0)]
        void SetCollection([In()] [MarshalAs(UnmanagedType.Interface)] DeploymentLib.VsdManagedCollection Collection, [In()] [MarshalAs(UnmanagedType.BStr)] string Key);
        
        /// <summary>
        /// Both parameters are ref with In and Out, so the caller's values are marshaled in and
        /// whatever the callee assigns is marshaled back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void GetCollection([In()] [Out()] [MarshalAs(UnmanagedType.Interface)] ref DeploymentLib.VsdManagedCollection Collection, [In()] [Out()] [MarshalAs(UnmanagedType.BStr)] ref string Key);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        void ClearCollection();
    }
    
    /// <summary>
    /// No DispIds are declared here, so these callbacks are identified by their slot order. Each
    /// callback passes its trailing bool by reference in both directions.
    /// </summary>
    [Guid("A8F75401-0749-48CD-890F-205EAE9EF90F")]
    [TypeLibType(((short)(4352)))]
    [ComImport()]
    public interface IVsdManagedCollectionEvent
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnAddObject([In()] [MarshalAs(UnmanagedType.BStr)] string Key, [In()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In()] [Out()] ref bool Reserved);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnModifyObject([In()] [MarshalAs(UnmanagedType.BStr)] string Key, [In()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In()] int ID, [In()] [Out()] ref bool Continue);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OnRemoveObject([In()] [MarshalAs(UnmanagedType.BStr)] string Key, [In()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In()] [Out()] ref bool Reserved);
    }
    
    /// <summary>
    /// This interface is IUnknown-only, so calls bind by vtable slot and the DispId does not select
    /// the method.
    /// </summary>
    [Guid("588E96B0-5EA3-4175-B801-01023F3963BE")]
    [TypeLibType(((short)(64)))]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [ComImport()]
    public interface IVsdManagedCollectionFireEvent
    {
        /// <summary>
        /// The Rollback flag goes in, and the bool result is returned directly to the caller.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool FireOnModifyObject([In()] [MarshalAs(UnmanagedType.BStr)] string Key, [In()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [In()] int ID, [In()] bool Rollback);
    }
    
    /// <summary>
    /// Build and Link have identical signatures, each taking the build manager interface and a
    /// late-bound package manager object.
    /// </summary>
    [Guid("B81CBCDD-4DA0-4ACD-83AE-8139A416581B")]
    [TypeLibType(((short)(4160)))]
    [ComImport()]
    public interface IVsdMsiBuildClient
    {
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Build([In()] [MarshalAs(UnmanagedType.Interface)] DeploymentLib.VsdMsiBuildManager MsiBuildManager, [In()] [MarshalAs(UnmanagedType.IDispatch)] object PackageManager);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Link([In()] [MarshalAs(UnmanagedType.Interface)] DeploymentLib.VsdMsiBuildManager MsiBuildManager, [In()] [MarshalAs(UnmanagedType.IDispatch)] object PackageManager);
    }
    
    [Guid("C2775CF2-F1B9-4E79-89D2-4F616584CE35")]
    [TypeLibType(((short)(4160)))]
    [ComImport()]
    public interface IVsdMsiBuildManager
    {
        /// <summary>
        /// Parameters is marshaled as a VARIANT and may be omitted. The result is an enumerable
        /// wrapper over what the statement yields, which can be walked with foreach through
        /// IVsdGetNewEnum.
        /// </summary>
        [DispId(14)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        DeploymentLib.IVsdGetNewEnum Statement([In()] [MarshalAs(UnmanagedType.BStr)] string Sql, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Parameters);
        
        /// <summary>
        /// Execute takes the same inputs as Statement but returns nothing, so it suits statements
        /// whose rows are not read.
        /// </summary>
        [DispId(15)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Execute([In()] [MarshalAs(UnmanagedType.BStr)] string Sql, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Parameters);
        
        /// <summary>
        /// The long name goes in as a BSTR, and the derived short name comes back as a new BSTR
        /// converted to a managed string.
        /// </summary>
        [DispId(17)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string CreateShortName([In()] [MarshalAs(UnmanagedType.BStr)] string bstrLongName);
        
        [DispId(18)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Commit();
        
        [DispId(19)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clean();
        
        [DispId(22)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RequestSign([MarshalAs(UnmanagedType.BStr)] string bstrFileName);
    }
}
#pragma warning restore 1591
