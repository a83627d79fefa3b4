/*
 * Declares COM interfaces for a deployment object model so managed code can drive existing COM
 * objects: a deployable that is opened from a file or stream, saved, closed, built, validated and
 * deployed through manager objects handed to it, plus keyed collections with filtered subsets and
 * enumeration, a collection manager, and a hidden builder. The runtime implements none of these
 * members, and every call goes to the COM object behind the cast. Dual interfaces are reached
 * either through vtable slots, which follow declaration order, or through the DispIds, so both the
 * order and the ids must match the COM side. Methods are void without PreserveSig, so a failing
 * HRESULT is thrown as an exception.
 */
#pragma warning disable 1591

namespace DeploymentLib
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// DefaultMember names Type, which holds DispId 0, the value a late-bound caller reads when it
    /// uses the object itself as a value.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Reflection.DefaultMemberAttribute("Type")]
    [System.Runtime.InteropServices.GuidAttribute("8943513F-453A-4BBD-9CE8-F979AA90C978")]
    public interface IVsdDeployable
    {
        /// <summary>
        /// Only a getter is declared, so assigning Type does not compile; the result arrives as an
        /// interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        global::DeploymentLib.IVsdDeployableType Type
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.InteropServices.DispIdAttribute(0)]
            get;
        }
        
        /// <summary>
        /// RootFolder is a read-write BSTR property, and its getter and setter share DispId 1, as
        /// COM property get and put pairs do.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        string RootFolder
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// PlugIns, Editors and Events come back as IVsdCollectionSubset, so callers can look up,
        /// count and enumerate them but get no Add or Remove, which only IVsdCollection declares.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        global::DeploymentLib.IVsdCollectionSubset PlugIns
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        global::DeploymentLib.IVsdCollectionSubset Editors
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            get;
        }
        
        /// <summary>
        /// DispId 15 sits between ids 3 and 4 in declaration order; the vtable slot follows
        /// position while late binding follows the id, so moving or renumbering this block breaks
        /// one of the two paths.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        global::DeploymentLib.IVsdCollectionSubset Events
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.InteropServices.DispIdAttribute(15)]
            get;
        }
        
        /// <summary>
        /// Parent is typed object and marshalled as IUnknown, so any COM object can be assigned,
        /// and the getter yields a wrapper that callers must cast to the interface they need.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        object Parent
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
            [System.Runtime.InteropServices.DispIdAttribute(16)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(16)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
            set;
        }
        
        /// <summary>
        /// FileName travels as a BSTR; ReadOnly carries OptionalAttribute, which marks it optional
        /// in the COM description of the method.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void OpenFromFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] bool ReadOnly);
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void SaveToFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        
        /// <summary>
        /// FHidden keeps this stream overload out of type browsers without blocking calls; unlike
        /// in OpenFromFile, ReadOnly here is not marked optional.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void OpenFromStream([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] global::DeploymentLib.IVsPropertyStreamIn StreamIn, [System.Runtime.InteropServices.InAttribute()] bool ReadOnly);
        
        /// <summary>
        /// Hidden counterpart of SaveToFile that writes into the supplied IVsPropertyStreamOut
        /// instead of a named file.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void SaveToStream([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] global::DeploymentLib.IVsPropertyStreamOut StreamOut);
        
        /// <summary>
        /// Close has DispId 6 yet follows ids 10 and 11 in declaration order; as with Events, keep
        /// both its position and its id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void Close();
        
        /// <summary>
        /// Build, Validate and Deploy share one shape: a manager interface that receives the work,
        /// plus a Background flag passed as a plain bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void Build([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] global::DeploymentLib.IVsdBuildManager BuildManager, [System.Runtime.InteropServices.InAttribute()] bool Background);
        
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        void Validate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] global::DeploymentLib.IVsdValidationManager ValidationManager, [System.Runtime.InteropServices.InAttribute()] bool Background);
        
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        void Deploy([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] global::DeploymentLib.IVsdDeploymentManager DeploymentManager, [System.Runtime.InteropServices.InAttribute()] bool Background);
        
        /// <summary>
        /// ApplyTemplate accepts the template as an IVsdDeployableTemplate interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        void ApplyTemplate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] global::DeploymentLib.IVsdDeployableTemplate Template);
        
        /// <summary>
        /// The service provider comes back through an out parameter rather than a return value; a
        /// failing HRESULT is thrown before the caller can read it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void GetSite([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out IServiceProvider ppIServiceProvider);
        
        /// <summary>
        /// Unlike GetSite, MsmCache and AssemblyBinder, this getter is not hidden, so type browsers
        /// list it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        void GetTaskList([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out global::DeploymentLib.IVsdTaskList ppIVsdTaskList);
        
        /// <summary>
        /// MsmCache and AssemblyBinder are methods, not properties, despite their noun names; each
        /// hands back its object through an out parameter, under DispIds 17 and 18.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void MsmCache([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out global::DeploymentLib.VsdMsmCache ppIVsdMsmCache);
        
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void AssemblyBinder([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out global::DeploymentLib.VsdAssemblyBinder ppIVsdAssemblyBinder);
    }
    
    /// <summary>
    /// Extending IEnumerable lets foreach run over the collection; DefaultMember names Item, the
    /// DispId 0 member, so late-bound callers can index the collection directly.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Reflection.DefaultMemberAttribute("Item")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("4999727C-3D0E-49C3-93F7-85DAA00E6B03")]
    public interface IVsdCollection : System.Collections.IEnumerable
    {
        /// <summary>
        /// Add takes a string key and any IDispatch object and returns an IDispatch object; the
        /// signature does not say whether that is the same object passed in.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Key, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// Lookup is by string key only; no index overload is declared.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object Item([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Key);
        
        /// <summary>
        /// KeyOfObject is the reverse lookup, from an object to its key.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string KeyOfObject([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// Remove works by key and RemoveObject by object; their DispIds 2 and 5 are not in
        /// declaration order either.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Key);
        
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void RemoveObject([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// Subset takes an optional IVsdSubsetFilter and returns the subset type, which declares
        /// Subset again, so filters can be chained.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        global::DeploymentLib.IVsdCollectionSubset Subset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.OptionalAttribute()] global::DeploymentLib.IVsdSubsetFilter Filter);
        
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM; the custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator, and new hides IEnumerable.GetEnumerator so foreach on
        /// this interface calls this member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// A subset offers lookup, further filtering, reverse key lookup, Count and enumeration, but
    /// declares no members that add or remove.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Reflection.DefaultMemberAttribute("Item")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("69EB35D4-F357-4AD9-936A-C23817421AEA")]
    public interface IVsdCollectionSubset : System.Collections.IEnumerable
    {
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object Item([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Key);
        
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        global::DeploymentLib.IVsdCollectionSubset Subset([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.OptionalAttribute()] global::DeploymentLib.IVsdSubsetFilter Filter);
        
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string KeyOfObject([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// Count is read-only and sits under DispId 8.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        int Count
        {
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            get;
        }
        
        /// <summary>
        /// Keys is hidden and returns an IVsdGetNewEnum object rather than a subset.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        global::DeploymentLib.IVsdGetNewEnum Keys
        {
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Same enumeration arrangement as IVsdCollection.GetEnumerator: standard enumerator
        /// DispId, custom marshaler, and new to hide the base member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// This is the manager type that IVsdDeployable.Build receives; it takes a deployable to build
    /// and offers Cancel.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("8D4C6DE9-8FD0-4813-AD79-2FAA506AD110")]
    public interface IVsdBuildManager
    {
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void Build([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] global::DeploymentLib.IVsdDeployable Deployable);
        
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void Cancel();
    }
    
    /// <summary>
    /// DefaultMember names AddObject because it holds DispId 0, so a late-bound default call on the
    /// manager adds an object.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Reflection.DefaultMemberAttribute("AddObject")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("80E67B97-6C74-45A1-AC57-56022DC1909B")]
    public interface IVsdCollectionManager
    {
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        void AddObject([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Key, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object Object);
        
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void RemoveObject([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// GetKeyofObject is spelled with a lowercase o, unlike KeyOfObject on the collections, and
        /// managed callers must use the spelling as declared.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetKeyofObject([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object Object);
    }
    
    /// <summary>
    /// InterfaceIsIUnknown gives this interface no IDispatch, so it carries no DispIds and is
    /// reached only by vtable slot; FHidden keeps it out of type browsers.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown)]
    [System.Runtime.InteropServices.GuidAttribute("2C4043F1-41ED-4571-8812-AF59627DB66E")]
    public interface IVsdBaseBuilder
    {
        /// <summary>
        /// The single method hands back an IVsdDeploymentManager through an out parameter, the same
        /// type that IVsdDeployable.Deploy accepts.
        /// </summary>
        void GetDeploymentManager([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out global::DeploymentLib.IVsdDeploymentManager ppIVsdDeploymentManager);
    }
}
#pragma warning restore 1591
