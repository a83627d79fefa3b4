/*
 * Declares the managed side of a COM layout engine: integer code enums, a COM-imported manager
 * class whose extern methods are carried out by the COM object behind it, two COM interfaces for
 * named extended properties, and a sink helper that receives the manager's events. Calls go from
 * managed code into DdsLayoutManagerClass, which creates shapes, connectors, point lists and
 * object lists, lays them out, hit-tests and navigates among them. Events come back through the
 * _IDdsLayoutManagerEvents methods of the sink helper, which hands each one to a delegate stored
 * in its public fields. The enums supply the argument and result codes these calls exchange as
 * plain integers, so their numeric values must stay exactly as declared. Layout and line-route
 * algorithm objects are passed in and fetched back through Put/Get method pairs keyed by a style
 * string.
 */
namespace BRADELIX {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Implements _IDdsLayoutManagerEvents by forwarding each event to the matching public delegate
    /// field. A null field turns its event into a no-op, except that the out parameters of the two
    /// attach-point events are set to null.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    public sealed class _IDdsLayoutManagerEvents_SinkHelper : _IDdsLayoutManagerEvents {
        
        /// <summary>
        /// The constructor sets this to 0 and no method of this class reads it. It is public, so
        /// any other value must be stored by code that holds the sink.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Each delegate field is public and can be assigned or cleared at any time. Every event
        /// method reads its field on each call, so a change takes effect with the next event.
        /// </summary>
        public _IDdsLayoutManagerEvents_HitTestEventHandler m_HitTestDelegate;
        
        public _IDdsLayoutManagerEvents_QueryValidAttachPointsEventHandler m_QueryValidAttachPointsDelegate;
        
        public _IDdsLayoutManagerEvents_UpdateAttachPointsEventHandler m_UpdateAttachPointsDelegate;
        
        public _IDdsLayoutManagerEvents_UpdateSurfaceEventHandler m_UpdateSurfaceDelegate;
        
        /// <summary>
        /// d is passed by reference straight to the handler, so whatever object the handler assigns
        /// is what the caller sees. With no handler, d comes back exactly as the caller passed it
        /// rather than cleared, unlike the out parameters of the attach-point events.
        /// </summary>
        public void HitTest(int a, int b, DdsHitTestContext c, ref IDdsLayoutObject d) {
            if ((this.m_HitTestDelegate != null)) {
                this.m_HitTestDelegate(a, b, c, ref d);
                return;
            }
        }
        
        /// <summary>
        /// The out parameter is passed on to the handler, so an attached handler must assign c.
        /// With no handler, c comes back null.
        /// </summary>
        public void QueryValidAttachPoints(IDdsLayoutObject a, IDdsLayoutObject b, out IDdsPoints c) {
            if ((this.m_QueryValidAttachPointsDelegate != null)) {
                this.m_QueryValidAttachPointsDelegate(a, b, out c);
                // Returning here keeps the null assignment below from overwriting the points the
                // handler just supplied through c.
                return;
            }
            c = null;
        }
        
        /// <summary>
        /// Same rule as QueryValidAttachPoints: the handler must assign b through out, and b is
        /// null when no handler is attached.
        /// </summary>
        public void UpdateAttachPoints(IDdsLayoutObject a, out IDdsPoints b) {
            if ((this.m_UpdateAttachPointsDelegate != null)) {
                this.m_UpdateAttachPointsDelegate(a, out b);
                // Returning here keeps the handler's value of b from being replaced by the null
                // assignment that follows.
                return;
            }
            b = null;
        }
        
        /// <summary>
        /// With no handler attached the event is dropped, since nothing else in the class reacts to
        /// it.
        /// </summary>
        public void UpdateSurface(IDdsLayoutObjects a) {
            if ((this.m_UpdateSurfaceDelegate != null)) {
                this.m_UpdateSurfaceDelegate(a);
                return;
            }
        }
        
        /// <summary>
        /// Internal, so only code in the same assembly can create the helper. It starts with a zero
        /// cookie and every delegate null, so until a handler is stored each event takes its
        /// no-handler branch.
        /// </summary>
        internal _IDdsLayoutManagerEvents_SinkHelper() {
            this.m_dwCookie = 0;
            m_HitTestDelegate = null;
            m_QueryValidAttachPointsDelegate = null;
            m_UpdateAttachPointsDelegate = null;
            m_UpdateSurfaceDelegate = null;
        }
    }
    
    /// <summary>
    /// Only two codes exist, so default(DdsBendpointEditMode) and a zero-initialized field both
    /// mean dbemMove.
    /// </summary>
    public enum DdsBendpointEditMode {
        
        dbemMove = 0,
        
        dbemDelete = 1,
    }
    
    /// <summary>
    /// Numbered 0 through 9 with dchrNone last, so the default value of this type is dchrNS, not
    /// dchrNone. Code that needs an empty result must assign dchrNone explicitly rather than
    /// relying on zero initialization.
    /// </summary>
    public enum DdsConnectorHitResult {
        
        dchrNS = 0,
        
        dchrEW = 1,
        
        dchrNWSE = 2,
        
        dchrNESW = 3,
        
        dchrRectElbow = 4,
        
        dchrAddBP = 5,
        
        dchrDelBP = 6,
        
        dchrMoveBP = 7,
        
        dchrMoveSeg = 8,
        
        dchrNone = 9,
    }
    
    /// <summary>
    /// dhtcNone is 0, so it is both the default of this type and the value sent when the
    /// HitTestContext argument of DdsLayoutManagerClass.HitTest is omitted.
    /// </summary>
    public enum DdsHitTestContext {
        
        dhtcNone = 0,
        
        dhtcConnectorEditChangingAttachmentSrc = 1,
        
        dhtcConnectorEditChangingAttachmentDest = 2,
    }
    
    /// <summary>
    /// The four single directions are 0 through 3, dldAll is 4, and the diagonals are 5 through 8.
    /// Code that tests ranges must keep dldAll separate, for example value &lt; dldAll selects only
    /// North, South, West and East.
    /// </summary>
    public enum DdsLayoutDirection {
        
        dldNorth = 0,
        
        dldSouth = 1,
        
        dldWest = 2,
        
        dldEast = 3,
        
        dldAll = 4,
        
        dldNorthEast = 5,
        
        dldNorthWest = 6,
        
        dldSouthEast = 7,
        
        dldSouthWest = 8,
    }
    
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(((short)(0)))]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("BRADELIX._IDdsLayoutManagerEvents\0\0")]
    [System.Runtime.InteropServices.GuidAttribute("5F847507-3E17-11D3-BABB-00C04F72FB4E")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    public partial class DdsLayoutManagerClass : IDdsLayoutManager, DdsLayoutManager, _IDdsLayoutManagerEvents_Event {
        
        /// <summary>
        /// Every member of this class is extern with InternalCall and carries a DispId, so its body
        /// is supplied by the COM object through the runtime wrapper. Each signature, marshaling
        /// attribute and DispId must match that object for a call to reach the intended method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8310)]
        public virtual extern void Layout([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects);
        
        /// <summary>
        /// x and y default to 0, so LayoutToPoint(objects) sends the point (0, 0). C# compiles
        /// these default values into each calling site, not into this method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8311)]
        public virtual extern void LayoutToPoint([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects, [System.Runtime.InteropServices.InAttribute()] int x = 0, [System.Runtime.InteropServices.InAttribute()] int y = 0);
        
        /// <summary>
        /// Omitting HitTestContext sends dhtcNone, the value 0. The mouse point goes in as two
        /// separate ints, and the result comes back as an interface pointer to a layout object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8312)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern IDdsLayoutObject HitTest([System.Runtime.InteropServices.InAttribute()] int MousePtX, [System.Runtime.InteropServices.InAttribute()] int MousePtY, [System.Runtime.InteropServices.InAttribute()] DdsHitTestContext HitTestContext = DdsHitTestContext.dhtcNone);
        
        /// <summary>
        /// CreateIDdsPoints and CreateIDdsLayoutObjects take no input and return the point list and
        /// object collection types that Layout, BoundingRect, GhostRoute and
        /// CreateIDdsLayoutConnector exchange.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8313)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern IDdsPoints CreateIDdsPoints();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8314)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern IDdsLayoutObjects CreateIDdsLayoutObjects();
        
        /// <summary>
        /// Position and size are passed in Top, Left, Height, Width order, not x, y, width, height.
        /// For example, a shape at x = 10, y = 20 that is 100 wide and 50 high is passed as Top =
        /// 20, Left = 10, Height = 50, Width = 100. Visible has no MarshalAs, so COM interop sends
        /// it as a VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8315)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern IDdsLayoutShape CreateIDdsLayoutShape([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BRADELIX.LONG_PTR")] int CustomData, [System.Runtime.InteropServices.InAttribute()] int Top, [System.Runtime.InteropServices.InAttribute()] int Left, [System.Runtime.InteropServices.InAttribute()] int Height, [System.Runtime.InteropServices.InAttribute()] int Width, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string LayoutStyle, [System.Runtime.InteropServices.InAttribute()] bool Visible);
        
        /// <summary>
        /// The connector joins SrcObject to DestObject along the points in LineRoute.
        /// SrcAttachPtIndex and DestAttachPtIndex are plain ints that select attach points on those
        /// objects. LineRouteStyle is the same kind of string that PutIDdsLineRoute and
        /// GetIDdsLineRoute take.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8316)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern IDdsLayoutConnector CreateIDdsLayoutConnector([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.ComAliasNameAttribute("BRADELIX.LONG_PTR")] int CustomData, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject SrcObject, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject DestObject, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsPoints LineRoute, [System.Runtime.InteropServices.InAttribute()] int SrcAttachPtIndex, [System.Runtime.InteropServices.InAttribute()] int DestAttachPtIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string LineRouteStyle, [System.Runtime.InteropServices.InAttribute()] bool Visible);
        
        /// <summary>
        /// DeleteObject takes one object and DeleteObjects takes a collection, such as one built
        /// with CreateIDdsLayoutObjects.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8317)]
        public virtual extern void DeleteObject([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8318)]
        public virtual extern void DeleteObjects([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects);
        
        /// <summary>
        /// The rectangle travels through four ref ints in Top, Left, Height, Width order, the same
        /// order CreateIDdsLayoutShape uses. Unlike Layout and LayoutToPoint, this method takes the
        /// object collection last.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8319)]
        public virtual extern void BoundingRect([System.Runtime.InteropServices.InAttribute()] ref int Top, [System.Runtime.InteropServices.InAttribute()] ref int Left, [System.Runtime.InteropServices.InAttribute()] ref int Height, [System.Runtime.InteropServices.InAttribute()] ref int Width, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObjects LayoutObjects);
        
        /// <summary>
        /// The key is sent as the integer value of DdsNavigateKey, so an unset key variable sends
        /// dnkUnknown (0).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8320)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern IDdsLayoutObject Navigate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject FromObject, [System.Runtime.InteropServices.InAttribute()] DdsNavigateKey KeyStroke);
        
        /// <summary>
        /// Takes a line-route style string, one layout object and a raw x, y point, and returns a
        /// point list. CreateIDdsLayoutConnector, by contrast, takes two objects and a ready-made
        /// route.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8321)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern IDdsPoints GhostRoute([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string LineRouteStyle, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLayoutObject LayoutObject, [System.Runtime.InteropServices.InAttribute()] int x, [System.Runtime.InteropServices.InAttribute()] int y);
        
        /// <summary>
        /// [In, Out] on both refs means the caller's x and y are sent, and whatever values the COM
        /// object writes are copied back into the same variables. Read the adjusted point from
        /// those variables after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8322)]
        public virtual extern void SnapPointToGrid([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int x, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int y);
        
        /// <summary>
        /// Pairs with GetIDdsLayout, which takes only the style string and returns an
        /// LMRectilinear, the same type this method accepts.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8323)]
        public virtual extern void PutIDdsLayout([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string LayoutStyle, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] LMRectilinear LayoutAlgorithm);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8324)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern LMRectilinear GetIDdsLayout([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string LayoutStyle);
        
        /// <summary>
        /// Pairs with GetIDdsLineRoute in the same way: both are keyed by LineRouteStyle and
        /// exchange an IDdsLineRoute.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8325)]
        public virtual extern void PutIDdsLineRoute([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string LineRouteStyle, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IDdsLineRoute LineRouteAlgorithm);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8326)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern IDdsLineRoute GetIDdsLineRoute([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string LineRouteStyle);
    }
    
    /// <summary>
    /// dlodBoth is 0, so it is the default of this type.
    /// </summary>
    public enum DdsLayoutObjectDirection {
        
        dlodBoth = 0,
        
        dlodIn = 1,
        
        dlodOut = 2,
    }
    
    /// <summary>
    /// dlotBoth is 0, so a zero-initialized value selects both shapes and connectors by name, not a
    /// single kind.
    /// </summary>
    public enum DdsLayoutObjectType {
        
        dlotBoth = 0,
        
        dlotShape = 1,
        
        dlotConnector = 2,
    }
    
    /// <summary>
    /// Unlike the other Both members in this file, dmotBoth is 2, so the default of this type is
    /// dmotSrc.
    /// </summary>
    public enum DdsMovingObjectType {
        
        dmotSrc = 0,
        
        dmotDest = 1,
        
        dmotBoth = 2,
    }
    
    /// <summary>
    /// dnkUnknown is 0 and the six real keys run from 1 to 6. dnkMax is 7, one past dnkDownShape,
    /// so loops over the keys can stop before it.
    /// </summary>
    public enum DdsNavigateKey {
        
        dnkUnknown = 0,
        
        dnkPrevShape = 1,
        
        dnkNextShape = 2,
        
        dnkLeftShape = 3,
        
        dnkRightShape = 4,
        
        dnkUpShape = 5,
        
        dnkDownShape = 6,
        
        dnkMax = 7,
    }
    
    /// <summary>
    /// dsemAddBendpoint is 0 and is therefore the default edit mode.
    /// </summary>
    public enum DdsSegmentEditMode {
        
        dsemAddBendpoint = 0,
        
        dsemTrombone = 1,
    }
    
    /// <summary>
    /// A named collection of IDdsExtendedProperty objects, reached by name through Item, by integer
    /// through ItemIndex, or by enumeration. Because it is ComImport with a Guid, a cast to this
    /// interface is answered by the COM object's QueryInterface.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.GuidAttribute("E205BEAC-692D-11D2-8D1B-006008319779")]
    public interface IDdsExtendedProperties : System.Collections.IEnumerable {
        
        /// <summary>
        /// Write-only: there is no getter, so entries can only be read through Item, ItemIndex or
        /// enumeration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8405)]
        IDdsExtendedProperty Property {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(8405)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// Count is read-only and is the natural upper limit when looping with ItemIndex.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8406)]
        int Count {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(8406)]
            get;
        }
        
        /// <summary>
        /// DispId -4 is the standard COM new-enumerator id, and the custom marshaler turns the COM
        /// enumerator into an IEnumerator, so foreach works over this interface. The new modifier
        /// makes calls through this interface type bind to this marshaled method instead of the
        /// inherited IEnumerable.GetEnumerator.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers" +
            ", Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Takes only a name and returns an IDdsExtendedProperty. The value is then set through
        /// that object's Value property.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8403)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsExtendedProperty Add([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PropertyName);
        
        /// <summary>
        /// Remove and Item both identify an entry by its name, passed as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8402)]
        void Remove([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PropertyName);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8401)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsExtendedProperty Item([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string PropertyName);
        
        /// <summary>
        /// Index is a plain int, and its valid range is set by the COM object rather than by this
        /// declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8404)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsExtendedProperty ItemIndex([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// Save and Load both move the collection's contents through an IStream interface pointer,
        /// one in each direction.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8407)]
        void Save([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IStream Stream);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8408)]
        void Load([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IStream Stream);
    }
    
    /// <summary>
    /// A single named value: Name is read-only, while Value and Persist can be both read and
    /// written.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.GuidAttribute("E9A0BDEC-C20C-11D2-BA80-00C04F72FB4E")]
    public interface IDdsExtendedProperty {
        
        [System.Runtime.InteropServices.DispIdAttribute(8502)]
        string Name {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(8502)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// UnmanagedType.Struct on an object marshals it as a COM VARIANT, so a boxed value crosses
        /// as the matching VARIANT type. For example, assigning the int 5 sends a VARIANT holding a
        /// 32-bit integer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8503)]
        object Value {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(8503)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(8503)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            set;
        }
        
        /// <summary>
        /// Persist has no MarshalAs, so COM interop sends and receives it as a VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8504)]
        bool Persist {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(8504)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(8504)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Returns another IDdsExtendedProperty as an interface pointer. How it relates to this one
        /// is decided by the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8501)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IDdsExtendedProperty Clone();
    }
}
