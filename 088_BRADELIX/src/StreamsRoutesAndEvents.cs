#pragma warning disable CS1591

namespace BRADELIX
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using DWORD = System.UInt32;

    /// <summary>
    /// The runtime calls an IUnknown-based interface through vtable slots in declaration order,
    /// after the three IUnknown slots. Keep these two methods in this order.
    /// </summary>
    [ComImport, Guid("0C733A30-2A1C-11CE-ADE5-00AA0044773D")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface ISequentialStream
    {
        /// <summary>
        /// cb is the requested byte count, and pcbRead reports how many bytes the native side
        /// actually read, which can be less than cb.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteRead([Out] out byte pv, [In] uint cb, [Out] out uint pcbRead);

        /// <summary>
        /// pcbWritten reports the bytes actually written, which the caller compares against cb.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteWrite([In] ref byte pv, [In] uint cb, [Out] out uint pcbWritten);
    }

    /// <summary>
    /// IStream extends ISequentialStream, but for a ComImport IUnknown interface .NET does not
    /// place base-interface methods into the derived vtable. The two base methods are therefore
    /// redeclared with new at the top. Moving or removing them would shift every later slot by two,
    /// so each call would reach the wrong native method.
    /// </summary>
    [ComImport, Guid("0000000C-0000-0000-C000-000000000046")]
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IStream : ISequentialStream
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        new void RemoteRead([Out] out byte pv, [In] uint cb, [Out] out uint pcbRead);

        [MethodImpl(MethodImplOptions.InternalCall)]
        new void RemoteWrite([In] ref byte pv, [In] uint cb, [Out] out uint pcbWritten);

        /// <summary>
        /// dlibMove is signed (a wrapped long), so a negative value moves backwards relative to the
        /// origin chosen by dwOrigin. The resulting absolute position comes back unsigned in
        /// plibNewPosition.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteSeek([In] _LARGE_INTEGER dlibMove, [In] uint dwOrigin, [Out] out _ULARGE_INTEGER plibNewPosition);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetSize([In] _ULARGE_INTEGER libNewSize);

        /// <summary>
        /// pcbRead and pcbWritten are reported as separate out values for the copy into pstm.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoteCopyTo([In, MarshalAs(UnmanagedType.Interface)] IStream pstm, [In] _ULARGE_INTEGER cb, [Out] out _ULARGE_INTEGER pcbRead, [Out] out _ULARGE_INTEGER pcbWritten);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void Commit([In] uint grfCommitFlags);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void Revert();

        [MethodImpl(MethodImplOptions.InternalCall)]
        void LockRegion([In] _ULARGE_INTEGER libOffset, [In] _ULARGE_INTEGER cb, [In] uint dwLockType);

        [MethodImpl(MethodImplOptions.InternalCall)]
        void UnlockRegion([In] _ULARGE_INTEGER libOffset, [In] _ULARGE_INTEGER cb, [In] uint dwLockType);

        /// <summary>
        /// The tagSTATSTG result is returned through an out parameter, so the caller's variable is
        /// overwritten. grfStatFlag is passed through as a raw uint.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Stat([Out] out tagSTATSTG pstatstg, [In] uint grfStatFlag);

        /// <summary>
        /// The copy is handed back as a separate IStream interface pointer through the out
        /// parameter.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Clone([Out, MarshalAs(UnmanagedType.Interface)] out IStream ppstm);
    }

    /// <summary>
    /// FCanCreate plus ComImport means new on this class makes the runtime create the COM object
    /// named by the Guid. Every extern member then forwards to it. ClassInterfaceType.None exposes
    /// no extra class interface, so callers reach it through IDdsLineRoute or LMObliqueLineRoute.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("82A4977C-5F6C-4F07-A583-DBA694CC6D2C")]
    [ClassInterface(ClassInterfaceType.None)]
    public class LMObliqueLineRouteClass : IDdsLineRoute, LMObliqueLineRoute
    {
        /// <summary>
        /// KeepExistingAttachPtIdxs is a C# optional parameter: when omitted, false is compiled in
        /// at the call site, not supplied by the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22ca)]
        public virtual extern void Route([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects, [In] bool Incremental, [In] bool KeepExistingAttachPtIdxs = false);

        /// <summary>
        /// Unlike Route, this takes one object, a moving-object kind and an integer delta, and
        /// returns a point collection instead of void.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22cb)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDdsPoints GhostRoute([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [In] DdsMovingObjectType MovingObjectType, [In] int MoveByDeltaX, [In] int MoveByDeltaY);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22cc)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDdsPoints GhostRouteToPoint([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject SrcLayoutObject, [In] int x, [In] int y);

        /// <summary>
        /// Only this call receives the layout object, drag indices and hit result. UpdateDragEdit
        /// and EndDragEdit take just mouse position and modifier keys. ModifierKeys is a short here
        /// but an int in the drag-create methods.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22cd)]
        public virtual extern void InitDragEdit([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [In] int DragIndex1, [In] int DragIndex2, [In] DdsConnectorHitResult HitResult, [In] int MousePtX, [In] int MousePtY, [In] short ModifierKeys, [In] bool MouseMovedAfterDown);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x22ce)]
        public virtual extern IDdsPoints UpdateDragEdit([In] int MousePosX, [In] int MousePosY, [In] short ModifierKeys);

        /// <summary>
        /// Commit is passed straight through to the native side together with the final mouse
        /// position.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22cf)]
        public virtual extern void EndDragEdit([In] bool Commit, [In] int MousePosX, [In] int MousePosY, [In] short ModifierKeys);

        /// <summary>
        /// StartIndex and EndIndex are [In, Out] ref, so the caller's values are sent in and may
        /// come back overwritten. The hit kind is the return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22d0)]
        public virtual extern DdsConnectorHitResult HitTestSegment([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [In] int MousePosX, [In] int MousePosY, [In, Out] ref int StartIndex, [In, Out] ref int EndIndex);

        /// <summary>
        /// The cursor comes back as an OLE stdole.StdPicture marshalled as an interface pointer.
        /// </summary>
        [DispId(0x22d1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern stdole.StdPicture HitResultToCursor([In] DdsConnectorHitResult HitResult);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22d2)]
        public virtual extern bool DragCreateObjValid([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [In] int InitialX, [In] int InitialY, [In] int ModifierKeys);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22d3)]
        public virtual extern void DragCreateStart([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObjectSrc, [In] int InitialX, [In] int InitialY, [In] int ModifierKeys);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x22d4)]
        public virtual extern IDdsPoints DragCreateUpdate([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObjectOver, [In] int x, [In] int y, [In] int ModifierKeys, [In] bool Commit);

        /// <summary>
        /// All four arguments are [In, Out] ref. The caller's source and destination objects and
        /// attach-point indices go to native code and may be replaced on return, alongside the
        /// returned points.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22d5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDdsPoints DragCreateFinish([In, Out, MarshalAs(UnmanagedType.Interface)] ref IDdsLayoutObject LayoutObjectSrc, [In, Out] ref int SrcAttPtIndex, [In, Out, MarshalAs(UnmanagedType.Interface)] ref IDdsLayoutObject LayoutObjectDest, [In, Out] ref int DestAttPtIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22d6)]
        public virtual extern void InitLineRouteStyle([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x22d8)]
        public virtual extern void EndLineRouteStyle([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);
    }

    /// <summary>
    /// A second creatable coclass that exposes both the layout interfaces and IDdsLineRoute. Its
    /// line-route members repeat the signatures of LMObliqueLineRouteClass but carry no DispId
    /// attributes.
    /// </summary>
    [ComImport, Guid("5F84750E-3E17-11D3-BABB-00C04F72FB4E")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class LMRectilinearClass : IDdsLayout, LMRectilinear, IDdsLineRoute
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2264)]
        public virtual extern void Layout([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects);

        /// <summary>
        /// PositionX and PositionY default to 0 at the call site when omitted, so
        /// LayoutToPoint(objs) targets the point (0, 0).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2265)]
        public virtual extern void LayoutToPoint([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects, [In] int PositionX = 0, [In] int PositionY = 0);

        /// <summary>
        /// Returns the layout object reached from FromObject for the given DdsNavigateKey.
        /// </summary>
        [DispId(0x2266)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern IDdsLayoutObject Navigate([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject FromObject, [In] DdsNavigateKey KeyStroke);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2267)]
        public virtual extern void InitLayoutStyle([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2268)]
        public virtual extern void EndLayoutStyle([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);

        /// <summary>
        /// Same signature and optional default as the oblique route, so callers can hold either
        /// coclass as IDdsLineRoute.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Route([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects, [In] bool Incremental, [In] bool KeepExistingAttachPtIdxs = false);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDdsPoints GhostRoute([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [In] DdsMovingObjectType MovingObjectType, [In] int MoveByDeltaX, [In] int MoveByDeltaY);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDdsPoints GhostRouteToPoint([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject SrcLayoutObject, [In] int x, [In] int y);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void InitDragEdit([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [In] int DragIndex1, [In] int DragIndex2, [In] DdsConnectorHitResult HitResult, [In] int MousePtX, [In] int MousePtY, [In] short ModifierKeys, [In] bool MouseMovedAfterDown);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDdsPoints UpdateDragEdit([In] int MousePosX, [In] int MousePosY, [In] short ModifierKeys);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void EndDragEdit([In] bool Commit, [In] int MousePosX, [In] int MousePosY, [In] short ModifierKeys);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern DdsConnectorHitResult HitTestSegment([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [In] int MousePosX, [In] int MousePosY, [In, Out] ref int StartIndex, [In, Out] ref int EndIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern stdole.StdPicture HitResultToCursor([In] DdsConnectorHitResult HitResult);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool DragCreateObjValid([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [In] int InitialX, [In] int InitialY, [In] int ModifierKeys);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void DragCreateStart([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObjectSrc, [In] int InitialX, [In] int InitialY, [In] int ModifierKeys);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDdsPoints DragCreateUpdate([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObjectOver, [In] int x, [In] int y, [In] int ModifierKeys, [In] bool Commit);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IDdsPoints DragCreateFinish([In, Out, MarshalAs(UnmanagedType.Interface)] ref IDdsLayoutObject LayoutObjectSrc, [In, Out] ref int SrcAttPtIndex, [In, Out, MarshalAs(UnmanagedType.Interface)] ref IDdsLayoutObject LayoutObjectDest, [In, Out] ref int DestAttPtIndex);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void InitLineRouteStyle([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);

        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void EndLineRouteStyle([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);
    }

    /// <summary>
    /// Abstract, so it cannot be instantiated, and its TypeLib flags mark it restricted and hidden.
    /// Members are const, so their values are copied into calling assemblies at compile time.
    /// Changing one needs every caller recompiled.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FRestricted | TypeLibTypeFlags.FHidden), Guid("5F847510-3E17-11D3-BABB-00C04F72FB4E")]
    public abstract class LM_Constants
    {
        [MarshalAs(UnmanagedType.LPWStr)]
        public const string LM_DIAGRAM = "VALLAVIK.LayoutManager";

        [MarshalAs(UnmanagedType.LPWStr)]
        public const string LM_RECTILINEAR_LAYOUTSTYLE = "VALLAVIK.Rectilinear";

        /// <summary>
        /// Same string as the rectilinear layout-style constant, so code comparing style strings
        /// cannot tell the two apart.
        /// </summary>
        [MarshalAs(UnmanagedType.LPWStr)]
        public const string LM_RECTILINEAR_LINEROUTESTYLE = "VALLAVIK.Rectilinear";

        [MarshalAs(UnmanagedType.LPWStr)]
        public const string LM_OBLIQUE_LAYOUTSTYLE = "VALLAVIK.Oblique";

        /// <summary>
        /// Same string as LM_OBLIQUE_LAYOUTSTYLE, so one value names both the oblique layout style
        /// and the oblique line-route style.
        /// </summary>
        [MarshalAs(UnmanagedType.LPWStr)]
        public const string LM_OBLIQUE_LINEROUTESTYLE = "VALLAVIK.Oblique";
    }

    /// <summary>
    /// Two 32-bit halves with Pack = 4 give an 8-byte struct with no padding. The 64-bit value is
    /// ((ulong)high &lt;&lt; 32) | low, so high 1 and low 0 give 4294967296. The cast is needed
    /// because C# masks a uint shift count to five bits, and high &lt;&lt; 32 on a uint yields high
    /// unchanged.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 4)]
    public struct _FILETIME
    {
        public DWORD dwLowDateTime;
        public DWORD dwHighDateTime;
    }

    /// <summary>
    /// An IDispatch-only outgoing interface: calls arrive by DispId, not by vtable slot. A handler
    /// stays wired only while these DispId values match the native source.
    /// </summary>
    [ComImport, Guid("5F847506-3E17-11D3-BABB-00C04F72FB4E")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _IDdsLayoutManagerEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x2329)]
        void UpdateSurface([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects);

        /// <summary>
        /// AttachPoints is out, so an implementation must assign it before returning. The assigned
        /// collection is marshalled back to the native caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x232a)]
        void UpdateAttachPoints([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [MarshalAs(UnmanagedType.Interface)] out IDdsPoints AttachPoints);

        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x232c)]
        void QueryValidAttachPoints([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutConnector, [In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [MarshalAs(UnmanagedType.Interface)] out IDdsPoints ValidAttachPts);

        /// <summary>
        /// LayoutObject is [In, Out] ref, so the handler receives the current object and may
        /// replace it. The replacement is sent back to the native side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x232e)]
        void HitTest([In] int x, [In] int y, [In] DdsHitTestContext HitTestContext, [In, Out, MarshalAs(UnmanagedType.Interface)] ref IDdsLayoutObject LayoutObject);
    }

    /// <summary>
    /// The four delegates mirror the event interface's methods parameter for parameter.
    /// ComVisible(false) keeps them out of the COM type export.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IDdsLayoutManagerEvents_HitTestEventHandler([In] int x, [In] int y, [In] DdsHitTestContext HitTestContext, [In, MarshalAs(UnmanagedType.Interface)] ref IDdsLayoutObject LayoutObject);

    /// <summary>
    /// As in the interface, ValidAttachPts is out and must be set by every handler before it
    /// returns.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IDdsLayoutManagerEvents_QueryValidAttachPointsEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutConnector, [In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [MarshalAs(UnmanagedType.Interface)] out IDdsPoints ValidAttachPts);

    [ComVisible(false)]
    public delegate void _IDdsLayoutManagerEvents_UpdateAttachPointsEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [MarshalAs(UnmanagedType.Interface)] out IDdsPoints AttachPoints);

    [ComVisible(false)]
    public delegate void _IDdsLayoutManagerEvents_UpdateSurfaceEventHandler([In, MarshalAs(UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects);

    /// <summary>
    /// Wraps one signed 64-bit QuadPart with 8-byte packing. It is the move amount for
    /// IStream.RemoteSeek, so negative values seek backwards.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    public struct _LARGE_INTEGER
    {
        public long QuadPart;
    }
}
