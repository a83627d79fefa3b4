#pragma warning disable CS1591


namespace HelpServiceTypeLib
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// FDual plus FDispatchable lets a caller bind either through the vtable in declaration order
    /// or late through IDispatch by DispId. ComImport means the runtime never builds an
    /// implementation. A cast of a COM object to this type succeeds only if that object answers
    /// QueryInterface for the GUID above, so the GUID must stay as it is.
    /// </summary>
    [
        System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable),
        System.Runtime.InteropServices.GuidAttribute("833E41AA-AFF7-4AC3-AAC2-9F24C1457BCE"),
        System.Runtime.InteropServices.ComImportAttribute(),
    ]
    public interface ISAFSession
    {
        
        /// <summary>
        /// Each property uses one DispId on the property and on both accessors, because IDispatch
        /// tells a read from a write by invoke kind rather than by a separate id. The four ids in
        /// this interface run consecutively from 134352144 through 134352147, and late-bound
        /// callers depend on these exact values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134352144)]
        uint SessionID
        {
            // The getter is forwarded to the COM object. A failing HRESULT from the native side
            // surfaces in managed code as an exception, not as a return value.
            [System.Runtime.InteropServices.DispIdAttribute(134352144)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter's [In] parameter is copied to native code only, and nothing is marshaled
            // back after the call.
            [System.Runtime.InteropServices.DispIdAttribute(134352144)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// ComAliasName keeps the native enum name in metadata. The value itself travels as the
        /// enum's underlying integer, so SessionStateEnum values must match the numbers the COM
        /// object uses.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134352145)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("HelpServiceTypeLib.SessionStateEnum")]
        SessionStateEnum SessionState
        {
            // The return-value alias repeats the enum name for the getter's result, so metadata
            // shows the same native type on read and on write.
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("HelpServiceTypeLib.SessionStateEnum")]
            [System.Runtime.InteropServices.DispIdAttribute(134352145)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // The setter mirrors the getter and shares DispId 134352145 with it.
            [System.Runtime.InteropServices.DispIdAttribute(134352145)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("HelpServiceTypeLib.SessionStateEnum")]
            set;
        }
        
        /// <summary>
        /// DomainName is marshaled as a BSTR in both directions, and a managed null goes across as
        /// a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134352146)]
        string DomainName
        {
            // The BSTR handed back by the COM object is copied into a new managed string and then
            // freed by the marshaler, so the caller owns nothing native.
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.InteropServices.DispIdAttribute(134352146)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            // A null managed string is passed as a null BSTR, and whether the object accepts that
            // is decided by its native implementation.
            [System.Runtime.InteropServices.DispIdAttribute(134352146)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// UserName follows the same BSTR rules as DomainName, with its own DispId 134352147.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134352147)]
        string UserName
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.InteropServices.DispIdAttribute(134352147)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(134352147)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
    }


    /// <summary>
    /// ISAFUser exposes the same DomainName and UserName pair as ISAFSession but under its own GUID
    /// and DispIds, 134351888 and 134351889. A reference typed as one interface cannot be used as
    /// the other without a cast that succeeds through QueryInterface.
    /// </summary>
    [
        System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable),
        System.Runtime.InteropServices.GuidAttribute("833E41A9-AFF7-4AC3-AAC2-9F24C1457BCE"),
        System.Runtime.InteropServices.ComImportAttribute(),
    ]
    public interface ISAFUser
    {
        
        /// <summary>
        /// These DispIds differ from those of the same-named properties in ISAFSession, so a
        /// late-bound caller must use the id of the interface it actually holds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134351888)]
        string DomainName
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.InteropServices.DispIdAttribute(134351888)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(134351888)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// This is the second and last property, and its getter and setter both use DispId
        /// 134351889.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134351889)]
        string UserName
        {
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [System.Runtime.InteropServices.DispIdAttribute(134351889)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(134351889)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
    }


    /// <summary>
    /// A ComImport class with a GuidAttribute is a creatable coclass. Calling new
    /// KeywordSearchWrapperClass() makes the runtime create the COM object registered under this
    /// class GUID and wrap it, and creation throws if no such class is registered.
    /// ClassInterfaceType.None means no class interface is produced, so callers reach the members
    /// through IPCHSEWrapperItem or KeywordSearchWrapper. FCanCreate marks the coclass as creatable
    /// in the type library.
    /// </summary>
    [
        System.Runtime.InteropServices.GuidAttribute("833E4014-AFF7-4AC3-AAC2-9F24C1457BCE"),
        System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None),
        System.Runtime.InteropServices.ComImportAttribute(),
        System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)
    ]
    public class KeywordSearchWrapperClass : IPCHSEWrapperItem, KeywordSearchWrapper
    {
        /// <summary>
        /// Every member is virtual extern with no body, so each call goes through the runtime to
        /// the COM object. Result hands back an IPCHCollection interface pointer wrapped for
        /// managed use. lStart and lEnd pass through as two 32-bit ints, and the native object
        /// decides how to treat that range.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134480144)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IPCHCollection Result([System.Runtime.InteropServices.InAttribute()] int lStart, [System.Runtime.InteropServices.InAttribute()] int lEnd);
        
        /// <summary>
        /// Param's DispId sits one above Result's. The five ids from 134480144 to 134480148 are the
        /// values late-bound callers look up.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134480145)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IPCHCollection Param();
        
        /// <summary>
        /// AddParam sends the name as a BSTR and the value as a VARIANT, which is what
        /// UnmanagedType.Struct on object means. For example, an int becomes a VARIANT of type
        /// VT_I4, a string becomes VT_BSTR, and null becomes an empty VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134480146)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AddParam([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrParamName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varValue);
        
        /// <summary>
        /// GetParam converts the stored VARIANT back to a managed object, so a VT_I4 comes back as
        /// a boxed int and the caller must cast it to the expected type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134480147)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern object GetParam([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrParamName);
        
        /// <summary>
        /// DelParam takes only the parameter name as a BSTR. As with the other calls, a failing
        /// HRESULT raises an exception in the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134480148)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DelParam([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrParamName);
    }

    /// <summary>
    /// Members without initializers count up from the previous one, so the values run from 0 for
    /// pchIncidentsInvalid through 7 for pchIncidentsMax. These integers cross the COM boundary
    /// unchanged, so inserting or reordering members would shift every later value and change what
    /// the native side receives.
    /// </summary>
    public enum IncidentCollectionOptionEnum
    {
        
        /// <summary>
        /// Zero is also the default of any uninitialized field of this enum type, so an unset
        /// option reads as pchIncidentsInvalid.
        /// </summary>
        pchIncidentsInvalid = 0,
        
        /// <summary>
        /// This member has value 1, and the next two have values 2 and 3.
        /// </summary>
        pchAllIncidents,
        
        pchOpenIncidents,
        
        pchClosedIncidents,
        
        /// <summary>
        /// Value 4 begins the AllUsers group, which runs through 6.
        /// </summary>
        pchAllIncidentsAllUsers,
        
        pchOpenIncidentsAllUsers,
        
        pchClosedIncidentsAllUsers,
        
        /// <summary>
        /// This member has value 7, one past the last named option. A check such as value &gt;
        /// pchIncidentsInvalid &amp;&amp; value &lt; pchIncidentsMax accepts exactly 1 through 6.
        /// </summary>
        pchIncidentsMax,
    }

    /// <summary>
    /// The same counting rule gives 0 for pchIncidentInvalid, 1 for open, 2 for closed and 3 for
    /// pchIncidentMax.
    /// </summary>
    public enum IncidentStatusEnum
    {
        
        /// <summary>
        /// An unset IncidentStatusEnum field holds this zero member.
        /// </summary>
        pchIncidentInvalid = 0,
        
        pchIncidentOpen,
        
        pchIncidentClosed,
        
        /// <summary>
        /// This member has value 3. A bounds check strictly between pchIncidentInvalid and this
        /// member leaves only the open and closed values, 1 and 2.
        /// </summary>
        pchIncidentMax,
    }
    
    
    /// <summary>
    /// The runtime calls an IUnknown-only interface's methods by vtable slot in declaration order,
    /// starting after the three IUnknown slots. Moving, adding or removing a method would send
    /// calls to the wrong native function. ComConversionLossAttribute records that not every native
    /// signature is represented exactly here.
    /// </summary>
    [
        System.Runtime.InteropServices.GuidAttribute("00020403-0000-0000-C000-000000000046"),
        System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown),
        System.Runtime.InteropServices.ComConversionLossAttribute(),
        System.Runtime.InteropServices.ComImportAttribute(),
    ]
    public interface ITypeComp
    {
        /// <summary>
        /// RemoteBind passes the name as a null-terminated UTF-16 LPWStr, together with a hash and
        /// flags supplied by the caller. ppTInfo comes back through TypeToTypeInfoMarshaler, which
        /// turns the native type-info pointer into a System.Type. The runtime loads that marshaler
        /// from the assembly-qualified string in MarshalType, so that assembly must be loadable at
        /// run time. ppFuncDesc and ppVarDesc are raw IntPtr values with no structure marshaling.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteBind([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string szName, [System.Runtime.InteropServices.InAttribute()] uint lHashVal, [System.Runtime.InteropServices.InAttribute()] ushort wFlags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.TypeToTypeInfoMarshaler, CustomMarshalers" +
            ", Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] out System.Type ppTInfo, out tagDESCKIND pDescKind, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppFuncDesc, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppVarDesc, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out ITypeComp ppTypeComp, [System.Runtime.InteropServices.ComAliasNameAttribute("HelpServiceTypeLib.DWORD")] out uint pDummy);
        
        /// <summary>
        /// RemoteBindType fills the second slot and returns only a type, through the same custom
        /// marshaler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteBindType([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string szName, [System.Runtime.InteropServices.InAttribute()] uint lHashVal, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.TypeToTypeInfoMarshaler, CustomMarshalers" +
            ", Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] out System.Type ppTInfo);
    }
    
    
    /// <summary>
    /// ITypeInfo is also vtable-bound through IUnknown, so its nineteen methods fill consecutive
    /// slots in exactly this order, from slot 3 through slot 21.
    /// </summary>
    [
        System.Runtime.InteropServices.GuidAttribute("00020401-0000-0000-C000-000000000046"),
        System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown),
        System.Runtime.InteropServices.ComConversionLossAttribute(),
        System.Runtime.InteropServices.ComImportAttribute(),
    ]
    public interface ITypeInfo
    {
        /// <summary>
        /// This method fills slot 3. ppTypeAttr is an [Out] IntPtr passed by value, so only the
        /// pointer value itself crosses. The ComAliasName on pDummy only records the DWORD name and
        /// does not change how the uint is marshaled.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteGetTypeAttr([System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppTypeAttr, [System.Runtime.InteropServices.ComAliasNameAttribute("HelpServiceTypeLib.DWORD")] out uint pDummy);
        
        /// <summary>
        /// GetTypeComp returns an ITypeComp wrapped as a managed interface reference, which links
        /// this interface to the binding calls declared above.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetTypeComp([System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out ITypeComp ppTComp);
        
        /// <summary>
        /// index is an unsigned 32-bit position, and the function descriptor comes back only as a
        /// raw IntPtr, as in RemoteGetTypeAttr.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteGetFuncDesc([System.Runtime.InteropServices.InAttribute()] uint index, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppFuncDesc, [System.Runtime.InteropServices.ComAliasNameAttribute("HelpServiceTypeLib.DWORD")] out uint pDummy);
        
        /// <summary>
        /// This is the variable counterpart of RemoteGetFuncDesc in the next slot, with the same
        /// raw-pointer and DWORD-alias shape.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteGetVarDesc([System.Runtime.InteropServices.InAttribute()] uint index, [System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppVarDesc, [System.Runtime.InteropServices.ComAliasNameAttribute("HelpServiceTypeLib.DWORD")] out uint pDummy);
        
        /// <summary>
        /// The names come back through one out string converted from a BSTR. cMaxNames is passed
        /// in, and pcNames is returned as a separate count.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteGetNames([System.Runtime.InteropServices.InAttribute()] int memid, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string rgBstrNames, [System.Runtime.InteropServices.InAttribute()] uint cMaxNames, out uint pcNames);
        
        /// <summary>
        /// The reference-type handle comes back as a uint, and GetRefTypeInfo further down accepts
        /// that handle as hreftype.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetRefTypeOfImplType([System.Runtime.InteropServices.InAttribute()] uint index, out uint pRefType);
        
        /// <summary>
        /// The flags come back as a plain int, with no enum type applied here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetImplTypeFlags([System.Runtime.InteropServices.InAttribute()] uint index, out int pImplTypeFlags);
        
        /// <summary>
        /// LocalGetIDsOfNames and the other Local methods take no parameters. Their place in the
        /// list keeps each later method at its native vtable slot, so they must stay where they are
        /// even if they are never called.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LocalGetIDsOfNames();
        
        /// <summary>
        /// LocalInvoke holds slot 11: it is ninth in the list, and 3 + 8 = 11.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LocalInvoke();
        
        /// <summary>
        /// Four results come back at once: the name, doc string and help file as BSTRs converted to
        /// managed strings, and the help context as a uint. memid and refPtrFlags are forwarded
        /// unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteGetDocumentation([System.Runtime.InteropServices.InAttribute()] int memid, [System.Runtime.InteropServices.InAttribute()] uint refPtrFlags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrDocString, out uint pdwHelpContext, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrHelpFile);
        
        /// <summary>
        /// invkind, of type tagINVOKEKIND, selects which kind of member access is meant. The DLL
        /// name and entry name return as strings, and the ordinal returns as a 16-bit value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteGetDllEntry([System.Runtime.InteropServices.InAttribute()] int memid, [System.Runtime.InteropServices.InAttribute()] tagINVOKEKIND invkind, [System.Runtime.InteropServices.InAttribute()] uint refPtrFlags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrDllName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrName, out ushort pwOrdinal);
        
        /// <summary>
        /// This turns a handle from GetRefTypeOfImplType into a System.Type through
        /// TypeToTypeInfoMarshaler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetRefTypeInfo([System.Runtime.InteropServices.InAttribute()] uint hreftype, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.TypeToTypeInfoMarshaler, CustomMarshalers" +
            ", Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] out System.Type ppTInfo);
        
        /// <summary>
        /// This method holds slot 15 for position, as described at LocalGetIDsOfNames.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LocalAddressOfMember();
        
        /// <summary>
        /// riid is passed by reference, so the GUID's address reaches native code. The created
        /// object returns as IUnknown and is wrapped as a plain object, which the caller casts to
        /// the interface that matches riid.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteCreateInstance([System.Runtime.InteropServices.InAttribute()] ref System.Guid riid, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)] out object ppvObj);
        
        /// <summary>
        /// GetMops returns one BSTR, converted to a string, for the given member id.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetMops([System.Runtime.InteropServices.InAttribute()] int memid, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrMops);
        
        /// <summary>
        /// This returns both the owning ITypeLib and this type's index inside it. That index is the
        /// kind of value ITypeLib.GetTypeInfo and GetTypeInfoType take.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteGetContainingTypeLib([System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out ITypeLib ppTLib, out uint pIndex);
        
        /// <summary>
        /// This and the last two methods fill slots 19 to 21 and are parameterless position
        /// holders, like the other Local methods.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LocalReleaseTypeAttr();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LocalReleaseFuncDesc();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LocalReleaseVarDesc();
    }
    
    
    /// <summary>
    /// ITypeLib follows the same vtable rules, and its ten methods fill slots 3 through 12 in this
    /// order.
    /// </summary>
    [
        System.Runtime.InteropServices.GuidAttribute("00020402-0000-0000-C000-000000000046"),
        System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIUnknown),
        System.Runtime.InteropServices.ComConversionLossAttribute(),
        System.Runtime.InteropServices.ComImportAttribute(),
    ]
    public interface ITypeLib
    {
        /// <summary>
        /// The returned count bounds the index for GetTypeInfo and GetTypeInfoType. For example,
        /// with a count of 5 the valid indexes are 0 through 4.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteGetTypeInfoCount(out uint pcTInfo);
        
        /// <summary>
        /// This returns the type at index as a System.Type through TypeToTypeInfoMarshaler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetTypeInfo([System.Runtime.InteropServices.InAttribute()] uint index, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.TypeToTypeInfoMarshaler, CustomMarshalers" +
            ", Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] out System.Type ppTInfo);
        
        /// <summary>
        /// This reports the kind of the type at index as a tagTYPEKIND without producing a
        /// System.Type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetTypeInfoType([System.Runtime.InteropServices.InAttribute()] uint index, out tagTYPEKIND pTKind);
        
        /// <summary>
        /// guid is passed by reference, and the matching type comes back through the same custom
        /// marshaler.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetTypeInfoOfGuid([System.Runtime.InteropServices.InAttribute()] ref System.Guid guid, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.TypeToTypeInfoMarshaler, CustomMarshalers" +
            ", Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] out System.Type ppTInfo);
        
        /// <summary>
        /// The library attributes arrive only as a raw pointer value, like the IntPtr results in
        /// ITypeInfo.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteGetLibAttr([System.Runtime.InteropServices.OutAttribute()] System.IntPtr ppTLibAttr, [System.Runtime.InteropServices.ComAliasNameAttribute("HelpServiceTypeLib.DWORD")] out uint pDummy);
        
        /// <summary>
        /// This returns an ITypeComp for binding across the library, the same interface
        /// ITypeInfo.GetTypeComp returns for a single type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetTypeComp([System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out ITypeComp ppTComp);
        
        /// <summary>
        /// index is a signed int here, unlike the uint indexes above. The four documentation
        /// results come back as in ITypeInfo.RemoteGetDocumentation.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteGetDocumentation([System.Runtime.InteropServices.InAttribute()] int index, [System.Runtime.InteropServices.InAttribute()] uint refPtrFlags, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrDocString, out uint pdwHelpContext, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrHelpFile);
        
        /// <summary>
        /// szNameBuf goes in as an LPWStr with its hash in lHashVal. pfName returns as an int flag
        /// and pBstrLibName as a string.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteIsName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string szNameBuf, [System.Runtime.InteropServices.InAttribute()] uint lHashVal, out int pfName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrLibName);
        
        /// <summary>
        /// pcFound is [In][Out] by reference, so the caller's value goes in and the value the
        /// native side writes is copied back. ppTInfo and rgMemId each return a single value: a
        /// System.Type and an int member id.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoteFindName([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)] string szNameBuf, [System.Runtime.InteropServices.InAttribute()] uint lHashVal, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.TypeToTypeInfoMarshaler, CustomMarshalers" +
            ", Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")] out System.Type ppTInfo, out int rgMemId, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref ushort pcFound, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] out string pBstrLibName);
        
        /// <summary>
        /// This parameterless method holds the tenth and last slot, slot 12.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LocalReleaseTLibAttr();
    }
    
    /// <summary>
    /// NetSearchWrapperClass follows the same creation rules as KeywordSearchWrapperClass under a
    /// different class GUID. Calling new NetSearchWrapperClass() creates the COM object registered
    /// for that GUID, and its members are reached through IPCHSEWrapperItem or NetSearchWrapper.
    /// </summary>
    [
        System.Runtime.InteropServices.GuidAttribute("833E4016-AFF7-4AC3-AAC2-9F24C1457BCE"),
        System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None),
        System.Runtime.InteropServices.ComImportAttribute(),
        System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)
    ]
    public class NetSearchWrapperClass : IPCHSEWrapperItem, NetSearchWrapper
    {
        /// <summary>
        /// Result and the four members after it carry the same DispIds as in
        /// KeywordSearchWrapperClass, 134480144 through 134480148. Late-bound code that calls by id
        /// can therefore drive either wrapper with the same numbers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134480144)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IPCHCollection Result([System.Runtime.InteropServices.InAttribute()] int lStart, [System.Runtime.InteropServices.InAttribute()] int lEnd);
        
        /// <summary>
        /// Param returns an IPCHCollection wrapped for managed use, as in the keyword wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134480145)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern IPCHCollection Param();
        
        /// <summary>
        /// AddParam marshals its value as a VARIANT. For example, a bool becomes VT_BOOL and null
        /// becomes an empty VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134480146)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AddParam([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrParamName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object varValue);
        
        /// <summary>
        /// GetParam converts the returned VARIANT back to a managed value, which the caller must
        /// cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134480147)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern object GetParam([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrParamName);
        
        /// <summary>
        /// DelParam sends only the name, and errors from the object surface as exceptions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(134480148)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void DelParam([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string bstrParamName);
    }
}

#pragma warning restore CS1591
