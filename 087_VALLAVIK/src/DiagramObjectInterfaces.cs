/*
 * Declares managed views of COM diagram interfaces so .NET code can work with diagram objects
 * provided by a COM server: a collection of objects, a single object, a shape view of an object,
 * and a hidden attach-point helper. Collections hand out IDdsDiagramObject items, objects lead
 * back to collections through AttachedObjects, and shapes expose an object and their group
 * members, so callers move between these types by following returned interfaces. The runtime binds
 * each interface to a COM object by its Guid through QueryInterface. With ComImport, the order in
 * which members are declared fixes their vtable slots, so members must not be reordered, inserted
 * or removed.
 */
namespace VALLAVIK
{
    using System;
    using System.Runtime.InteropServices;
    using System.Collections;
    using System.Reflection;



    /// <summary>
    /// A dual interface can be called early-bound through the vtable or late-bound by DispId.
    /// DefaultMember("Item") together with DispId(0) on Item lets late-bound callers index the
    /// collection directly, without naming Item.
    /// </summary>
    [ComImport, Guid("E205BEA6-692D-11D2-8D1B-006008319779"), DefaultMember("Item"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IDdsDiagramObjects : System.Collections.IEnumerable
    {
        /// <summary>
        /// The index crosses as a 32-bit signed integer. Any failing HRESULT returned by the COM
        /// side is thrown by the runtime as an exception, so an index the object rejects surfaces
        /// as a throw and not as a null result.
        /// </summary>
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsDiagramObject Item([MarshalAs(UnmanagedType.I4), In] int Index);
        /// <summary>
        /// When a caller omits Index, the value -1 is sent, so Add(obj) reaches the COM object as
        /// Add(obj, -1). How -1 is interpreted is left to the COM side.
        /// </summary>
        [DispId(1)]
        void Add([MarshalAs(UnmanagedType.Interface), In] IDdsDiagramObject DiagramObject, [MarshalAs(UnmanagedType.I4), In, Optional, DefaultParameterValue(-1)] int Index);
        [DispId(2)]
        void Remove([MarshalAs(UnmanagedType.I4), In] int Index);
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsDiagramObjects Clone();
        /// <summary>
        /// The getter repeats the property's DispId because late-bound calls address accessors by
        /// that ID plus a property-get invoke kind.
        /// </summary>
        [DispId(4)]
        int Count { [DispId(4)] [return: MarshalAs(UnmanagedType.I4)] get; }

        /// <summary>
        /// DispId -4 is the standard new-enum ID. The custom marshaler wraps the returned
        /// IEnumVARIANT as an IEnumerator so foreach works. The method is redeclared with new
        /// because the inherited IEnumerable method has no slot in this COM interface's layout.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
    }


    /// <summary>
    /// A single diagram object. It is returned by collection indexing, and its AttachedObjects call
    /// leads back to collections.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("E205BEA1-692D-11D2-8D1B-006008319779")]
    public interface IDdsDiagramObject
    {
        [DispId(0x138a)]
        void BringToFront();
        [DispId(0x138b)]
        void SendToBack();
        /// <summary>
        /// FHidden only hides the member from type-library browsers; it stays callable. Move(10,
        /// 20) sends X=10, Y=20, Width=-1 and Height=-1.
        /// </summary>
        [DispId(0x138c), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void Move([In, MarshalAs(UnmanagedType.I4)]  int X, [In, MarshalAs(UnmanagedType.I4)]  int Y, [In, MarshalAs(UnmanagedType.I4), Optional, DefaultParameterValue(-1)]  int Width, [In, MarshalAs(UnmanagedType.I4), Optional, DefaultParameterValue(-1)]  int Height);
        /// <summary>
        /// cb and pv are passed by value as 32-bit integers. pv keeps the LONG_PTR alias taken from
        /// the type library.
        /// </summary>
        [DispId(0x1388), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void PutSemanticCookie([In, MarshalAs(UnmanagedType.I4)]  int cb, [In, ComAliasName("VALLAVIK.LONG_PTR"), MarshalAs(UnmanagedType.I4)]  int pv);
        /// <summary>
        /// Both arguments are ref, so the COM object writes the size and the value back into the
        /// caller's variables.
        /// </summary>
        [DispId(0x1389), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void GetSemanticCookie([In, MarshalAs(UnmanagedType.I4)]  ref int pcb, [In, ComAliasName("VALLAVIK.LONG_PTR"), MarshalAs(UnmanagedType.I4)]  ref int ppv);
        [DispId(0x138d)]
        void SetFocus();
        [DispId(0x138e)]
        void ScrollIntoView();

        [DispId(0x1393)]
        Diagram IDdsDiagram { [DispId(0x1393)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x139c)]
        DdsLayoutObjectType Type { [DispId(0x139c)] get; }
        /// <summary>
        /// Getter and setter share DispId 0x139e. Late binding tells them apart by the property-get
        /// or property-put invoke kind, not by separate IDs.
        /// </summary>
        [DispId(0x139e)]
        int ZOrder { [DispId(0x139e)] [return: MarshalAs(UnmanagedType.I4)] get; [param: MarshalAs(UnmanagedType.I4), In] [DispId(0x139e)] set; }
        /// <summary>
        /// Marshaled as VARIANT_BOOL: true crosses as -1 and false as 0, not as 1 and 0.
        /// </summary>
        [DispId(0x1399)]
        bool Selected { [DispId(0x1399)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: MarshalAs(UnmanagedType.VariantBool), In] [DispId(0x1399)] set; }
        /// <summary>
        /// Strings cross as BSTRs in both directions, with the interop layer converting them to and
        /// from managed strings.
        /// </summary>
        [DispId(0x139b)]
        string ToolTipText { [DispId(0x139b)] [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(0x139b)] set; }
        [DispId(0x1395)]
        IDdsCompositeManager IDdsCompositeManager { [DispId(0x1395)] [return: MarshalAs(UnmanagedType.Interface)] get; [param: In, MarshalAs(UnmanagedType.Interface)] [DispId(0x1395)] set; }
        [DispId(0x1397)]
        bool Selectable { [DispId(0x1397)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: MarshalAs(UnmanagedType.VariantBool), In] [DispId(0x1397)] set; }
        [DispId(0x1398)]
        int LogicID { [DispId(0x1398), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: MarshalAs(UnmanagedType.I4)] get; }
        /// <summary>
        /// Height, Left, Top and Width have hidden accessors on this interface. IDdsDiagramShape
        /// exposes visible counterparts with different DispIds.
        /// </summary>
        [DispId(0x138f)]
        int Height { [DispId(0x138f), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: MarshalAs(UnmanagedType.I4)] get; [param: In, MarshalAs(UnmanagedType.I4)] [DispId(0x138f), TypeLibFunc(TypeLibFuncFlags.FHidden)] set; }
        [DispId(0x1390)]
        int Left { [DispId(0x1390), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: MarshalAs(UnmanagedType.I4)] get; [param: In, MarshalAs(UnmanagedType.I4)] [DispId(0x1390), TypeLibFunc(TypeLibFuncFlags.FHidden)] set; }
        [DispId(0x1391)]
        int Top { [DispId(0x1391), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: MarshalAs(UnmanagedType.I4)] get; [param: In, MarshalAs(UnmanagedType.I4)] [DispId(0x1391), TypeLibFunc(TypeLibFuncFlags.FHidden)] set; }
        [DispId(0x1392)]
        int Width { [DispId(0x1392), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: MarshalAs(UnmanagedType.I4)] get; [param: In, MarshalAs(UnmanagedType.I4)] [DispId(0x1392), TypeLibFunc(TypeLibFuncFlags.FHidden)] set; }
        [DispId(0x1394)]
        bool Visible { [DispId(0x1394)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: In, MarshalAs(UnmanagedType.VariantBool)] [DispId(0x1394)] set; }
        /// <summary>
        /// The window handle is received as a 32-bit int under the LONG_PTR alias.
        /// </summary>
        [DispId(0x139a), ComAliasName("VALLAVIK.LONG_PTR")]
        int hWnd { [DispId(0x139a), TypeLibFunc(TypeLibFuncFlags.FHidden)] [return: ComAliasName("VALLAVIK.LONG_PTR"), MarshalAs(UnmanagedType.I4)] get; }
        [DispId(0x139f)]
        IDdsExtendedProperties IDdsExtendedProperties { [DispId(0x139f)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x13a0)]
        string ProgID { [DispId(0x13a0)] [return: MarshalAs(UnmanagedType.BStr)] get; }
        [DispId(0x13a1)]
        int Cookie { [DispId(0x13a1)] [return: MarshalAs(UnmanagedType.I4)] get; }
        [DispId(0x13a3)]
        bool AllowAttachPoints { [DispId(0x13a3)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: MarshalAs(UnmanagedType.VariantBool), In] [DispId(0x13a3)] set; }
        [DispId(0x13a2)]
        IDdsPoints AttachPoints { [DispId(0x13a2)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Filters by direction, object type and a style string passed as a BSTR, plus two flags.
        /// The result is another IDdsDiagramObjects, so it can be indexed, counted or enumerated
        /// like any collection.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x13a4)]
        IDdsDiagramObjects AttachedObjects([In] DdsLayoutObjectDirection Direction, [In] DdsLayoutObjectType Type, [In, MarshalAs(UnmanagedType.BStr)] string Style, [In] bool Recurse, [In] bool DirectlyConnected);
        /// <summary>
        /// Takes two connectors: the one to move and the one it should be placed before.
        /// </summary>
        [DispId(0x13a5), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MoveAttachment([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramConnector DiagramConnectorToMove, [In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramConnector DiagramConnectorToInsertBefore);
        [DispId(0x13a6)]
        void ResetAttachPoints();
    }

    /// <summary>
    /// Casting a runtime-callable wrapper to this interface triggers QueryInterface with this Guid.
    /// If the COM object does not support it, the cast throws InvalidCastException instead of
    /// returning null.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("E205BEA3-692D-11D2-8D1B-006008319779")]
    public interface IDdsDiagramShape
    {
        /// <summary>
        /// This Move has its own DispId and is not hidden, so late-bound callers reach it
        /// separately from IDdsDiagramObject.Move. The same -1 defaults apply to an omitted Width
        /// or Height.
        /// </summary>
        [DispId(0x13ed)]
        void Move([In, MarshalAs(UnmanagedType.I4)]  int X, [In, MarshalAs(UnmanagedType.I4)]  int Y, [In, MarshalAs(UnmanagedType.I4), Optional, DefaultParameterValue(-1)]  int Width, [In, MarshalAs(UnmanagedType.I4), Optional, DefaultParameterValue(-1)]  int Height);
        /// <summary>
        /// Leads from the shape view to an IDdsDiagramObject interface, whose members such as
        /// AttachedObjects and ZOrder are not declared here.
        /// </summary>
        [DispId(0x13fc)]
        IDdsDiagramObject IDdsDiagramObject { [DispId(0x13fc)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x13f5)]
        bool Sizable { [DispId(0x13f5)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: MarshalAs(UnmanagedType.VariantBool), In] [DispId(0x13f5)] set; }

        [DispId(0x13f6)]
        bool Movable { [DispId(0x13f6)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: In, MarshalAs(UnmanagedType.VariantBool)] [DispId(0x13f6)] set; }
        [DispId(0x13f9)]
        bool SelectionHandles { [DispId(0x13f9)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: In, MarshalAs(UnmanagedType.VariantBool)] [DispId(0x13f9)] set; }
        [DispId(0x13fa)]
        bool Nudgable { [DispId(0x13fa)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: MarshalAs(UnmanagedType.VariantBool), In] [DispId(0x13fa)] set; }
        [DispId(0x13f7)]
        bool AutoDrag { [DispId(0x13f7)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: MarshalAs(UnmanagedType.VariantBool), In] [DispId(0x13f7)] set; }
        [DispId(0x13f8)]
        bool Persist { [DispId(0x13f8)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: MarshalAs(UnmanagedType.VariantBool), In] [DispId(0x13f8)] set; }
        [DispId(0x13fd)]
        bool TabStop { [DispId(0x13fd)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: MarshalAs(UnmanagedType.VariantBool), In] [DispId(0x13fd)] set; }
        [DispId(0x13fe), ComAliasName("VALLAVIK.LONG_PTR")]
        int hWnd { [DispId(0x13fe)] [return: ComAliasName("VALLAVIK.LONG_PTR"), MarshalAs(UnmanagedType.I4)] get; }
        [DispId(0x13ee)]
        int Height { [DispId(0x13ee)] [return: MarshalAs(UnmanagedType.I4)] get; [param: MarshalAs(UnmanagedType.I4), In] [DispId(0x13ee)] set; }
        [DispId(0x13ef)]
        int Left { [DispId(0x13ef)] [return: MarshalAs(UnmanagedType.I4)] get; [param: MarshalAs(UnmanagedType.I4), In] [DispId(0x13ef)] set; }
        [DispId(0x13f0)]
        int Top { [DispId(0x13f0)] [return: MarshalAs(UnmanagedType.I4)] get; [param: In, MarshalAs(UnmanagedType.I4)] [DispId(0x13f0)] set; }
        [DispId(0x13f1)]
        int Width { [DispId(0x13f1)] [return: MarshalAs(UnmanagedType.I4)] get; [param: MarshalAs(UnmanagedType.I4), In] [DispId(0x13f1)] set; }
        [DispId(0x13f2)]
        bool AllowLayout { [DispId(0x13f2)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: In, MarshalAs(UnmanagedType.VariantBool)] [DispId(0x13f2)] set; }
        [DispId(0x13f3)]
        string LayoutStyle { [DispId(0x13f3)] [return: MarshalAs(UnmanagedType.BStr)] get; [param: In, MarshalAs(UnmanagedType.BStr)] [DispId(0x13f3)] set; }
        [DispId(0x13f4)]
        bool SnapToGrid { [DispId(0x13f4)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: In, MarshalAs(UnmanagedType.VariantBool)] [DispId(0x13f4)] set; }

        /// <summary>
        /// GroupShape and IsGroupShape are read-only, so group membership cannot be changed through
        /// these properties.
        /// </summary>
        [DispId(0x13ff)]
        IDdsDiagramShape GroupShape { [DispId(0x13ff)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        [DispId(0x1400)]
        bool IsGroupShape { [DispId(0x1400)] [return: MarshalAs(UnmanagedType.VariantBool)] get; }
        [DispId(0x1402)]
        bool GroupCollapsed { [DispId(0x1402)] [return: MarshalAs(UnmanagedType.VariantBool)] get; [param: In, MarshalAs(UnmanagedType.VariantBool)] [DispId(0x1402)] set; }
        /// <summary>
        /// Returns a collection, so group members are reached through Item, Count or enumeration
        /// like any other IDdsDiagramObjects.
        /// </summary>
        [DispId(0x1403)]
        IDdsDiagramObjects GroupMembers { [DispId(0x1403)] [return: MarshalAs(UnmanagedType.Interface)] get; }
        /// <summary>
        /// Unlike AttachPoints on IDdsDiagramObject, which is read-only, this property has a
        /// setter, so a caller can assign a whole points collection.
        /// </summary>
        [DispId(0x1404)]
        IDdsPoints CustomAttachPoints { [DispId(0x1404)] [return: MarshalAs(UnmanagedType.Interface)] get; [param: MarshalAs(UnmanagedType.Interface), In] [DispId(0x1404)] set; }
    }

    /// <summary>
    /// Derived from IUnknown only, so it has no IDispatch. Its methods carry no DispIds and can be
    /// called only early-bound through the vtable, in declaration order.
    /// </summary>
    [ComImport, Guid("E205BEA7-692D-11D2-8D1B-006008319779"), TypeLibType(TypeLibTypeFlags.FHidden), InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    public interface IDdsDiagramShapeAttachPoint
    {
        /// <summary>
        /// The connector goes in and a points collection comes back as the return value.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPoints QueryValidAttachPoints([In, MarshalAs(UnmanagedType.Interface)] IDdsDiagramConnector DiagramConnector);
        /// <summary>
        /// Declared ref with In and Out, so the caller's collection is sent in and whatever
        /// interface the COM object writes back replaces the caller's variable.
        /// </summary>
        void UpdateAttachPoints([In, Out, MarshalAs(UnmanagedType.Interface)] ref IDdsPoints AttachPoints);
    }
}
