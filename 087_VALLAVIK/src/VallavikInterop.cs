/*
 * Declares COM import interfaces through which managed code drives objects of an external COM
 * library: point lists, icon pictures, polylines with adornments and custom end shapes, and named
 * extended properties. None of the interfaces has a managed body; every call is forwarded to the
 * COM object by the DispId on each member, so those ids must match the library's type library.
 * Objects reach one another through these calls: a polyline creates a custom end type, whose
 * indexer and factory yield end-type shapes, and the adornment collection yields adornments that
 * expose a diagram shape. Collections expose Count, an indexer and an enumerator so callers can
 * loop over them.
 */
namespace VALLAVIK {
    using System.Reflection;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// Wraps a COM list of integer X/Y pairs; the DefaultMember attribute together with DispId 0 on
    /// Item makes Item the default member for late-bound callers.
    /// </summary>
    [Guid("789574F2-AF11-11D2-BA79-00C04F688E51")]
    [ComImport()]
    [DefaultMember("Item")]
    [TypeLibType(((short)(4288)))]
    public interface IDdsPoints {
        
        /// <summary>
        /// Index defaults to -1 when the caller leaves it out; what -1 selects is decided by the
        /// COM object, not by this declaration.
        /// </summary>
        [DispId(8601)]
        void Add([In()] int X, [In()] int Y, [In()] int Index = -1);
        
        [DispId(8602)]
        void Remove([In()] int Index);
        
        [DispId(8603)]
        void Resize([In()] int Size);
        
        /// <summary>
        /// Item does not return a value: it fills X and Y through out parameters, so a caller reads
        /// both coordinates of one point in a single call.
        /// </summary>
        [DispId(0)]
        void Item([In()] int Index, out int X, out int Y);
        
        [DispId(8604)]
        void UpdateItem([In()] int Index, [In()] int X, [In()] int Y);
        
        /// <summary>
        /// dx and dy are plain integer offsets passed straight to the COM object.
        /// </summary>
        [DispId(8605)]
        void ShiftPoints([In()] int dx, [In()] int dy);
        
        /// <summary>
        /// GetArray and SetArray move the whole list as a buffer address plus a count instead of
        /// point by point; both are typed as int here while the type library names the address
        /// LONG_PTR.
        /// </summary>
        [DispId(8606)]
        [TypeLibFunc(((short)(64)))]
        void GetArray([In()] [ComAliasName("VALLAVIK.LONG_PTR")] ref int PointsArray, out int PointsCount);
        
        [DispId(8607)]
        [TypeLibFunc(((short)(64)))]
        void SetArray([In()] [ComAliasName("VALLAVIK.LONG_PTR")] int PointsArray, [In()] int PointsCount);
        
        /// <summary>
        /// Clone returns a new interface reference, so changing the result does not go through the
        /// original IDdsPoints reference.
        /// </summary>
        [DispId(8608)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPoints Clone();
        
        [DispId(8609)]
        int Count {
            [DispId(8609)]
            get;
        }
    }

    /// <summary>
    /// Manages an indexed list of OLE StdPicture objects; pictures cross the boundary as COM
    /// interface pointers.
    /// </summary>
    [Guid("E205BEB5-692D-11D2-8D1B-006008319779")]
    [ComImport()]
    [DefaultMember("Caption")]
    [TypeLibType(((short)(4288)))]
    public interface IDdsIcon {
        
        [DispId(6)]
        void PictureAdd([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture, [In()] int Index = -1);
        
        [DispId(7)]
        void PictureReplace([In()] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture Picture, [In()] int Index);
        
        /// <summary>
        /// Length defaults to 1, so a call with only an Index removes a single picture starting
        /// there.
        /// </summary>
        [DispId(8)]
        void PictureRemove([In()] int Index, [In()] int Length = 1);
        
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        stdole.StdPicture Picture([In()] int Index);
    }
    
    /// <summary>
    /// Only the factory for custom end types is declared; its result is the entry point to
    /// IDdsPolylineCustomEndType and its shapes.
    /// </summary>
    [Guid("E205BEB0-692D-11D2-8D1B-006008319779")]
    [ComImport()]
    [DefaultMember("Rendition")]
    [TypeLibType(((short)(4288)))]
    public interface IDdsPolyline {
        
        [DispId(20)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPolylineCustomEndType CreateIDdsPolylineCustomEndType();
    }

    /// <summary>
    /// Adornment collection that also implements IEnumerable, so managed code can use foreach over
    /// it through GetEnumerator.
    /// </summary>
    [Guid("BD57A802-2E8D-11D3-B19D-00C04F682A0E")]
    [ComImport()]
    [DefaultMember("Item")]
    [TypeLibType(((short)(4288)))]
    public interface IDdsPolylineAdornments : System.Collections.IEnumerable {
        
        [DispId(1)]
        int Count {
            [DispId(1)]
            get;
        }
        
        /// <summary>
        /// DispId -4 is the COM enumerator id; the EnumeratorToEnumVariantMarshaler custom
        /// marshaler turns the COM enumerator into a .NET IEnumerator.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshal" +
            "er, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f" +
            "7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
        
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPolylineAdornment Item([In()] int Index);
        
        /// <summary>
        /// Add builds an adornment from a ProgID string, while AddDdsText takes plain text; both
        /// pass strings as BSTR and accept an optional Index that defaults to -1.
        /// </summary>
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPolylineAdornment Add([In()] [MarshalAs(UnmanagedType.BStr)] string Prog_ID, [In()] int Index = -1);
        
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPolylineAdornment AddDdsText([In()] [MarshalAs(UnmanagedType.BStr)] string Text, [In()] int Index = -1);
        
        [DispId(4)]
        void Remove([In()] int Index);
    }

    /// <summary>
    /// One adornment attached to a polyline; every property is a read/write pair on the same DispId
    /// except IDdsDiagramShape, which is read-only.
    /// </summary>
    [Guid("33E65766-2E8E-11D3-B19D-00C04F682A0E")]
    [ComImport()]
    [TypeLibType(((short)(4288)))]
    public interface IDdsPolylineAdornment {
        
        [DispId(1)]
        DdsPolylineSide Side {
            [DispId(1)]
            get;
            [DispId(1)]
            [param: In()]
            set;
        }
        
        [DispId(2)]
        bool KeepSideOnMove {
            [DispId(2)]
            get;
            [DispId(2)]
            [param: In()]
            set;
        }
        
        [DispId(3)]
        bool KeepSideOnRoute {
            [DispId(3)]
            get;
            [DispId(3)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The position is available both as an integer (HimetricPosition) and as a double
        /// (PercentPosition); MaintainPercentPosition is a separate flag stored next to them.
        /// </summary>
        [DispId(4)]
        int HimetricPosition {
            [DispId(4)]
            get;
            [DispId(4)]
            [param: In()]
            set;
        }
        
        [DispId(5)]
        double PercentPosition {
            [DispId(5)]
            get;
            [DispId(5)]
            [param: In()]
            set;
        }
        
        [DispId(6)]
        bool MaintainPercentPosition {
            [DispId(6)]
            get;
            [DispId(6)]
            [param: In()]
            set;
        }
        
        [DispId(7)]
        DdsPolylineAdornmentStartObject StartObject {
            [DispId(7)]
            get;
            [DispId(7)]
            [param: In()]
            set;
        }
        
        [DispId(8)]
        int DistanceFromConnector {
            [DispId(8)]
            get;
            [DispId(8)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The property is named after its interface type, so in code IDdsDiagramShape refers to
        /// both the type and the getter.
        /// </summary>
        [DispId(9)]
        IDdsDiagramShape IDdsDiagramShape {
            [DispId(9)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
        }
        
        [DispId(10)]
        bool AllowShapeOverlap {
            [DispId(10)]
            get;
            [DispId(10)]
            [param: In()]
            set;
        }
    }

    /// <summary>
    /// Collection of end-type shapes plus read-only Height and Width and writable ConnectionLength
    /// and Lock settings.
    /// </summary>
    [Guid("9E84A029-1A02-11D3-BAA2-00C04F72FB4E")]
    [ComImport()]
    [DefaultMember("Item")]
    [TypeLibType(((short)(4288)))]
    public interface IDdsPolylineCustomEndType : System.Collections.IEnumerable {
        
        [DispId(1)]
        int Count {
            [DispId(1)]
            get;
        }
        
        [DispId(2)]
        int Height {
            [DispId(2)]
            get;
        }
        
        [DispId(3)]
        int Width {
            [DispId(3)]
            get;
        }
        
        [DispId(4)]
        int ConnectionLength {
            [DispId(4)]
            get;
            [DispId(4)]
            [param: In()]
            set;
        }
        
        [DispId(5)]
        bool Lock {
            [DispId(5)]
            get;
            [DispId(5)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Struct exposes a raw address typed as int with the LONG_PTR alias on both getter and
        /// setter, so a value read from one object can be written into another as-is.
        /// </summary>
        [DispId(6)]
        [ComAliasName("VALLAVIK.LONG_PTR")]
        int Struct {
            [DispId(6)]
            [return: ComAliasName("VALLAVIK.LONG_PTR")]
            [TypeLibFunc(((short)(64)))]
            get;
            [DispId(6)]
            [TypeLibFunc(((short)(64)))]
            [param: In()]
            [param: ComAliasName("VALLAVIK.LONG_PTR")]
            set;
        }
        
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshal" +
            "er, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f" +
            "7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
        
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPolylineCustomEndTypeShape Item([In()] int Index);
        
        /// <summary>
        /// The optional Index defaults to -1, as in the other Add-style calls, and the new shape
        /// comes back as an interface so it can be set up right away.
        /// </summary>
        [DispId(7)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPolylineCustomEndTypeShape CreateIDdsPolylineCustomEndTypeShape([In()] int Index = -1);
        
        [DispId(8)]
        void Remove([In()] int Index);
        
        /// <summary>
        /// Clone returns a separate end-type object; the interface has no setter that takes an
        /// end-type reference.
        /// </summary>
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsPolylineCustomEndType Clone();
    }

    [Guid("EB9FB483-DFF9-49AE-9247-8FD35F9BBB1F")]
    [ComImport()]
    [TypeLibType(((short)(4288)))]
    public interface IDdsGeneric {
        
        [DispId(20)]
        void ActivateCaption();
    }

    /// <summary>
    /// Named bag of IDdsExtendedProperty objects with enumeration and persistence to an IStream.
    /// </summary>
    [Guid("E205BEAC-692D-11D2-8D1B-006008319779")]
    [ComImport()]
    [TypeLibType(((short)(4288)))]
    public interface IDdsExtendedProperties : System.Collections.IEnumerable {
        
        /// <summary>
        /// Property is write-only: it has a setter and no getter, so reading goes through Item,
        /// ItemIndex or the enumerator.
        /// </summary>
        [DispId(8405)]
        IDdsExtendedProperty Property {
            [DispId(8405)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        
        [DispId(8406)]
        int Count {
            [DispId(8406)]
            get;
        }
        
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshal" +
            "er, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f" +
            "7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
        
        [DispId(8403)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsExtendedProperty Add([In()] [MarshalAs(UnmanagedType.BStr)] string PropertyName);
        
        [DispId(8402)]
        void Remove([In()] [MarshalAs(UnmanagedType.BStr)] string PropertyName);
        
        /// <summary>
        /// Item looks a property up by its BSTR name, while ItemIndex takes a numeric position;
        /// both are needed because the default lookup is by name.
        /// </summary>
        [DispId(8401)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsExtendedProperty Item([In()] [MarshalAs(UnmanagedType.BStr)] string PropertyName);
        
        [DispId(8404)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsExtendedProperty ItemIndex([In()] int Index);
        
        /// <summary>
        /// Save writes the collection to the given stream and Load reads from one; the caller owns
        /// the stream and its position between the two calls.
        /// </summary>
        [DispId(8407)]
        void Save([In()] [MarshalAs(UnmanagedType.Interface)] IStream Stream);
        
        [DispId(8408)]
        void Load([In()] [MarshalAs(UnmanagedType.Interface)] IStream Stream);
    }

    /// <summary>
    /// One named entry; Name is read-only, so a different name means adding a new property through
    /// the collection's Add.
    /// </summary>
    [Guid("E9A0BDEC-C20C-11D2-BA80-00C04F72FB4E")]
    [ComImport()]
    [TypeLibType(((short)(4288)))]
    public interface IDdsExtendedProperty {
        
        [DispId(8502)]
        string Name {
            [DispId(8502)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Value is marshaled as a VARIANT, so it can hold any type that COM automation supports,
        /// boxed as an object on the managed side.
        /// </summary>
        [DispId(8503)]
        object Value {
            [DispId(8503)]
            [return: MarshalAs(UnmanagedType.Struct)]
            get;
            [DispId(8503)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Struct)]
            set;
        }
        
        /// <summary>
        /// Persist is a flag on each property, set separately from Value.
        /// </summary>
        [DispId(8504)]
        bool Persist {
            [DispId(8504)]
            get;
            [DispId(8504)]
            [param: In()]
            set;
        }
        
        [DispId(8501)]
        [return: MarshalAs(UnmanagedType.Interface)]
        IDdsExtendedProperty Clone();
    }
}
