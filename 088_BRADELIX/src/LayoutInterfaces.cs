/*
 * Declares managed bindings for three dual COM interfaces so that .NET code can drive a native
 * layout component: a layout algorithm, a connector joining two layout objects, and a manager that
 * creates, deletes, hit-tests, lays out and navigates objects. Each member is an InternalCall
 * stub, so the runtime forwards every call to the COM object and no state lives on the managed
 * side. Declaration order fixes each vtable slot, and the DispId serves late-bound IDispatch
 * callers, so both must keep matching the native type library. Objects come from the manager's
 * Create methods and are passed back into its Layout, DeleteObject and BoundingRect calls.
 */
using Microsoft.Win32;
using stdole;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace BRADELIX
{
    /// <summary>
    /// Casting a COM object to this interface makes the runtime call QueryInterface with this GUID,
    /// and the cast fails with InvalidCastException if the object does not implement it.
    /// </summary>
    [ComImport]
    [Guid("5F84750C-3E17-11D3-BABB-00C04F72FB4E")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IDdsLayout
    {
        /// <summary>
        /// The collection argument crosses as a raw interface pointer taken from the managed
        /// wrapper.
        /// </summary>
        [DispId(8804)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Layout([In, MarshalAs(UnmanagedType.Interface)]
            IDdsLayoutObjects LayoutObjects);

        /// <summary>
        /// The zero defaults apply only when a managed caller omits the arguments: the compiler
        /// writes the zeros into the call site, so the native side always receives both
        /// coordinates.
        /// </summary>
        [DispId(8805)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void LayoutToPoint([In, MarshalAs(UnmanagedType.Interface)]
            IDdsLayoutObjects LayoutObjects, [In] int PositionX = 0, [In] int PositionY = 0);

        /// <summary>
        /// Returns an interface pointer wrapped for managed use; a null pointer from the native
        /// side comes back as null, so callers should check before using the result.
        /// </summary>
        [DispId(8806)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsLayoutObject Navigate([In, MarshalAs(UnmanagedType.Interface)]
            IDdsLayoutObject FromObject, [In] DdsNavigateKey KeyStroke);

        /// <summary>
        /// Init and End take the same single object, but the interface enforces no pairing between
        /// them, so any required order is kept by the native object alone.
        /// </summary>
        [DispId(8807)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void InitLayoutStyle([In, MarshalAs(UnmanagedType.Interface)]
            IDdsLayoutObject LayoutObject);

        [DispId(8808)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void EndLayoutStyle([In, MarshalAs(UnmanagedType.Interface)]
            IDdsLayoutObject LayoutObject);
    }

    /// <summary>
    /// Connector interface with its own GUID; the manager's CreateIDdsLayoutConnector returns it.
    /// </summary>
    [ComImport]
    [Guid("5F84750B-3E17-11D3-BABB-00C04F72FB4E")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IDdsLayoutConnector
    {
        /// <summary>
        /// Interface-valued properties pass an interface pointer in both directions, and assigning
        /// passes the wrapper's underlying pointer to the native setter.
        /// </summary>
        [DispId(8201)]
        IDdsLayoutObject Dest
        {
            [DispId(8201)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;

            [DispId(8201)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }

        [DispId(8202)]
        IDdsLayoutObject Src
        {
            [DispId(8202)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;

            [DispId(8202)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }

        /// <summary>
        /// Plain int properties cross unchanged, with no marshaling conversion.
        /// </summary>
        [DispId(8203)]
        int DestAttachPtIndex
        {
            [DispId(8203)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;

            [DispId(8203)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        [DispId(8204)]
        int SrcAttachPtIndex
        {
            [DispId(8204)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;

            [DispId(8204)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        [DispId(8205)]
        IDdsPoints LineRoute
        {
            [DispId(8205)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;

            [DispId(8205)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }

        /// <summary>
        /// Only a getter is declared, so assigning from C# is a compile error; bool crosses as a
        /// COM VARIANT_BOOL by default.
        /// </summary>
        [DispId(8206)]
        bool Reflexive
        {
            [DispId(8206)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        /// <summary>
        /// DispId 8209 is declared before 8207 and 8208. Because declaration order sets the vtable
        /// slot, moving this property to sort the ids would shift every later slot and misroute
        /// early-bound calls.
        /// </summary>
        [DispId(8209)]
        string LineRouteStyle
        {
            // The runtime copies the returned BSTR into a managed string and frees the native
            // copy.
            [DispId(8209)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;

            // The assigned string is converted to a BSTR for the duration of the call.
            [DispId(8209)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        [DispId(8207)]
        BRADELIX.DdsSegmentEditMode SegmentEditMode
        {
            [DispId(8207)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;

            [DispId(8207)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        [DispId(8208)]
        BRADELIX.DdsBendpointEditMode BendpointEditMode
        {
            [DispId(8208)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;

            [DispId(8208)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [param: In]
            set;
        }

        /// <summary>
        /// Read-only, like Reflexive and LastRouteDragEdit below.
        /// </summary>
        [DispId(8210)]
        bool EditCapable
        {
            [DispId(8210)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            get;
        }

        [DispId(8211)]
        IDdsPoints LastRouteDragEdit
        {
            [DispId(8211)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }

        /// <summary>
        /// KeepExistingAttachPtIdxs defaults to false only for managed callers that omit it.
        /// </summary>
        [DispId(8212)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Route([In] bool Incremental, [In] bool KeepExistingAttachPtIdxs = false);

        /// <summary>
        /// Takes the kind of moving object and an x/y delta, and returns a fresh points collection
        /// from the native side.
        /// </summary>
        [DispId(8213)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPoints GhostRoute([In] BRADELIX.DdsMovingObjectType MovingObjectType, [In] int MoveByDeltaX, [In] int MoveByDeltaY);

        /// <summary>
        /// ModifierKeys is a 16-bit short here and in the update and end calls. HitResult and the
        /// two indices have the same types that HitTestSegment returns, so its outputs can be
        /// passed straight in.
        /// </summary>
        [DispId(8216)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void InitDragEdit([In] int DragIndex1, [In] int DragIndex2, [In] BRADELIX.DdsConnectorHitResult HitResult, [In] int MoutPtX, [In] int MoutPtY, [In] short ModifierKeys, [In] bool MouseMovedAfterDown);

        /// <summary>
        /// Returns a points collection for each mouse position it is given.
        /// </summary>
        [DispId(8217)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPoints UpdateDragEdit([In] int MousePosX, [In] int MousePosY, [In] short ModifierKeys);

        /// <summary>
        /// Commit is a bool marshaled as VARIANT_BOOL, alongside the final mouse position and
        /// modifiers.
        /// </summary>
        [DispId(8218)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void EndDragEdit([In] bool Commit, [In] int MousePosX, [In] int MousePosY, [In] short ModifierKeys);

        /// <summary>
        /// Declared after the 8216 to 8218 members even though its id is lower, so the same
        /// slot-order rule applies. The two out indices need no setup by the caller, and a failing
        /// HRESULT from the native side surfaces as a COMException instead of a hit result.
        /// </summary>
        [DispId(8215)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        BRADELIX.DdsConnectorHitResult HitTestSegment([In] int MousePosX, [In] int MousePosY, out int StartIndex, out int EndIndex);

        /// <summary>
        /// StdPicture comes from the stdole type library, and the result is returned as an
        /// interface pointer.
        /// </summary>
        [DispId(8219)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        StdPicture HitResultToCursor([In] BRADELIX.DdsConnectorHitResult HitResult);
    }

    /// <summary>
    /// Factory and coordinator for layout objects, identified by its own GUID.
    /// </summary>
    [ComImport]
    [Guid("5F847505-3E17-11D3-BABB-00C04F72FB4E")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IDdsLayoutManager
    {
        /// <summary>
        /// Has the same shape as IDdsLayout.Layout but uses its own DispId, so the two cannot be
        /// swapped in late-bound calls.
        /// </summary>
        [DispId(8310)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Layout([In, MarshalAs(UnmanagedType.Interface)]
            IDdsLayoutObjects LayoutObjects);

        [DispId(8311)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void LayoutToPoint([In, MarshalAs(UnmanagedType.Interface)]
            IDdsLayoutObjects LayoutObjects, [In] int x = 0, [In] int y = 0);

        /// <summary>
        /// HitTestContext defaults to dhtcNone when omitted; a null result means the native side
        /// returned no object.
        /// </summary>
        [DispId(8312)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsLayoutObject HitTest([In] int MousePtX, [In] int MousePtY,
            [In] BRADELIX.DdsHitTestContext HitTestContext = DdsHitTestContext.dhtcNone);

        /// <summary>
        /// Each Create call returns a new interface pointer wrapped for managed use.
        /// </summary>
        [DispId(8313)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPoints CreateIDdsPoints();

        [DispId(8314)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsLayoutObjects CreateIDdsLayoutObjects();

        /// <summary>
        /// Arguments run Top, Left, Height, Width rather than in x/y pairs, and since all four are
        /// int, swapping them still compiles. CustomData crosses as the declared 32-bit int, and
        /// the alias only records the type-library name.
        /// </summary>
        [DispId(8315)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsLayoutShape CreateIDdsLayoutShape([In] [ComAliasName("BRADELIX.LONG_PTR")] int CustomData, [In] int Top,
            [In] int Left, [In] int Height, [In] int Width, [In] [MarshalAs(UnmanagedType.BStr)] string LayoutStyle,
            [In] bool Visible);

        /// <summary>
        /// The source and destination objects, route and attach indices have the same types as the
        /// connector properties of the same names.
        /// </summary>
        [DispId(8316)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsLayoutConnector CreateIDdsLayoutConnector([In] [ComAliasName("BRADELIX.LONG_PTR")] int CustomData,
            [In] [MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject SrcObject,
            [In] [MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject DestObject,
            [In] [MarshalAs(UnmanagedType.Interface)] IDdsPoints LineRoute, [In] int SrcAttachPtIndex,
            [In] int DestAttachPtIndex, [In] [MarshalAs(UnmanagedType.BStr)] string LineRouteStyle, [In] bool Visible);

        /// <summary>
        /// Takes a single object, while DeleteObjects takes a collection.
        /// </summary>
        [DispId(8317)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DeleteObject([In] [MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);

        [DispId(8318)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DeleteObjects([In] [MarshalAs(UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects);

        /// <summary>
        /// The four coordinates are ref ints, so callers must pass assigned variables, and the
        /// object collection comes last.
        /// </summary>
        [DispId(8319)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void BoundingRect([In] ref int Top, [In] ref int Left, [In] ref int Height, [In] ref int Width,
            [In] [MarshalAs(UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects);

        [DispId(8320)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsLayoutObject Navigate([In] [MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject FromObject,
            [In] BRADELIX.DdsNavigateKey KeyStroke);

        /// <summary>
        /// Unlike IDdsLayoutConnector.GhostRoute, this takes a route style string, an object and
        /// absolute x and y values.
        /// </summary>
        [DispId(8321)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPoints GhostRoute([In] [MarshalAs(UnmanagedType.BStr)] string LineRouteStyle,
            [In] [MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [In] int x, [In] int y);

        /// <summary>
        /// Both coordinates are passed in and read back, so the caller's variables hold whatever
        /// values the native side writes.
        /// </summary>
        [DispId(8322)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SnapPointToGrid([In] [Out] ref int x, [In] [Out] ref int y);

        /// <summary>
        /// The algorithm parameter is typed as LMRectilinear, so C# callers must supply a value of
        /// that type for the given style string.
        /// </summary>
        [DispId(8323)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void PutIDdsLayout([In] [MarshalAs(UnmanagedType.BStr)] string LayoutStyle,
            [In] [MarshalAs(UnmanagedType.Interface)] BRADELIX.LMRectilinear LayoutAlgorithm);

        /// <summary>
        /// Returns an LMRectilinear for a style string, mirroring PutIDdsLayout.
        /// </summary>
        [DispId(8324)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        LMRectilinear GetIDdsLayout([In] [MarshalAs(UnmanagedType.BStr)] string LayoutStyle);

        /// <summary>
        /// Same put/get pattern as the layout pair, keyed by a route style string, with an
        /// IDdsLineRoute value.
        /// </summary>
        [DispId(8325)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void PutIDdsLineRoute([In] [MarshalAs(UnmanagedType.BStr)] string LineRouteStyle,
            [In] [MarshalAs(UnmanagedType.Interface)] IDdsLineRoute LineRouteAlgorithm);

        /// <summary>
        /// Returns the IDdsLineRoute for the given style string; a null pointer from the native
        /// side becomes null.
        /// </summary>
        [DispId(8326)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsLineRoute GetIDdsLineRoute([In] [MarshalAs(UnmanagedType.BStr)] string LineRouteStyle);
    }
}
