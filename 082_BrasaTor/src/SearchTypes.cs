/*
 * Declares the managed side of an unmanaged COM search component: a search-mode enumeration, a
 * creatable search object whose methods the runtime forwards to COM, and a collection object that
 * can be walked with foreach. No method has a body; each extern InternalCall member is dispatched
 * through COM, with strings marshaled as BSTRs and a bool returned. Event sinks are wired through
 * the source interfaces named on the search class.
 */
namespace BrasaTor {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    /// <summary>
    /// The int base keeps each member the width of a 32-bit COM enumeration, so values cross the
    /// boundary unchanged.
    /// </summary>
    [GuidAttribute("2F2AD89B-290D-445C-A2BF-A5386C230476")]
    public enum SearchModeEnum : int {
        
        /// <summary>
        /// Being zero, this member is what default(SearchModeEnum) and an unset enum field evaluate
        /// to.
        /// </summary>
        smDefault = 0,
        
        smAllWords = 1,
        
        smAnyWords = 2,
        
        smExactPhrase = 3,
    }
    
    [ComImportAttribute()]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ComSourceInterfacesAttribute("BrasaTor.DSearchEvents\0BrasaTor.ISearchEvents\0\0")]
    [GuidAttribute("3786D0D2-1943-46CA-B15B-E02019FF1459")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public partial class SearchClass : ISearch, Search, DSearchEvents_Event, ISearchEvents_Event {
        
        /// <summary>
        /// Because the method is extern with InternalCall, the runtime forwards the call to the
        /// wrapped COM object. DispId 18 is the dispatch identifier used when the member is called
        /// late-bound through IDispatch.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(18)]
        public virtual extern bool UpdateResultVisitedDate([In] [MarshalAs(UnmanagedType.BStr)] string Address);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(21)]
        public virtual extern bool DeleteResult([In] [MarshalAs(UnmanagedType.BStr)] string Address);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(2)]
        public virtual extern bool UpdateSearch([In] OperationFlagsEnum OperationFlags);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(10)]
        public virtual extern bool ValidateLinks([In] OperationFlagsEnum OperationFlags);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(20)]
        public virtual extern bool ExportResults([In] [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(15)]
        public virtual extern bool SortResults([In] ResultsSortTypeEnum SortType, [In] ResultsSortOrderEnum SortOrder);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(23)]
        public virtual extern bool SummarizeResult([In] [MarshalAs(UnmanagedType.BStr)] string Address);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(24)]
        public virtual extern bool GetResultAnnotation([In] [MarshalAs(UnmanagedType.BStr)] string Address, [MarshalAs(UnmanagedType.BStr)] out string Annotation);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(25)]
        public virtual extern bool SetResultAnnotation([In] [MarshalAs(UnmanagedType.BStr)] string Address, [In] [MarshalAs(UnmanagedType.BStr)] string Annotation);
        
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(27)]
        public virtual extern bool ShowResultProperties([In] [MarshalAs(UnmanagedType.BStr)] string Address);
    }
    
    /// <summary>
    /// Only enumeration is declared here, and it is reached through the IEnumerable interface.
    /// </summary>
    [ComImportAttribute()]
    [GuidAttribute("0B97EEC3-1D1B-4320-B482-F0DD990260F9")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate)]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class SearchCollectionClass : ISearchCollection, SearchCollection, System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is the standard COM new-enumerator identifier. The custom marshaler wraps the
        /// returned COM IEnumVARIANT as an IEnumerator, which lets foreach walk the collection.
        /// FHidden keeps the member out of type-library browsers.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispIdAttribute(-4)]
        [TypeLibFuncAttribute(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
