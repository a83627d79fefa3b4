/*
 * Declares the managed bindings to a COM query engine's table objects. It covers the QETableClass,
 * QETablesClass and QETypeMappingItemsClass coclasses, plus the enums and event interfaces their
 * calls exchange. Each extern method has no managed body: the call goes to the COM object created
 * from the class's Guid. The MarshalAs attributes carry values across that boundary, with strings
 * as BSTRs, object parameters as VARIANTs and results as COM interfaces. Each event interface has
 * a matching delegate for every method, so COM notifications can reach managed handlers.
 */
namespace CRQUERYENGINE
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;


    [ComImport()]
    [Guid("210D37FA-32A9-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("CRQUERYENGINE._IQETableEvents\0\0")]
    public partial class QETableClass : IQETable, QETable, _IQETableEvents_Event, IQEPersist
    {
        /// <summary>
        /// Reports four separate change kinds through out parameters: table, field, parameter and
        /// index. A caller that only cares about one kind still has to supply variables for all
        /// four. Because PreserveSig is not set, a failing HRESULT is raised as a COMException
        /// rather than returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(12)]
        public virtual extern void Resync([In, MarshalAs(UnmanagedType.Interface)] QEParameterValues parameterValues, out QEChangeTypeEnum pTableChanges, out QEChangeTypeEnum pFieldChanges, out QEChangeTypeEnum pParameterChanges, out QEChangeTypeEnum pIndexChanges);
        /// <summary>
        /// SpecialName makes this the getter of an indexed Rowset property. The optional argument
        /// is marshaled as a VARIANT, so any value the COM side accepts can be passed, including an
        /// empty one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(15), SpecialName, TypeLibFunc(0x40)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset get_Rowset([In, MarshalAs(UnmanagedType.Struct), Optional] object parameterValueInfo);
        /// <summary>
        /// Returns the copy through the QETable interface rather than as a QETableClass. Callers
        /// therefore hold a separate COM object from the receiver.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x10)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QETable MakeCopy();
        /// <summary>
        /// The name and description cross as BSTRs. The remaining four arguments cross as plain
        /// integers or enum values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x11), TypeLibFunc(0x40)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern IQEField MakeField([In, MarshalAs(UnmanagedType.BStr)] string pName, [In, MarshalAs(UnmanagedType.BStr)] string pDesc, [In] QEValueTypeEnum pDataType, [In] QEFieldKindEnum pFieldKind, [In] int size, [In] int attributes_);
        /// <summary>
        /// defValue is the only argument marshaled as a VARIANT. Any default value type the server
        /// accepts can therefore be passed without a typed overload.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x12), TypeLibFunc(0x40)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QEParameter MakeParameter([In, MarshalAs(UnmanagedType.BStr)] string pName, [In, MarshalAs(UnmanagedType.BStr)] string pDesc, [In] QEParameterDirectionEnum direction, [In] QEValueTypeEnum pDataType, [In] int size, [In] int attributes_, [In] bool nullable, [In] bool multipleVals, [In] bool ranges, [In, MarshalAs(UnmanagedType.Struct)] object defValue);
        /// <summary>
        /// A narrower form of Resync that takes no parameter values and reports only table and
        /// parameter changes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x16)]
        public virtual extern void ResyncParameters(out QEChangeTypeEnum pTableChanges, out QEChangeTypeEnum pParameterChanges);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x1a)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QEFields get_CurrentFields();
        /// <summary>
        /// This method and SaveObject carry no DispId and receive an int cookie from the caller.
        /// Any failure they hit surfaces as a COMException, since neither returns a status.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In] int saveStateCookie);
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In] int saveStateCookie);
    }

    /// <summary>
    /// Marked with its own Guid so the enum matches the type library. Only the integer value
    /// crosses to COM.
    /// </summary>
    [Guid("3848C0B2-32AB-11D4-AAA2-00902741F1FC")]
    public enum QETableTypeEnum
    {
        /// <summary>
        /// Zero is also default(QETableTypeEnum), so an unassigned field reads as Unknown.
        /// </summary>
        QETableType_Unknown = 0,
        QETableType_BaseTable = 1,
        QETableType_View = 2,
        QETableType_SystemTable = 3,
        QETableType_Synonym = 4,
        QETableType_StoredProc = 5,
        QETableType_Alias = 6,
        QETableType_RowsetTable = 7
    }

    /// <summary>
    /// A collection coclass that supports foreach by implementing System.Collections.IEnumerable
    /// through the COM enumerator below.
    /// </summary>
    [Guid("210D37F6-32A9-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None), ComImport()]
    public class QETablesClass : IQETables, QETables, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM new-enum member. The custom marshaler wraps the returned
        /// COM enumerator so it can be used as a .NET IEnumerator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(-4), TypeLibFunc(1)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(2)]
        public virtual extern void Add([In, MarshalAs(UnmanagedType.Interface)] QETable pTable);
        /// <summary>
        /// The index is passed as a VARIANT. The kinds of key that identify a table are decided by
        /// the COM object, not by this declaration.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(3)]
        public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object index);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(4)]
        public virtual extern void Refresh();
        /// <summary>
        /// Takes a connection and returns its result as a rowset object rather than as a QETables
        /// collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(5)][return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
    }

    /// <summary>
    /// The numeric values must stay as listed because the COM side reads only the integer.
    /// </summary>
    [Guid("802EC7D1-32A2-11D4-AAA2-00902741F1FC")]
    public enum QEValueTypeEnum
    {
        QEInt8sValue = 0,
        QEInt8uValue = 1,
        QEInt16sValue = 2,
        QEInt16uValue = 3,
        QEInt32sValue = 4,
        QEInt32uValue = 5,
        QENumberValue = 6,
        QECurrencyValue = 7,
        QEBooleanValue = 8,
        QEDateValue = 9,
        QETimeValue = 10,
        QEStringValue = 11,
        /// <summary>
        /// The numbering jumps from 11 to 13, so 12 is not a member of this enum. A cast from 12
        /// still compiles and still reaches COM as 12.
        /// </summary>
        QEMemoValue = 13,
        QEBlobValue = 14,
        QEDatetimeValue = 15,
        /// <summary>
        /// The hex members continue the decimal run: 0x10, 0x11 and 0x12 are 16, 17 and 18.
        /// </summary>
        QEDecimalValue = 0x10,
        QEInt64sValue = 0x11,
        QEInt64uValue = 0x12,
        QEPointerValue = 100,
        QEInterfacePtrValue = 101,
        QESameAsInputValue = 250,
        /// <summary>
        /// 0xff is 255, which sits above QESameAsInputValue at 250, while QEPointerValue and
        /// QEInterfacePtrValue sit at 100 and 101.
        /// </summary>
        QEUnknownValue = 0xff
    }

    /// <summary>
    /// The table's event source interface, named in QETableClass's ComSourceInterfaces attribute.
    /// Each method has a matching delegate declared below.
    /// </summary>
    [Guid("210D37FB-32A9-11D4-AAA2-00902741F1FC"), ComImport(), InterfaceType(1)]
    public interface _IQETableEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TableChanged([In, MarshalAs(UnmanagedType.Interface)] QETable pTable, [In] QEChangeTypeEnum changeType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void FieldChanged([In, MarshalAs(UnmanagedType.Interface)] IQEField pField, [In] QEChangeTypeEnum changeType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ParameterChanged([In, MarshalAs(UnmanagedType.Interface)] QEParameter pParameter, [In] QEChangeTypeEnum changeType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IndexChanged([In, MarshalAs(UnmanagedType.Interface)] QEIndex pIndex, [In] QEChangeTypeEnum changeType);
    }

    /// <summary>
    /// ComVisible(false) keeps these handler delegates out of the COM type information. Their
    /// parameter lists match the event interface methods, including the marshaling attributes.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IQETableEvents_FieldChangedEventHandler([In, MarshalAs(UnmanagedType.Interface)] IQEField pField, [In] QEChangeTypeEnum changeType);

    [ComVisible(false)]
    public delegate void _IQETableEvents_IndexChangedEventHandler([In, MarshalAs(UnmanagedType.Interface)] QEIndex pIndex, [In] QEChangeTypeEnum changeType);

    [ComVisible(false)]
    public delegate void _IQETableEvents_ParameterChangedEventHandler([In, MarshalAs(UnmanagedType.Interface)] QEParameter pParameter, [In] QEChangeTypeEnum changeType);

    [ComVisible(false)]
    public delegate void _IQETableEvents_TableChangedEventHandler([In, MarshalAs(UnmanagedType.Interface)] QETable pTable, [In] QEChangeTypeEnum changeType);

    /// <summary>
    /// Rowset notifications come in pairs around open, close and move, plus progress reports while
    /// opening. Most pass the rowset itself so one handler can serve several rowsets.
    /// </summary>
    [ComImport(), Guid("210D3810-32A9-11D4-AAA2-00902741F1FC"), InterfaceType(1)]
    public interface _IQERowsetEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void WillOpen([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In, MarshalAs(UnmanagedType.Interface)] QEQueryInfo pQueryInfo);
        /// <summary>
        /// Progress and maxProgress are plain ints. Any ratio, such as 25 of 100, has to be worked
        /// out by the handler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OpenProgress([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] int Progress, [In] int maxProgress, [In] QEEventStatusEnum status);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void OpenComplete([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] QEEventStatusEnum status);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void WillClose([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Closed([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] QEEventStatusEnum status);
        /// <summary>
        /// pUseDefault is passed by reference, so the handler receives the current value and may
        /// change it before the move continues.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        void WillMove([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] QEMoveTypeEnum moveType, ref bool pUseDefault);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MoveComplete([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] QEMoveTypeEnum moveType, [In] QEEventStatusEnum status);
    }

    [ComVisible(false)]
    public delegate void _IQERowsetEvents_ClosedEventHandler([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] QEEventStatusEnum status);

    [ComVisible(false)]
    public delegate void _IQERowsetEvents_OpenCompleteEventHandler([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] QEEventStatusEnum status);

    [ComVisible(false)]
    public delegate void _IQERowsetEvents_OpenProgressEventHandler([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] int Progress, [In] int maxProgress, [In] QEEventStatusEnum status);

    [ComVisible(false)]
    public delegate void _IQERowsetEvents_WillCloseEventHandler([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset);

    [ComVisible(false)]
    public delegate void _IQERowsetEvents_WillOpenEventHandler([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In, MarshalAs(UnmanagedType.Interface)] QEQueryInfo pQueryInfo);

    [ComVisible(false)]
    public delegate void _IQERowsetEvents_MoveCompleteEventHandler([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] QEMoveTypeEnum moveType, [In] QEEventStatusEnum status);

    /// <summary>
    /// The delegate declares pUseDefault as out, so every managed handler must assign it before
    /// returning.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IQERowsetEvents_WillMoveEventHandler([In, MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In] QEMoveTypeEnum moveType, out bool pUseDefault);

    /// <summary>
    /// FetchValue passes the value as an in/out VARIANT. A handler can read what is already there
    /// and replace it for the given field.
    /// </summary>
    [Guid("210D3815-32A9-11D4-AAA2-00902741F1FC"), InterfaceType(1), ComImport()]
    public interface _IQERowsetColumnEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void FetchValue([In, MarshalAs(UnmanagedType.Interface)] IQEField pField, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object pValue);
    }

    [ComVisible(false)]
    public delegate void _IQERowsetColumnEvents_FetchValueEventHandler([In, MarshalAs(UnmanagedType.Interface)] IQEField pField, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object pValue);

    /// <summary>
    /// Connection notifications wrap connecting and disconnecting. Only WillConnect lets the
    /// handler return a value, through pUseDefault.
    /// </summary>
    [InterfaceType(1), Guid("B7E86069-329E-11D4-AAA2-00902741F1FC"), ComImport()]
    public interface _IQEConnectionEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        void WillConnect([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection, ref bool pUseDefault);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ConnectComplete([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection, [In] QEEventStatusEnum status);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void WillDisconnect([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Disconnected([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection, [In] QEEventStatusEnum status);
    }

    [ComVisible(false)]
    public delegate void _IQEConnectionEvents_WillDisconnectEventHandler([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection);

    [ComVisible(false)]
    public delegate void _IQEConnectionEvents_DisconnectedEventHandler([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection, [In] QEEventStatusEnum status);

    [ComVisible(false)]
    public delegate void _IQEConnectionEvents_ConnectCompleteEventHandler([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection, [In] QEEventStatusEnum status);

    /// <summary>
    /// As with WillMove, the out parameter forces each handler to set pUseDefault.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IQEConnectionEvents_WillConnectEventHandler([In, MarshalAs(UnmanagedType.Interface)] QEConnection pConnection, out bool pUseDefault);

    /// <summary>
    /// Exposes only enumeration. Items are reached through foreach over the IEnumerable
    /// implementation.
    /// </summary>
    [Guid("B7E86077-329E-11D4-AAA2-00902741F1FC"), ClassInterface(ClassInterfaceType.None), ComImport()]
    public class QETypeMappingItemsClass : IQETypeMappingItems, QETypeMappingItems, System.Collections.IEnumerable
    {
        /// <summary>
        /// Uses the same DispId -4 and enumerator marshaler as QETablesClass.GetEnumerator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(1), DispId(-4)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
    }
}
