/*
 * Declares managed wrappers for COM classes that can be created, so .NET code can create them with
 * new and call them through the interfaces each class lists. Every class is marked ComImport and
 * every method is extern with InternalCall, so no method body runs in managed code. The runtime
 * creates the COM object whose class identifier the Guid attribute gives, and forwards each call
 * to it. Strings cross as BSTRs, objects as IDispatch or interface pointers, and loosely typed
 * parameters as VARIANTs, as each MarshalAs attribute states. No managed state is kept, so all
 * behaviour lives in the COM implementation.
 */
namespace DeploymentLib {
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the COM class identifier used when new creates the object, so changing it
    /// creates a different class or fails. ClassInterfaceType.None means no class interface is
    /// generated, so the members are reached only through the interfaces listed on the class.
    /// </summary>
    [GuidAttribute("3385D5DD-F8EB-4646-B433-6F4BB4E430A5")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComImportAttribute()]
    public class VsdCabBuildManagerClass : IVsdCabBuildManager, VsdCabBuildManager, IVsdBuildManager, IVsdPackageManagerEvent {
        /// <summary>
        /// extern with InternalCall leaves the body to the runtime, which calls the matching
        /// interface slot on the COM object. Deployable is passed as an interface pointer rather
        /// than through IDispatch.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Build([InAttribute()] [MarshalAs(UnmanagedType.Interface)] IVsdDeployable Deployable);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Cancel();
        /// <summary>
        /// Continue gets its value from the COM side before the call returns; the managed wrapper
        /// never sets it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnPackageStart(out bool Continue);
        /// <summary>
        /// EventObject crosses as an IDispatch pointer and Message as a BSTR; the ints pass by
        /// value. Continue is written back by the COM object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnPackageError([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [InAttribute()] int ID, [InAttribute()] int Error, [InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Message, [InAttribute()] int lHelpContext, out bool Continue);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnPackageStatus([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [InAttribute()] int ID, [InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Message, out bool Continue);
        /// <summary>
        /// Both counts are passed by value and nothing comes back, so this call cannot ask the
        /// caller to stop, unlike the other event methods.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnPackageProgress([InAttribute()] int lProcessed, [InAttribute()] int lTotal);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnPackageEnd(out bool Continue);
    }
    
    /// <summary>
    /// DefaultMember names Item as the default member, matching its DispId of 0, so late-bound
    /// callers can index the collection by key without naming Item.
    /// </summary>
    [DefaultMemberAttribute("Item")]
    [GuidAttribute("DA0F9316-28BB-4452-A443-0E5EA58D6717")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComImportAttribute()]
    public class VsdCollectionClass : IVsdCollection, VsdCollection, System.Collections.IEnumerable {
        
        /// <summary>
        /// The DispId values are the dispatch ids that late-bound IDispatch callers use, so they
        /// must match the type library. Changing one breaks late-bound calls even though
        /// early-bound interface calls still work.
        /// </summary>
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Key, [InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// Dispatch id 0 is the standard value-member id, so this is the member called when the
        /// object itself is invoked with a key.
        /// </summary>
        [DispIdAttribute(0)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Item([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Key);
        
        /// <summary>
        /// Does the reverse of Item: it takes an object and returns its key as a BSTR.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string KeyOfObject([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// Removes by key, while RemoveObject below removes by object; they have separate dispatch
        /// ids.
        /// </summary>
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Key);
        
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void RemoveObject([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object Object);

        /// <summary>
        /// Filter is marked optional in the type library, so callers may leave it out. The result
        /// comes back as an interface pointer, not IDispatch.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IVsdCollectionSubset Subset([InAttribute()] [MarshalAs(UnmanagedType.Interface)] [Optional()] IVsdSubsetFilter Filter);
        
        /// <summary>
        /// FHidden hides the member from type browsers. Dispatch id -4 is the standard id for
        /// creating an enumerator. The custom marshaler turns the returned COM enumerator into an
        /// IEnumerator, so foreach works on the collection. The marshaler is loaded by the assembly
        /// name in the string, so that name must resolve at run time or enumeration fails.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(-4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
            "1d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
    
    [GuidAttribute("0DE20955-9BEB-4CAB-9345-3B36D33D895D")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComImportAttribute()]
    public class VsdDeploymentClass : IVsdDeployment, VsdDeployment {

        /// <summary>
        /// Takes a string id as a BSTR and returns the new object as an IVsdDeployable interface
        /// pointer.
        /// </summary>
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IVsdDeployable CreateDeployable([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string DeployableID);
    }
    
    [GuidAttribute("9BBF7AD1-9153-465C-88FD-6AA23494C136")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComImportAttribute()]
    public class VsdDeploymentPackageClass : IVsdDeploymentPackage, VsdDeploymentPackage {
        /// <summary>
        /// The provider is passed as an interface pointer; its lifetime on the COM side is up to
        /// the COM object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SetSite([InAttribute()] [MarshalAs(UnmanagedType.Interface)] IServiceProvider pSP);
        /// <summary>
        /// The answer comes back as an int, not a bool, so callers test it against zero.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void QueryClose(out int pfCanClose);
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Close();
        /// <summary>
        /// pszPropName is marshaled as a null-terminated UTF-16 pointer rather than a BSTR,
        /// matching its interface signature. The result comes back through the out parameter as an
        /// IDispatch object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void GetAutomationObject([InAttribute()] [MarshalAs(UnmanagedType.LPWStr)] string pszPropName, [MarshalAs(UnmanagedType.IDispatch)] out object ppDisp);
        /// <summary>
        /// The Guid is passed by address because of ref, but InAttribute means it is only copied
        /// in. Changes made on the COM side are not copied back.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void CreateTool([InAttribute()] ref System.Guid rguidPersistenceSlot);
        /// <summary>
        /// The flags are passed as an unsigned int by value.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void ResetDefaults([InAttribute()] uint grfFlags);
        /// <summary>
        /// InAttribute and OutAttribute together with ref copy the struct to native memory and back
        /// again, so fields the COM object fills in are visible to the caller after the call.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void GetPropertyPage([InAttribute()] ref System.Guid rguidPage, [InAttribute()] [OutAttribute()] ref _VSPROPSHEETPAGE ppage);
    }

    [DefaultMemberAttribute("Item")]
    [GuidAttribute("3D2B2FC3-E5BF-486B-BFAB-FC46DA874390")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComImportAttribute()]
    [ComSourceInterfacesAttribute("DeploymentLib.IVsdManagedCollectionEvent\0\0")]
    public partial class VsdManagedCollectionClass : IVsdManagedCollection, VsdManagedCollection, IVsdManagedCollectionEvent_Event, IVsdPersistProperties, System.Collections.IEnumerable {
        
        /// <summary>
        /// The class attributes also name IVsdManagedCollectionEvent as the source interface; that
        /// name list is null-separated and ends with a double null. Through it, events raised by
        /// the COM object reach handlers added through IVsdManagedCollectionEvent_Event. This
        /// enumerator uses the same dispatch id and custom marshaler as VsdCollectionClass.
        /// </summary>
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [DispIdAttribute(-4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAsAttribute(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
            "1d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Unlike VsdCollectionClass.Add, this overload takes only the object. The keyed form is
        /// AddWithKey, with dispatch id 10.
        /// </summary>
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object Object);
        
        [DispIdAttribute(0)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Item([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Key);
        
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string KeyOfObject([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object Object);
        
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Key);
        
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void RemoveObject([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// Here Filter is required and only Managed is optional, which is the reverse of
        /// VsdCollectionClass.Subset, where the filter itself may be left out.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IVsdCollectionSubset Subset([InAttribute()] [MarshalAs(UnmanagedType.Interface)] IVsdSubsetFilter Filter, [InAttribute()] [Optional()] bool Managed);
        
        /// <summary>
        /// Passes the manager as an interface pointer rather than through IDispatch.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SetCollectionManager([InAttribute()] [MarshalAs(UnmanagedType.Interface)] IVsdCollectionManager CollectionManager);
        
        /// <summary>
        /// The owner has no InAttribute, but a by-value parameter is marshaled in only by default,
        /// so the behaviour is the same.
        /// </summary>
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SetOwner([MarshalAs(UnmanagedType.IDispatch)] object Owner);
        
        /// <summary>
        /// Carries the keyed add that Add on this class lacks. The key crosses as a BSTR and the
        /// object as IDispatch.
        /// </summary>
        [DispIdAttribute(10)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object AddWithKey([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Key, [InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object Object);
        
        /// <summary>
        /// The dispatch ids on this class skip some numbers. Gaps do no harm, because late-bound
        /// callers look ids up rather than count them.
        /// </summary>
        [DispIdAttribute(12)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Close();
        
        /// <summary>
        /// This and the two methods below come from IVsdPersistProperties and carry no DispId.
        /// Write gets an output stream, while Read and FixUp get input streams.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void WriteProperties([InAttribute()] [MarshalAs(UnmanagedType.Interface)] IVsdPropertyStreamOut PropertyStream);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void ReadProperties([InAttribute()] [MarshalAs(UnmanagedType.Interface)] IVsdPropertyStreamIn PropertyStream);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void FixUpProperties([InAttribute()] [MarshalAs(UnmanagedType.Interface)] IVsdPropertyStreamIn PropertyStream);
    }
    
    [GuidAttribute("338CF265-6446-4968-A2A5-4775D481C66D")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComImportAttribute()]
    public class VsdMsiBuildManagerClass : IVsdMsiBuildManager, VsdMsiBuildManager, IVsdBuildManager, IVsdPackageManagerEvent {

        /// <summary>
        /// Sql crosses as a BSTR and Parameters as a VARIANT, which may be left out. The result
        /// comes back as an IVsdGetNewEnum interface pointer.
        /// </summary>
        [DispIdAttribute(14)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IVsdGetNewEnum Statement([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Sql, [InAttribute()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Parameters);
        
        /// <summary>
        /// Takes the same parameters as Statement but returns nothing, so no rows can be read back.
        /// </summary>
        [DispIdAttribute(15)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Execute([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Sql, [InAttribute()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Parameters);

        /// <summary>
        /// Takes the long name as a BSTR and returns the new name as a BSTR.
        /// </summary>
        [DispIdAttribute(17)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string CreateShortName([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string bstrLongName);
        
        [DispIdAttribute(18)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Commit();
        
        [DispIdAttribute(19)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Clean();
        
        /// <summary>
        /// The file name is passed in as a BSTR.
        /// </summary>
        [DispIdAttribute(22)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void RequestSign([MarshalAs(UnmanagedType.BStr)] string bstrFileName);

        /// <summary>
        /// Both build manager classes list IVsdBuildManager with this same Build signature, so code
        /// holding that interface can drive either one.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Build([InAttribute()] [MarshalAs(UnmanagedType.Interface)] IVsdDeployable Deployable);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Cancel();

        /// <summary>
        /// These event methods repeat the ones on VsdCabBuildManagerClass exactly, because both
        /// classes implement IVsdPackageManagerEvent.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnPackageStart(out bool Continue);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnPackageError([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [InAttribute()] int ID, [InAttribute()] int Error, [InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Message, [InAttribute()] int lHelpContext, out bool Continue);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnPackageStatus([InAttribute()] [MarshalAs(UnmanagedType.IDispatch)] object EventObject, [InAttribute()] int ID, [InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Message, out bool Continue);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnPackageProgress([InAttribute()] int lProcessed, [InAttribute()] int lTotal);

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void OnPackageEnd(out bool Continue);
    }

    [GuidAttribute("32A86481-D18B-423D-A73E-31C234A28AA2")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComImportAttribute()]
    public class VsdMsiDatabaseClass : IVsdMsiDatabase, VsdMsiDatabase {

        /// <summary>
        /// Mode is marked optional, so callers may leave it out. It is marshaled as the enum's
        /// underlying integer.
        /// </summary>
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Open([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Database, [InAttribute()] [Optional()] vsdMsiDatabaseMode Mode);

        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Close();
        
        [DispIdAttribute(8)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Commit();
        
        /// <summary>
        /// Same marshaling as VsdMsiBuildManagerClass.Statement, but it has its own dispatch id on
        /// this class, so ids cannot be shared between the two classes.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IVsdGetNewEnum Statement([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Sql, [InAttribute()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Parameters);
        
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Execute([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string Sql, [InAttribute()] [MarshalAs(UnmanagedType.Struct)] [Optional()] object Parameters);
        
        /// <summary>
        /// The code page and the language id below each pass as a plain int by value.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SetCodePage([InAttribute()] int CodePage);
        
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SetLanguageID([InAttribute()] int LanguageID);
        
        /// <summary>
        /// Dispatch id 10 follows id 8, which belongs to Commit. The gap is harmless for late-bound
        /// lookup.
        /// </summary>
        [DispIdAttribute(10)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void SetSchema([InAttribute()] int Schema);
    }
    
    [GuidAttribute("EE2C7148-C57C-4B94-9F8A-B5487D6763D6")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComImportAttribute()]
    public class VsdMsiDeploymentManagerClass : IVsdMsiDeploymentManager, VsdMsiDeploymentManager, IVsdDeploymentManager {

        /// <summary>
        /// Deployable crosses as an interface pointer, as in the build managers' Build.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Deploy([InAttribute()] [MarshalAs(UnmanagedType.Interface)] IVsdDeployable Deployable);

        /// <summary>
        /// Rollback, Commit and Cancel take no arguments and return nothing, so any failure reaches
        /// managed code only as a COM error.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Rollback();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Commit();

        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Cancel();
    }
    
    [GuidAttribute("55DEE44B-2593-41BF-9002-55D539698C72")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComImportAttribute()]
    public class VsdMsiOutputsClass : IVsdMsiOutputs, VsdMsiOutputs {
        /// <summary>
        /// Attributes is an optional unsigned int, and the file name crosses as a BSTR.
        /// </summary>
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        public virtual extern void Open([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string FileName, [InAttribute()] [Optional()] uint Attributes);
    }
}
