namespace CRQUERYENGINE
{
    using System.Runtime.InteropServices;

    // The code gives no Guid, DispIds or called members for these engine interfaces.
    public interface IQEBase
    {
    }

    public interface IQEField
    {
    }

    public interface IQELink
    {
    }

    public interface IQEParameterValue
    {
    }

    public interface IQEProperty
    {
    }

    public interface IQEQueryModifications
    {
    }

    public interface IQEQueryOptions
    {
    }

    public interface IQESortField
    {
    }

    public interface IQESummaryField
    {
    }

    // Two node types that the session and rowset members hand out; the code gives them no
    // class, Guid or members.
    public interface QEJoinNode
    {
    }

    public interface QELinkNode
    {
    }

    // Coclass interfaces: each carries its default interface's Guid and names its class (where
    // the code gives that Guid).
    [ComImport]
    [Guid("B7E86067-329E-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEConnectionClass))]
    public interface QEConnection : IQEConnection, _IQEConnectionEvents_Event
    {
    }

    [ComImport]
    [Guid("B7E86065-329E-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEConnectionsClass))]
    public interface QEConnections : IQEConnections
    {
    }

    [ComImport]
    [Guid("882CF9C1-429B-11D4-BF2A-00609708411E")]
    [CoClass(typeof(QEDatabaseFieldClass))]
    public interface QEDatabaseField : IQEDatabaseField
    {
    }

    [ComImport]
    [Guid("210D3820-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEErrorsClass))]
    public interface QEErrors : IQEErrors
    {
    }

    [ComImport]
    [Guid("B7E8607A-329E-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEExplorerClass))]
    public interface QEExplorer : IQEExplorer
    {
    }

    [ComImport]
    [Guid("B7E8607C-329E-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEExplorerNodeClass))]
    public interface QEExplorerNode : IQEExplorerNode
    {
    }

    [ComImport]
    [Guid("210D37F3-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEExplorerNodesClass))]
    public interface QEExplorerNodes : IQEExplorerNodes
    {
    }

    [ComImport]
    [Guid("882CF9C3-429B-11D4-BF2A-00609708411E")]
    [CoClass(typeof(QEExpressionFieldClass))]
    public interface QEExpressionField : IQEExpressionField
    {
    }

    [ComImport]
    [Guid("210D37FC-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEFieldsClass))]
    public interface QEFields : IQEFields
    {
    }

    [ComImport]
    [Guid("A6C27DA3-7396-11D4-AAC5-00902741F1FC")]
    [CoClass(typeof(QEForeignKeyInfoItemsClass))]
    public interface QEForeignKeyInfoItems : IQEForeignKeyInfoItems
    {
    }

    [ComImport]
    [Guid("210D3806-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEIndexClass))]
    public interface QEIndex : IQEIndex
    {
    }

    [ComImport]
    [Guid("210D3804-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEIndexesClass))]
    public interface QEIndexes : IQEIndexes
    {
    }

    public interface QELink : IQELink
    {
    }

    [ComImport]
    [Guid("62DC80F5-7619-4ADD-BFCD-6BF5A1AF982F")]
    [CoClass(typeof(QELinksClass))]
    public interface QELinks : IQELinks
    {
    }

    [ComImport]
    [Guid("1AAB8B56-0D19-4FF7-9F93-7B1EAE134C21")]
    [CoClass(typeof(QEObjectsClass))]
    public interface QEObjects : IQEObjects
    {
    }

    [ComImport]
    [Guid("210D3802-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEParameterClass))]
    public interface QEParameter : IQEParameter
    {
    }

    public interface QEParameterValue : IQEParameterValue
    {
    }

    [ComImport]
    [Guid("210D380C-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEParameterValuesClass))]
    public interface QEParameterValues : IQEParameterValues
    {
    }

    [ComImport]
    [Guid("210D3800-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEParametersClass))]
    public interface QEParameters : IQEParameters
    {
    }

    [ComImport]
    [Guid("B7E86061-329E-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEPropertiesClass))]
    public interface QEProperties : IQEProperties
    {
    }

    public interface QEProperty : IQEProperty
    {
    }

    [ComImport]
    [Guid("210D3808-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEQueryInfoClass))]
    public interface QEQueryInfo : IQEQueryInfo
    {
    }

    public interface QEQueryModifications : IQEQueryModifications
    {
    }

    public interface QEQueryOptions : IQEQueryOptions
    {
    }

    [ComImport]
    [Guid("210D381E-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QERangeInfoNodeClass))]
    public interface QERangeInfoNode : IQERangeInfoNode
    {
    }

    [ComImport]
    [Guid("210D381C-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QERangeInfoNodesClass))]
    public interface QERangeInfoNodes : IQERangeInfoNodes
    {
    }

    [ComImport]
    [Guid("7695C635-6A32-11D4-AAC4-00902741F1FC")]
    [CoClass(typeof(QERangeValueClass))]
    public interface QERangeValue : IQERangeValue
    {
    }

    [ComImport]
    [Guid("210D380E-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QERowsetClass))]
    public interface QERowset : IQERowset, _IQERowsetEvents_Event
    {
    }

    [ComImport]
    [Guid("210D3811-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QERowsetColumnsClass))]
    public interface QERowsetColumns : IQERowsetColumns
    {
    }

    [ComImport]
    [Guid("9866E222-5E24-11D4-BF2A-00609708411E")]
    [CoClass(typeof(QERowsetsClass))]
    public interface QERowsets : IQERowsets
    {
    }

    [ComImport]
    [Guid("B7E86072-329E-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEServerFunctionArgumentsClass))]
    public interface QEServerFunctionArguments : IQEServerFunctionArguments
    {
    }

    [ComImport]
    [Guid("B7E8606A-329E-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEServerFunctionCategoriesClass))]
    public interface QEServerFunctionCategories : IQEServerFunctionCategories
    {
    }

    [ComImport]
    [Guid("B7E8606E-329E-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QEServerFunctionsClass))]
    public interface QEServerFunctions : IQEServerFunctions
    {
    }

    [ComImport]
    [Guid("B7E8605D-329E-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QESessionClass))]
    public interface QESession : IQESession
    {
    }

    [ComImport]
    [Guid("D1467025-9ECD-11D4-AACA-00D0B75DB31F")]
    [CoClass(typeof(QESessionLoaderClass))]
    public interface QESessionLoader : IQESessionLoader
    {
    }

    [ComImport]
    [Guid("D1467027-9ECD-11D4-AACA-00D0B75DB31F")]
    [CoClass(typeof(QESessionSaverClass))]
    public interface QESessionSaver : IQESessionSaver
    {
    }

    public interface QESortField : IQESortField
    {
    }

    [ComImport]
    [Guid("210D380A-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QESortFieldsClass))]
    public interface QESortFields : IQESortFields
    {
    }

    public interface QESummaryField : IQESummaryField
    {
    }

    [ComImport]
    [Guid("210D37F9-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QETableClass))]
    public interface QETable : IQETable, _IQETableEvents_Event
    {
    }

    [ComImport]
    [Guid("210D37F5-32A9-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QETablesClass))]
    public interface QETables : IQETables
    {
    }

    [ComImport]
    [Guid("B7E86076-329E-11D4-AAA2-00902741F1FC")]
    [CoClass(typeof(QETypeMappingItemsClass))]
    public interface QETypeMappingItems : IQETypeMappingItems
    {
    }
}
