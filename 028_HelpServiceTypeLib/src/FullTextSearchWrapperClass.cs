/*
 * Declares a COM-imported class whose methods are all extern and carried out by the wrapped COM
 * object: fetching a result collection for a start and end index, returning the parameter
 * collection, and adding, reading and deleting named parameters.
 */
namespace HelpServiceTypeLib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Because the class is COM-imported and marked creatable, constructing it with new creates the
    /// COM object registered under this GUID. With no generated class interface, callers reach it
    /// through its two interfaces; parameter names are marshalled as BSTRs and values as VARIANTs.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [GuidAttribute("833E4015-AFF7-4AC3-AAC2-9F24C1457BCE")]
    [ComImport()]
    public class FullTextSearchWrapperClass : IPCHSEWrapperItem, FullTextSearchWrapper
    {
        
        // Member: Result
        [DispIdAttribute(134480144)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IPCHCollection Result([In] int lStart, [In] int lEnd);
        
        // Member: Param
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134480145)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IPCHCollection Param();
        
        // Member: AddParam
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134480146)]
        public virtual extern void AddParam([In, MarshalAs(UnmanagedType.BStr)] string bstrParamName, [In, MarshalAs(UnmanagedType.Struct)] object varValue);
        
        // Member: GetParam
        [DispId(134480147)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetParam([In, MarshalAs(UnmanagedType.BStr)] string bstrParamName);
        
        // Member: DelParam
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(134480148)]
        public virtual extern void DelParam([In, MarshalAs(UnmanagedType.BStr)] string bstrParamName);
    }
}
