namespace CRQUERYENGINE
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///The QELinks represents a collection of QELink objects that describes the relationships between tables in the database.
    ///</summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    [Guid("7F1BACE5-C9CF-4D9F-9CD3-96E686A6DC33")]
    public class QELinksClass : QELinks, IQELinks, IEnumerable {
        
        /// <summary>
        /// DispId -4 marks this as the COM new-enumerator member, so foreach over the collection
        /// calls it. The custom marshaler wraps the native variant enumerator in a managed
        /// IEnumerator, and each item comes back as a plain object that must be cast.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custom" +
            "Marshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        
        /// <summary>
        /// The link is passed as a COM interface, so it must be an object that implements QELink.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void Add([MarshalAs(UnmanagedType.Interface), In()] QELink pLink);
        
        /// <summary>
        /// The index is passed as a variant, so any value that converts to a variant is accepted.
        /// Which kinds of key are valid is decided by the native collection.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In()] object index);
        
        /// <summary>
        /// This returns a new rowset built against the given connection, so the connection is
        /// needed for the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([MarshalAs(UnmanagedType.Interface), In()] QEConnection pConnection);
    }
    
    /// <summary>
    /// Zero is the default, so an uninitialised field of this type means QEMatchConnection_Default.
    /// </summary>
    [Guid("B858C1A1-C7CB-11D4-BF2A-00609708411E")]
    public enum QEMatchConnectionOptionEnum {
        
        QEMatchConnection_Default = 0,
        
        QEMatchConnection_MatchAuthentication = 1,
    }

    /// <summary>
    /// The values are sequential, not bit flags, so exactly one move type applies per call.
    /// </summary>
    [Guid("7F8BD7A1-4B9D-11D4-AAB2-00902741F1FC")]
    public enum QEMoveTypeEnum {
        
        QEMoveFirst = 0,
        
        QEMoveNext = 1,
        
        QEMovePrevious = 2,
        
        QEMoveLast = 3,
        
        QEMoveToBookmark = 4,
    }

    /// <summary>
    ///Represents a collection of query engine objects.
    ///</summary>
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    [Guid("98071E50-C8B3-4064-AD70-D38489217747")]
    public class QEObjectsClass : QEObjects, IQEObjects, IEnumerable {
        
        /// <summary>
        /// DispId -4 lets foreach enumerate the collection. The marshaler converts the native
        /// variant enumerator into an IEnumerator, so elements arrive typed as object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custom" +
            "Marshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Zero is the default, so an unset option means QEOpenConnection_Default and not asynchronous.
    /// </summary>
    [Guid("D5CDA2D1-32A3-11D4-AAA2-00902741F1FC")]
    public enum QEOpenConnectionOptionEnum {
        
        QEOpenConnection_Default = 0,
        
        QEOpenConnection_Asynchronous = 1,
    }
    
    /// <summary>
    ///Specifies the options used when opening a rowset of a table or a query.
    ///</summary>
    [Guid("05B8A6F1-7EC0-11D4-AAC9-00D0B75DB31F")]
    public enum QEOpenRowsetOptionEnum {
        
        /// <summary>
        ///Synchronous execution and no special options.
        ///</summary>
        QEOpenRowset_Default = 0,
        
        /// <summary>
        ///Asynchronous execution.
        ///</summary>
        QEOpenRowset_Asynchronous = 1,
        
        /// <summary>
        ///QueryEngine returns a hierarchical rowset. For a list of restrictions on creating hierarchical result sets.
        ///</summary>
        QEOpenRowset_CreateHierarchical = 2,
        
        /// <summary>
        ///Request that OpenRowset create a hierarchical rowset with child rowsets as command objects rather than preexecute them
        ///</summary>
        QEOpenRowset_CreateComposite = 4,
        
        /// <summary>
        ///Open a Rowset to return query data.
        ///</summary>
        QEOpenRowset_QueryInfoType = 8,
        
        /// <summary>
        ///Not available in RDC.
        ///</summary>
        QEOpenRowset_CommandTextType = 16,
        
        /// <summary>
        ///Not available in RDC.
        ///</summary>
        QEOpenRowset_AttachToRowsetType = 32,
        
        /// <summary>
        ///Cannot create a firehose rowset.
        ///</summary>
        QEOpenRowset_ScrollableCursorRequired = 64,
        
        /// <summary>
        ///Provider must expose a bookmark column.
        ///</summary>
        QEOpenRowset_BookmarksRequired = 128,
        
        /// <summary>
        ///If set, all literal strings in commands generated by QueryEngine will have case sensitive comparison forced.
        ///</summary>
        QEOpenRowset_CaseSensitiveStringData = 256,
    }
    
    /// <summary>
    ///The QEParameter represents a parameter or an argument
    /// associated with stored procedures and SQL commands.
    ///</summary>
    [Guid("210D3803-32A9-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class QEParameterClass : QEParameter, IQEParameter, IQEPersist {
        
        /// <summary>
        /// TypeLibFunc 64 flags this member as hidden in the type library. It is still callable
        /// from .NET.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(106)]
        [TypeLibFunc(((short)(64)))]
        public virtual extern bool Update([MarshalAs(UnmanagedType.Interface), In()] QEParameter pParam);
        
        /// <summary>
        /// This has no DispId, so the call is bound through the IQEPersist interface layout, not by
        /// dispatch ID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In()] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In()] int saveStateCookie);
    }
    
    /// <summary>
    /// The values are sequential, not flags, so they must not be combined. Zero is the named
    /// unknown direction, which equals default(QEParameterDirectionEnum).
    /// </summary>
    [Guid("657705E1-32AD-11D4-AAA2-00902741F1FC")]
    public enum QEParameterDirectionEnum {
        
        QEUnknownParameterDirection = 0,
        
        QEInputParameter = 1,
        
        QEOutputParameter = 2,
        
        QEInputOutputParameter = 3,
        
        QEReturnValueParameter = 4,
        
        QEReturnColumnParameter = 5,
    }
    
    /// <summary>
    ///The QEParameterValue class stores information about one of the parameter values in collection QEParameterValues, which is one of the properties of the parameter object.
    ///</summary>
    [Guid("02F72D64-4756-11D4-BF2A-00609708411E")]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Value")]
    [ComImport()]
    public class QEParameterValueClass : QEParameterValue, IQEParameterValue, IQEPersist {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In()] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In()] int saveStateCookie);
    }
    
    /// <summary>
    ///The QEParameterValues class contains the actual parameter values.
    ///</summary>
    [Guid("210D380D-32A9-11D4-AAA2-00902741F1FC")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class QEParameterValuesClass : QEParameterValues, IQEParameterValues, IEnumerable {
        
        /// <summary>
        /// This is the enumerator behind foreach, with DispId -4. Items are marshaled as variants
        /// and surface as object, so cast each one before use.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custom" +
            "Marshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QEParameter GetNthParameter([In()] int index);
        
        /// <summary>
        /// The new value is marshaled as a variant, so its runtime type is passed through unchanged
        /// from the caller's object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Add([MarshalAs(UnmanagedType.Interface), In()] QEParameter pParameter, [MarshalAs(UnmanagedType.Struct), In()] object newValue);
        
        /// <summary>
        /// The argument is marshaled as a variant, not as a QEParameter interface, so it can carry
        /// whatever key the native side accepts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In()] object pParameter);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([MarshalAs(UnmanagedType.Interface), In()] QEConnection pConnection);
        
        /// <summary>
        /// SpecialName makes this the getter of an indexed Value property. The index is marshaled
        /// as a variant, so it may be a number or another variant-compatible key.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(6)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Value([MarshalAs(UnmanagedType.Struct), In()] object index);
    }
    
    /// <summary>
    ///The QEParameters class represents a collection of QEParameter objects.
    ///</summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("210D3801-32A9-11D4-AAA2-00902741F1FC")]
    [ComImport()]
    public class QEParametersClass : QEParameters, IQEParameters, IEnumerable {
        
        /// <summary>
        /// This is the enumerator for foreach, with DispId -4. The custom marshaler adapts the
        /// native variant enumerator, so each item must be cast from object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custom" +
            "Marshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([MarshalAs(UnmanagedType.Interface), In()] QEConnection pConnection);
    }
    
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("B7E86062-329E-11D4-AAA2-00902741F1FC")]
    [ComImport()]
    public class QEPropertiesClass : QEProperties, IQEProperties, IEnumerable {
        
        /// <summary>
        /// DispId -4 enumerator used by foreach. Elements come through the variant enumerator
        /// marshaler as object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custom" +
            "Marshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void Add([MarshalAs(UnmanagedType.Interface), In()] QEProperty pProperty);
        
        /// <summary>
        /// The index goes across as a variant, and which key kinds are valid is decided natively.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In()] object index);
        
        /// <summary>
        /// Clears every entry at once, where Remove takes one index per call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void RemoveAll();
        
        /// <summary>
        /// Declared without override, so this hides Object.ToString rather than replacing it. A
        /// call made through an object-typed reference runs the managed base method, not the native
        /// one, so keep the reference typed as this class or its interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string ToString();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern void FromString([MarshalAs(UnmanagedType.BStr), In()] string strVal);
        
        /// <summary>
        /// TypeLibFunc 64 flags this member as hidden. It remains callable from managed code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        [TypeLibFunc(((short)(64)))]
        public virtual extern void Flatten([MarshalAs(UnmanagedType.BStr), In()] string parentPropName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset BuildSchemaRowset([MarshalAs(UnmanagedType.Interface), In()] QEConnection pConnection);
    }
    
    /// <summary>
    ///Specifies various meta data attributes of a property. Attributes are used to
    /// control the Design Guide, what is saved, how and if it displays, etc.
    ///</summary>
    [Guid("C6F83C61-32A2-11D4-AAA2-00902741F1FC")]
    public enum QEPropertyAttributeEnum {
        
        /// <summary>
        ///The property value can be modified arbitrarily.
        ///</summary>
        QEPropAttribute_Default = 0,
        
        /// <summary>
        ///The property value cannot be modified.
        ///</summary>
        QEPropAttribute_ReadOnlyValue = 1,
        
        /// <summary>
        ///The property's child properties cannot be modified.
        ///</summary>
        QEPropAttribute_ReadOnlyMembers = 2,
        
        /// <summary>
        ///The property won't be persisted.
        ///</summary>
        QEPropAttribute_DoNotPersist = 4,
        
        /// <summary>
        ///The property should be treated as a password property.
        ///</summary>
        QEPropAttribute_Password = 8,
        
        /// <summary>
        ///Do not persist, hide, and treat as read-only.
        ///</summary>
        QEPropAttribute_SystemProperty = 16,
        
        /// <summary>
        ///This property must have a valid value.
        ///</summary>
        QEPropAttribute_MandatoryValue = 32,
        
        /// <summary>
        ///CDG uses this to determine whether an item should be hidden in the CDG. Implying always the following:
        /// Do not persist, hide, and treat as read-only.
        ///</summary>
        QEPropAttribute_InternalProperty = 64,
    }

    /// <summary>
    /// DefaultMember("Value") makes Value the default member for late-bound callers and languages
    /// that use default properties.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Value")]
    [Guid("B7E86064-329E-11D4-AAA2-00902741F1FC")]
    [ComImport()]
    public class QEPropertyClass : QEProperty, IQEProperty, IQEPersist {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In()] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In()] int saveStateCookie);
    }
    
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("210D3809-32A9-11D4-AAA2-00902741F1FC")]
    [ComImport()]
    public class QEQueryInfoClass : QEQueryInfo, IQEQueryInfo, IQEPersist {
        
        /// <summary>
        /// Callers that omit the argument get QEOpenRowset_Default, which is 0. The options are
        /// single bits, so several can be combined with a bitwise OR. For example, Asynchronous |
        /// BookmarksRequired gives 1 + 128 = 129.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern QERowset OpenRowset([Optional, DefaultParameterValue(QEOpenRowsetOptionEnum.QEOpenRowset_Default), In()] QEOpenRowsetOptionEnum openRowsetOptions);
        
        /// <summary>
        /// When the argument is omitted, forDisplay is true. The result is a variant, so its
        /// runtime type must be checked before casting.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(10)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object BuildCommands([Optional, DefaultParameterValue(true), In()] bool forDisplay);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In()] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In()] int saveStateCookie);
    }
    
    /// <summary>
    ///The QEQueryModifications class is used to track additional modifications made to commands before they are executed.
    ///</summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("6B581314-95BA-11D5-B854-00902772056D")]
    [ComImport()]
    public class QEQueryModificationsClass : QEQueryModifications, IQEQueryModifications, IQEPersist {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In()] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In()] int saveStateCookie);
    }
    
    /// <summary>
    ///The QEQueryOptions stores
    /// additional configurations that will be used when executing a document.
    ///</summary>
    [Guid("6B581312-95BA-11D5-B854-00902772056D")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class QEQueryOptionsClass : QEQueryOptions, IQEQueryOptions, IQEPersist {
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In()] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In()] int saveStateCookie);
    }
    
    /// <summary>
    /// DefaultMember("Value") makes Value the default member when the node is used late-bound.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("210D381F-32A9-11D4-AAA2-00902741F1FC")]
    [DefaultMember("Value")]
    [ComImport()]
    public class QERangeInfoNodeClass : QERangeInfoNode, IQERangeInfoNode, IQEPersist {
        
        /// <summary>
        /// This is paired with AppendORedCriteria. The two differ only in whether the appended node
        /// is joined by AND or by OR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern void AppendANDedCriteria([MarshalAs(UnmanagedType.Interface), In()] QERangeInfoNode pCriteria);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern void AppendORedCriteria([MarshalAs(UnmanagedType.Interface), In()] QERangeInfoNode pCriteria);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PrepareToSave([In()] int saveStateCookie);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SaveObject([In()] int saveStateCookie);
    }
    
    /// <summary>
    /// This class carries no DefaultMember attribute, unlike QERangeInfoNodeClass, so the node
    /// collection itself has no default member.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("210D381D-32A9-11D4-AAA2-00902741F1FC")]
    [ComImport()]
    public class QERangeInfoNodesClass : QERangeInfoNodes, IQERangeInfoNodes, IEnumerable {
        
        /// <summary>
        /// This is the enumerator for foreach over range nodes, with DispId -4. Each node arrives
        /// as object and needs a cast to QERangeInfoNode.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-4)]
        [TypeLibFunc(((short)(1)))]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custom" +
            "Marshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void Add([MarshalAs(UnmanagedType.Interface), In()] QERangeInfoNode pRangeNode);
        
        /// <summary>
        /// The index is marshaled as a variant, and the native collection decides which kinds of
        /// key it accepts.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct), In()] object index);
    }
    
    /// <summary>
    /// The numbering starts at 1, so default(QERangeNodeTypeEnum), which is 0, matches no named
    /// member.
    /// </summary>
    [Guid("BCF48F11-32B1-11D4-AAA2-00902741F1FC")]
    public enum QERangeNodeTypeEnum {
        
        QERange_AndNode = 1,
        
        QERange_OrNode = 2,
        
        QERange_FieldRangeNode = 3,
    }

    /// <summary>
    ///Identifies which operator is used in a range criteria.
    ///</summary>
    [Guid("A3A70B41-32B1-11D4-AAA2-00902741F1FC")]
    public enum QERangeOperatorEnum {
        
        /// <summary>
        ///equals (=) to the Range_ValueTo value.
        ///</summary>
        QESelectIfEqual = 1,
        
        /// <summary>
        ///doesn't equal (=) to the Range_ValueTo value.
        ///</summary>
        QESelectIfNotEqual = 2,
        
        /// <summary>
        ///is less than (&lt;) the Range_ValueTo value.
        ///</summary>
        QESelectIfLessThan = 3,
        
        /// <summary>
        ///is not less than (&gt;=) the Range_ValueTo value.
        ///</summary>
        QESelectIfNotLessThan = 4,
        
        /// <summary>
        ///is greater than (&gt;) the Range_ValueTo value.
        ///</summary>
        QESelectIfGreaterThan = 5,
        
        /// <summary>
        ///is not greater than (&lt;=) the Range_ValueTo value.
        ///</summary>
        QESelectIfNotGreaterThan = 6,
        
        /// <summary>
        ///is LIKE the Range_ValuesTo value.
        ///</summary>
        QESelectIfLike = 7,
        
        /// <summary>
        ///is NOT LIKE the Range_ValuesTo value.
        ///</summary>
        QESelectIfNotLike = 8,
        
        /// <summary>
        ///begins with RangeValue_AsString.
        ///</summary>
        QESelectIfStartWith = 9,
        
        /// <summary>
        ///Doesn't begin with RangeValue_AsString.
        ///</summary>
        QESelectIfNotStartWith = 10,
        
        /// <summary>
        ///equals NULL.
        ///</summary>
        QESelectIfIsNull = 11,
        
        /// <summary>
        ///doesn't equal NULL.
        ///</summary>
        QESelectIfNotIsNull = 12,
    }

    /// <summary>
    /// This class implements only IQERangeValue, not IQEPersist, so it exposes no PrepareToSave or
    /// SaveObject.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("7695C636-6A32-11D4-AAC4-00902741F1FC")]
    [ComImport()]
    public class QERangeValueClass : QERangeValue, IQERangeValue {
        
        /// <summary>
        /// This hides Object.ToString instead of overriding it. Only calls made through this class
        /// or its interface reach the native conversion, and a call through object does not.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string ToString();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern void FromString([MarshalAs(UnmanagedType.BStr), In()] string strVal);
    }
}
