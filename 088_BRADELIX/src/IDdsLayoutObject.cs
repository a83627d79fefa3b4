/*
 * Declares the COM dual interface through which managed code reads and sets the state of one
 * layout object held by a COM object: flags, attach-point lists, a custom data value, a parent
 * link and a children collection. It also declares queries that return attached objects and
 * attach-point indices. Every member is an InternalCall stub with no managed body, so each call
 * passes through the runtime callable wrapper to the COM object. Results come back as other
 * interfaces from the same namespace: IDdsPoints for point lists and IDdsLayoutObjects for
 * collections. No state is kept on the managed side.
 */
namespace BRADELIX {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID is the interface id the runtime passes to QueryInterface when a wrapper is cast to
    /// this type. For a ComImport interface, the order of declared members fixes the vtable slots,
    /// with each property accessor taking its own slot. Reordering, inserting or removing a member
    /// shifts every later slot, and early-bound calls then reach the wrong native method. The dual
    /// and dispatchable flags also allow late-bound calls, which use the DispId numbers instead of
    /// slot order.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("5F847509-3E17-11D3-BABB-00C04F72FB4E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IDdsLayoutObject {
        
        /// <summary>
        /// The property and each accessor repeat the same DispId so that both late-bound get and
        /// put map to one dispatch member. The bool is marshaled as a COM VARIANT_BOOL, which is
        /// the default for COM interface parameters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8001)]
        bool AllowLayout {
            [System.Runtime.InteropServices.DispIdAttribute(8001)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8001)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(8002)]
        bool Visible {
            [System.Runtime.InteropServices.DispIdAttribute(8002)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8002)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// The getter returns an IDdsPoints interface pointer rather than an array. Whether that
        /// list is shared with the object or copied is decided by the COM side, so code that edits
        /// it should not rely on either behavior.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8003)]
        IDdsPoints AttachPoints {
            [System.Runtime.InteropServices.DispIdAttribute(8003)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8003)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// The type library names this value LONG_PTR, but this declaration carries it as a 32-bit
        /// int. Only values that fit in an int can pass through it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8004)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("BRADELIX.LONG_PTR")]
        int CustomData {
            [System.Runtime.InteropServices.DispIdAttribute(8004)]
            [return: System.Runtime.InteropServices.ComAliasNameAttribute("BRADELIX.LONG_PTR")]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8004)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.ComAliasNameAttribute("BRADELIX.LONG_PTR")]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(8005)]
        bool Dirty {
            [System.Runtime.InteropServices.DispIdAttribute(8005)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8005)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Read-only: only a getter slot is declared. The DdsLayoutObjectType enum returned here is
        /// the same type that AttachedObjects takes as its Type filter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8006)]
        DdsLayoutObjectType Type {
            [System.Runtime.InteropServices.DispIdAttribute(8006)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(8007)]
        bool SnapToGrid {
            [System.Runtime.InteropServices.DispIdAttribute(8007)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8007)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// Read-only, like Type and HasChildren.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8009)]
        int Cookie {
            [System.Runtime.InteropServices.DispIdAttribute(8009)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Has the same shape as AttachPoints, an IDdsPoints read and written through an interface
        /// pointer, but uses its own DispId, so the two lists are separate dispatch members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8017)]
        IDdsPoints CustomAttachPoints {
            [System.Runtime.InteropServices.DispIdAttribute(8017)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8017)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// Its DispId, 8008, is lower than those of the two members declared before it. That is
        /// harmless because early-bound calls use vtable order, not DispId order, so the numbers
        /// must not be sorted by moving members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8008)]
        IDdsLayoutObject Parent {
            [System.Runtime.InteropServices.DispIdAttribute(8008)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8008)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// Returns a new IDdsLayoutObjects collection interface. Style crosses as a BSTR. The three
        /// bool flags cross as VARIANT_BOOL, in the order Recurse, IncludeChildren,
        /// DirectlyConnected, and all of them are required, unlike the optional arguments elsewhere
        /// in these interfaces.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8010)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsLayoutObjects AttachedObjects([System.Runtime.InteropServices.In()] DdsLayoutObjectDirection Direction, [System.Runtime.InteropServices.In()] DdsLayoutObjectType Type, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Style, [System.Runtime.InteropServices.In()] bool Recurse, [System.Runtime.InteropServices.In()] bool IncludeChildren, [System.Runtime.InteropServices.In()] bool DirectlyConnected);

        /// <summary>
        /// Takes a point as x then y and returns an int attach-point index, the same kind of value
        /// that GetWorldCoordOfAttPtIdx takes as its Index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8011)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetAttPtIdxCloseToPt([System.Runtime.InteropServices.In()] int x, [System.Runtime.InteropServices.In()] int y);
        
        /// <summary>
        /// The coordinates come back through out parameters, so callers need not initialize x and y
        /// before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8012)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetWorldCoordOfAttPtIdx([System.Runtime.InteropServices.In()] int Index, out int x, out int y);
        
        /// <summary>
        /// Takes another layout object as an interface pointer and returns an int index of the same
        /// kind used by the two methods above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8013)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetAttPtIdxOfAttachedObject([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);
        
        [System.Runtime.InteropServices.DispIdAttribute(8014)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ResetAttachPoints();
        
        /// <summary>
        /// The argument is typed IDdsLayoutObject even though its name refers to a connector, so
        /// any layout object wrapper compiles here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8015)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsPoints QueryValidAttachPoints([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutConnector);
        
        /// <summary>
        /// A C# indexer whose only argument is the bool fRecurse. The IndexerName attribute makes
        /// the accessor's metadata name get_Children, which keeps the indexer's getter aligned with
        /// the Children property in the COM interface. In C# it is read as obj[true] or obj[false],
        /// never by position.
        /// </summary>
        [System.Runtime.CompilerServices.IndexerName("Children")]
        [System.Runtime.InteropServices.DispIdAttribute(8016)]
        IDdsLayoutObjects this[[System.Runtime.InteropServices.In()] bool fRecurse] {
            [System.Runtime.InteropServices.DispIdAttribute(8016)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Getter only. It reports the children state without building the IDdsLayoutObjects
        /// collection that the Children indexer returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8018)]
        bool HasChildren {
            [System.Runtime.InteropServices.DispIdAttribute(8018)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
    }
}
