/*
 * Declares managed bindings for a native query engine's COM classes and enumerations, covering
 * connections, fields, indexes, links and schema collections. Each class carries ComImport and a
 * class GUID, so constructing it asks COM to create the registered component. Every method is
 * extern with InternalCall, so calls go through COM and no C# body runs. MarshalAs attributes
 * decide how values cross: strings as BSTR, object parameters as VARIANT, returned objects as
 * interface pointers. The enum values are fixed numbers that native code reads as they are, so
 * renumbering a member changes what the engine receives.
 */
namespace CRQUERYENGINE {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    [ComImport()]
    [Guid("B7E86068-329E-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("CRQUERYENGINE._IQEConnectionEvents\0\0")]
    public partial class QEConnectionClass : IQEConnection, QEConnection, _IQEConnectionEvents_Event, IQEPersist {
        
        /// <summary>
        /// Starts the connection class, a partial class that also sources _IQEConnectionEvents, so
        /// handlers can subscribe to native events. DispId 7 is the number late-bound IDispatch
        /// callers use, so changing it breaks them. When a caller omits connectOptions, the
        /// Optional and DefaultParameterValue pair passes QEOpenConnection_Default.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Open([In, Optional, DefaultParameterValue(CRQUERYENGINE.QEOpenConnectionOptionEnum.QEOpenConnection_Default)] CRQUERYENGINE.QEOpenConnectionOptionEnum connectOptions);
        
        [DispId(8)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Close();
        
        [DispId(9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Cancel();
        
        /// <summary>
        /// Reports availability twice through out parameters, first for the DLL and then for the
        /// server, each using QEDataSourceAvailabilityEnum values 0 to 2.
        /// </summary>
        [DispId(11)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void CheckDataSourceAvailability(out CRQUERYENGINE.QEDataSourceAvailabilityEnum pDllAvailable, out CRQUERYENGINE.QEDataSourceAvailabilityEnum pServerAvailable);
        
        /// <summary>
        /// Builds an expression field from exprText and fieldName, both passed as BSTR. Omitted
        /// trailing arguments become QEUnknownValue for DataType and 0 for FieldSize,
        /// fieldAttributes and fieldPrecision. Passing an argument overrides only its own default.
        /// </summary>
        [DispId(14)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QEExpressionField CreateExpressionField([In, MarshalAs(UnmanagedType.BStr)] string exprText, [In, MarshalAs(UnmanagedType.BStr)] string fieldName, [In, Optional, DefaultParameterValue(CRQUERYENGINE.QEValueTypeEnum.QEUnknownValue)] CRQUERYENGINE.QEValueTypeEnum DataType, [In, Optional, DefaultParameterValue(0)] int FieldSize, [In, Optional, DefaultParameterValue(0)] int fieldAttributes, [In, Optional, DefaultParameterValue(0)] int fieldPrecision);
        
        /// <summary>
        /// Both table arguments are optional VARIANTs with no default value. An omitted one is
        /// passed as Type.Missing, which COM interop sends as a missing-parameter VARIANT rather
        /// than a null or empty value.
        /// </summary>
        [DispId(15)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QEForeignKeyInfoItems GetForeignKeyInfo([In, Optional, MarshalAs(UnmanagedType.Struct)] object pkTable, [In, Optional, MarshalAs(UnmanagedType.Struct)] object fkTable);
        
        /// <summary>
        /// rowsetInfo is a required VARIANT. openRowsetOptions defaults to QEOpenRowset_Default,
        /// and parameterValueInfo may be left out like the optional VARIANTs of GetForeignKeyInfo.
        /// </summary>
        [DispId(17)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QERowset OpenRowset([In, MarshalAs(UnmanagedType.Struct)] object rowsetInfo, [In, Optional, DefaultParameterValue(CRQUERYENGINE.QEOpenRowsetOptionEnum.QEOpenRowset_Default)] CRQUERYENGINE.QEOpenRowsetOptionEnum openRowsetOptions, [In, Optional, MarshalAs(UnmanagedType.Struct)] object parameterValueInfo);
        
        /// <summary>
        /// FHidden hides the method from type-library browsers, but managed code can still call it.
        /// The caller's QEProperties go in as an interface pointer, and a QEProperties object comes
        /// back.
        /// </summary>
        [DispId(18)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QEProperties HandleDbLogonUIRequest([In, MarshalAs(UnmanagedType.Struct)] object requestHandleID, [In, MarshalAs(UnmanagedType.BStr)] string context, [In, MarshalAs(UnmanagedType.Interface)] CRQUERYENGINE.QEProperties pLogonUIProps);
        
        /// <summary>
        /// Gives two change reports through out parameters, one for the connection and one for its
        /// properties, so callers must supply two variables.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Resync(out CRQUERYENGINE.QEChangeTypeEnum pConnectionChanges, out CRQUERYENGINE.QEChangeTypeEnum pPropertyChanges);
        
        /// <summary>
        /// Takes four BSTR strings, a table type and a bool. Under COM interop rules the bool goes
        /// as a VARIANT_BOOL unless other marshaling is named.
        /// </summary>
        [DispId(21)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QETable MakeTable([In, MarshalAs(UnmanagedType.BStr)] string pName, [In, MarshalAs(UnmanagedType.BStr)] string pDesc, [In, MarshalAs(UnmanagedType.BStr)] string pQualifiedName, [In, MarshalAs(UnmanagedType.BStr)] string pAlias, [In] CRQUERYENGINE.QETableTypeEnum tableType, [In] bool IsLinkable);
        
        /// <summary>
        /// Compares this connection with another one passed as an interface pointer and returns a
        /// bool. matchOptions defaults to QEMatchConnection_Default when omitted.
        /// </summary>
        [DispId(24)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool MatchesConnection([In, MarshalAs(UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pOtherConnection, [In, Optional, DefaultParameterValue(CRQUERYENGINE.QEMatchConnectionOptionEnum.QEMatchConnection_Default)] CRQUERYENGINE.QEMatchConnectionOptionEnum matchOptions);
        
        /// <summary>
        /// PrepareToSave and SaveObject take an int cookie and carry no DispId, so no dispatch
        /// number is attached to them here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }
    
    /// <summary>
    /// Zero is QEConnectionOpen, so a default-initialized field of this type reads as open, not
    /// closed. QEConnectionOpening is 2, a third state alongside open and closed.
    /// </summary>
    [Guid("D5CDA2D2-32A3-11D4-AAA2-00902741F1FC")]
    public enum QEConnectionStateEnum {
        
        QEConnectionOpen = 0,
        
        QEConnectionClosed = 1,
        
        QEConnectionOpening = 2,
    }
    
    /// <summary>
    /// Connection collection class. It implements IEnumerable through the GetEnumerator below, so
    /// managed code can walk it with foreach.
    /// </summary>
    [ComImport()]
    [Guid("B7E86066-329E-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEConnectionsClass : IQEConnections, QEConnections, System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM. The custom marshaler wraps the native IEnumVARIANT as a
        /// .NET IEnumerator, and FRestricted keeps the member out of scripting views. The same
        /// pattern repeats on the other collection classes.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Takes a connection as an interface pointer and returns a QERowset. The error,
        /// explorer-node, foreign-key and index collections use the same signature and DispId 2.
        /// </summary>
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    
    /// <summary>
    /// Zero means unknown rather than available, so an unset out value from
    /// CheckDataSourceAvailability never reads as a positive answer.
    /// </summary>
    [Guid("D5CDA2D3-32A3-11D4-AAA2-00902741F1FC")]
    public enum QEDataSourceAvailabilityEnum {
        
        QEDataSourceAvailabilityUnknown = 0,
        
        QEDataSourceAvailable = 1,
        
        QEDataSourceNotAvailable = 2,
    }
    
    [ComImport()]
    [Guid("882CF9C2-429B-11D4-BF2A-00609708411E")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEDatabaseFieldClass : IQEDatabaseField, QEDatabaseField, IQEPersist {
        
        /// <summary>
        /// Hidden update that takes another database field and returns a QEChangeTypeEnum.
        /// QEIndexClass.Update returns only a bool.
        /// </summary>
        [DispId(101)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QEChangeTypeEnum Update([In, MarshalAs(UnmanagedType.Interface)] CRQUERYENGINE.QEDatabaseField pField);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }
    
    /// <summary>
    /// Values grow with finer granularity, from 1 for year up to 15 for nanosecond, so a larger
    /// number always means a finer unit. For example, millisecond is 9 and microsecond is 12. Zero
    /// means no precision given.
    /// </summary>
    [Guid("6E6F82BC-0AE2-4A64-BFAC-9481699C8234")]
    public enum QEDateTimePrecisionEnum {
        
        QEDateTimePrecision_Unspecified = 0,
        
        QEDateTimePrecision_Year = 1,
        
        QEDateTimePrecision_Month = 2,
        
        QEDateTimePrecision_Day = 3,
        
        QEDateTimePrecision_Hour = 4,
        
        QEDateTimePrecision_Minute = 5,
        
        QEDateTimePrecision_Second = 6,
        
        QEDateTimePrecision_tenthSecond = 7,
        
        QEDateTimePrecision_hundredthSecond = 8,
        
        QEDateTimePrecision_millisecond = 9,
        
        QEDateTimePrecision_tenthMillisecond = 10,
        
        QEDateTimePrecision_hundredthMillisecond = 11,
        
        QEDateTimePrecision_microsecond = 12,
        
        QEDateTimePrecision_tenthMicrosecond = 13,
        
        QEDateTimePrecision_hundredthMicrosecond = 14,
        
        QEDateTimePrecision_nanosecond = 15,
    }
    
    /// <summary>
    /// Each non-default member is a distinct power of two, so options combine with bitwise OR. For
    /// example, IncludeSchema | IncludeData gives 1 | 2 = 3. There is no Flags attribute, so
    /// ToString on 3 prints the number, not the member names.
    /// </summary>
    [Guid("ACE52581-624D-11D5-BF2B-00609708411E")]
    public enum QEEncapsulateRowsetOptionEnum {
        
        QEEncapsulateRowset_Default = 0,
        
        QEEncapsulateRowset_IncludeSchema = 1,
        
        QEEncapsulateRowset_IncludeData = 2,
        
        QEEncapsulateRowset_IncludeRowNumbers = 4,
        
        QEEncapsulateRowset_IncludeChildRowsets = 8,
        
        QEEncapsulateRowset_DynamicXmlSchema = 16,
    }
    
    /// <summary>
    /// Error collection class, enumerable in the same DISPID_NEWENUM way as the connection
    /// collection.
    /// </summary>
    [ComImport()]
    [Guid("210D3821-32A9-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEErrorsClass : IQEErrors, QEErrors, System.Collections.IEnumerable {
        
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    
    /// <summary>
    /// Zero is Ok, so a status left at its default value reads as success.
    /// </summary>
    [Guid("B82ADE61-32A4-11D4-AAA2-00902741F1FC")]
    public enum QEEventStatusEnum {
        
        QEEventStatus_Ok = 0,
        
        QEEventStatus_Error = 1,
        
        QEEventStatus_Canceled = 2,
    }
    
    /// <summary>
    /// Looks up a node for a database object passed as a VARIANT, so the argument may be any type
    /// COM can represent in one.
    /// </summary>
    [ComImport()]
    [Guid("B7E8607B-329E-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEExplorerClass : IQEExplorer, QEExplorer {
        
        [DispId(3)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QEExplorerNode FindNode([In, MarshalAs(UnmanagedType.Struct)] object dbObject);
    }
    
    [ComImport()]
    [Guid("B7E8607D-329E-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEExplorerNodeClass : IQEExplorerNode, QEExplorerNode {
        
        /// <summary>
        /// Takes no arguments and returns nothing, so callers see the result only by reading the
        /// node's children again afterwards.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RefreshChildNodes();
    }
    
    /// <summary>
    /// Numbered 0 to 5 without gaps, from QEExplorerNode_Root to QEExplorerNode_Table, so the
    /// default value is Root.
    /// </summary>
    [Guid("0873E2C1-32A8-11D4-AAA2-00902741F1FC")]
    public enum QEExplorerNodeTypeEnum {
        
        QEExplorerNode_Root = 0,
        
        QEExplorerNode_CurrentConnections = 1,
        
        QEExplorerNode_DatabaseType = 2,
        
        QEExplorerNode_Connection = 3,
        
        QEExplorerNode_Qualifier = 4,
        
        QEExplorerNode_Table = 5,
    }
    
    [ComImport()]
    [Guid("210D37F4-32A9-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEExplorerNodesClass : IQEExplorerNodes, QEExplorerNodes, System.Collections.IEnumerable {
        
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    
    /// <summary>
    /// Expression field class. Like the connection and database field classes, it also implements
    /// IQEPersist.
    /// </summary>
    [ComImport()]
    [Guid("882CF9C4-429B-11D4-BF2A-00609708411E")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEExpressionFieldClass : IQEExpressionField, QEExpressionField, IQEPersist {
        
        /// <summary>
        /// Parse takes no arguments and returns nothing, so any outcome shows only through the
        /// field's own state or a COM exception raised from a failing HRESULT.
        /// </summary>
        [DispId(104)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Parse();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }
    
    /// <summary>
    /// IsBinary is 1 and IsUnicode is 2, distinct bits, so together they give 3. Default 0 sets
    /// neither bit.
    /// </summary>
    [Guid("578174BC-401F-499C-A579-2A6F1D971215")]
    public enum QEFieldAttributeEnum {
        
        QEFieldAttribute_Default = 0,
        
        QEFieldAttribute_IsBinary = 1,
        
        QEFieldAttribute_IsUnicode = 2,
    }
    
    /// <summary>
    /// Zero is Unknown, so a field kind that is never set does not look like a database or
    /// expression field.
    /// </summary>
    [Guid("7842CDD2-32AC-11D4-AAA2-00902741F1FC")]
    public enum QEFieldKindEnum {
        
        QEFieldKind_Unknown = 0,
        
        QEFieldKind_Database = 1,
        
        QEFieldKind_Expression = 2,
        
        QEFieldKind_SummaryField = 3,
        
        QEFieldKind_Parameter = 4,
    }
    
    /// <summary>
    /// Unlike the other collections, this one can change. Add and Remove take DispIds 2 and 3,
    /// which moves BuildSchemaRowset to DispId 4 here.
    /// </summary>
    [ComImport()]
    [Guid("210D37FD-32A9-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEFieldsClass : IQEFields, QEFields, System.Collections.IEnumerable {
        
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Add takes the IQEField interface type, not a concrete class, so database and expression
        /// field objects can both be passed.
        /// </summary>
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] IQEField pField);
        
        /// <summary>
        /// Remove takes its index as a VARIANT, so the value goes to native code without a fixed
        /// managed type.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);
        
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    
    [ComImport()]
    [Guid("A6C27DA4-7396-11D4-AAC5-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEForeignKeyInfoItemsClass : IQEForeignKeyInfoItems, QEForeignKeyInfoItems, System.Collections.IEnumerable {
        
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    
    /// <summary>
    /// Index class. Its hidden Update takes another index and returns a bool, while
    /// QEDatabaseFieldClass.Update returns a change enum.
    /// </summary>
    [ComImport()]
    [Guid("210D3807-32A9-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEIndexClass : IQEIndex, QEIndex, IQEPersist {
        
        [DispId(6)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern bool Update([In, MarshalAs(UnmanagedType.Interface)] CRQUERYENGINE.QEIndex pIndex);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }
    
    [ComImport()]
    [Guid("210D3805-32A9-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QEIndexesClass : IQEIndexes, QEIndexes, System.Collections.IEnumerable {
        
        [DispId(-4)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
            "")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern CRQUERYENGINE.QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] CRQUERYENGINE.QEConnection pConnection);
    }
    
    /// <summary>
    /// Every member after QEUnknownJoin is its own power of two, from 1 to 512, so a bitwise AND
    /// isolates any one join type. For example, 6 holds QELeftOuterJoin (2) and QERightOuterJoin
    /// (4).
    /// </summary>
    [Guid("C5B4B3C1-478A-11D4-BF2A-00609708411E")]
    public enum QEJoinTypeEnum {
        
        QEUnknownJoin = 0,
        
        QEInnerJoin = 1,
        
        QELeftOuterJoin = 2,
        
        QERightOuterJoin = 4,
        
        QEFullOuterJoin = 8,
        
        QEUnionJoin = 16,
        
        QECrossJoin = 32,
        
        QEParallelJoin = 64,
        
        QESeriesJoin = 128,
        
        QEProductJoin = 256,
        
        QETableRelationJoin = 512,
    }
    
    /// <summary>
    /// Link class whose only members shown are the two IQEPersist methods, each taking an int
    /// cookie.
    /// </summary>
    [ComImport()]
    [Guid("F1F180B8-84A6-4084-A493-15795BF89514")]
    [ClassInterface(ClassInterfaceType.None)]
    public class QELinkClass : IQELink, QELink, IQEPersist {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }
    
    /// <summary>
    /// Unknown is 3, not 0, so a default-initialized value reads as QELinkSubtreeOperand.
    /// </summary>
    [Guid("F8A3C761-4791-11D4-BF2A-00609708411E")]
    public enum QELinkOperandTypeEnum {
        
        QELinkSubtreeOperand = 0,
        
        QELinkFieldOperand = 1,
        
        QELinkLiteralOperand = 2,
        
        QELinkUnknownOperand = 3,
    }
    
    /// <summary>
    /// No member equals 0, so default(QELinkOperatorEnum) matches no named operator. Members run in
    /// powers of two from QEAndLink at 1 to QEUnknownLink at 4096, with comparisons from 4 to 128
    /// and arithmetic from 256 to 2048.
    /// </summary>
    [Guid("C5B4B3C2-478A-11D4-BF2A-00609708411E")]
    public enum QELinkOperatorEnum {
        
        QEAndLink = 1,
        
        QEOrLink = 2,
        
        QEEqualLink = 4,
        
        QENotEqualLink = 8,
        
        QELessThanLink = 16,
        
        QELessThanOrEqualLink = 32,
        
        QEGreaterThanLink = 64,
        
        QEGreaterThanOrEqualLink = 128,
        
        QEPlusLink = 256,
        
        QEMinusLink = 512,
        
        QEMultiplyLink = 1024,
        
        QEDivideLink = 2048,
        
        QEUnknownLink = 4096,
    }
}
