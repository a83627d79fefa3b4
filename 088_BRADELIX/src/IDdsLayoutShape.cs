/*
 * Declares the COM dual interface for a layout object's geometry and layout style: position and
 * size properties, a bounding-rectangle query, absolute and relative moves, and a per-side
 * attach-point query. It does not inherit IDdsLayoutObject. A wrapper that needs both is cast from
 * one interface to the other, and each cast goes through QueryInterface, which throws
 * InvalidCastException when the COM object lacks the interface. All members are InternalCall stubs
 * whose vtable order follows the declaration order.
 */
namespace BRADELIX {
    using System.Runtime.InteropServices;
    
    
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("5F84750A-3E17-11D3-BABB-00C04F72FB4E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface IDdsLayoutShape {
        
        /// <summary>
        /// Size and position are plain ints with getter and setter slots. Units and origin are
        /// decided by the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8101)]
        int Height {
            [System.Runtime.InteropServices.DispIdAttribute(8101)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8101)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(8102)]
        int Width {
            [System.Runtime.InteropServices.DispIdAttribute(8102)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8102)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(8103)]
        int Top {
            [System.Runtime.InteropServices.DispIdAttribute(8103)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8103)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(8104)]
        int Left {
            [System.Runtime.InteropServices.DispIdAttribute(8104)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8104)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            set;
        }
        
        /// <summary>
        /// The string is marshaled as a BSTR in both directions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8106)]
        string LayoutStyle {
            [System.Runtime.InteropServices.DispIdAttribute(8106)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(8106)]
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// The outputs come back in the order Top, Left, Height, Width, not in x, y, width, height
        /// order, so positional arguments are easy to swap. IncludeChildren is optional and
        /// defaults to false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8107)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BoundingRect(out int Top, out int Left, out int Height, out int Width, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(false)] bool IncludeChildren);
        
        /// <summary>
        /// Top comes before Left. Height and Width are optional and default to -1, and
        /// IncludeChildren defaults to false. Move(10, 20) therefore sends Top 10, Left 20, Height
        /// -1, Width -1, IncludeChildren false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8108)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Move([System.Runtime.InteropServices.In()] int Top, [System.Runtime.InteropServices.In()] int Left, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(-1)] int Height, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(-1)] int Width, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(false)] bool IncludeChildren);
        
        /// <summary>
        /// The argument order is x then y, the reverse of Move's Top-then-Left. A horizontal delta
        /// goes first here but second in Move.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8109)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MoveByDelta([System.Runtime.InteropServices.In()] int x, [System.Runtime.InteropServices.In()] int y, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.DefaultParameterValue(false)] bool IncludeChildren);
        
        /// <summary>
        /// Takes a side, given as a DdsLayoutDirection, and another object typed IDdsLayoutObject
        /// rather than IDdsLayoutShape. It returns the points as an IDdsPoints interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8110)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsPoints QueryValidAttPtsPerSide([System.Runtime.InteropServices.In()] DdsLayoutDirection AttachPointSide, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);
    }
}
