namespace CRAXDRT
{
    using System.Runtime.InteropServices;

    // The code gives no Guid, DispIds or called members for these interfaces.
    public interface IApplication
    {
    }

    public interface IArea
    {
    }

    public interface IAreas
    {
    }

    public interface ICrossTabGroup
    {
    }

    public interface ICrossTabGroups
    {
    }

    public interface IDatabaseFieldDefinition
    {
    }

    public interface INameValuePairs
    {
    }

    public interface ISpecialVarFieldDefinition
    {
    }

    // Objects that the report's sections and collections hand out; the code gives them no
    // class, Guid or members.
    public interface BlobFieldObject
    {
    }

    public interface BoxObject
    {
    }

    public interface CrossTabObject
    {
    }

    public interface GraphObject
    {
    }

    public interface LineObject
    {
    }

    public interface OleObject
    {
    }

    public interface ParameterValue
    {
    }

    public interface ReportAlert
    {
    }

    public interface SubreportLink
    {
    }

    public interface TableLink
    {
    }

    public interface TextObject
    {
    }

    // Coclass interfaces: each carries its default interface's Guid and names its class (where the code
    // gives that Guid).
    public interface Application : IApplication
    {
    }

    public interface Area : IArea
    {
    }

    public interface Areas : IAreas
    {
    }

    public interface ConnectionProperties : INameValuePairs
    {
    }

    public interface CrossTabGroup : ICrossTabGroup
    {
    }

    public interface CrossTabGroups : ICrossTabGroups
    {
    }

    [ComImport]
    [Guid("AF376818-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(DatabaseClass))]
    public interface Database : IDatabase
    {
    }

    public interface DatabaseFieldDefinition : IDatabaseFieldDefinition
    {
    }

    [ComImport]
    [Guid("AF37681D-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(DatabaseFieldDefinitionsClass))]
    public interface DatabaseFieldDefinitions : IDatabaseFieldDefinitions
    {
    }

    [ComImport]
    [Guid("AF37681A-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(DatabaseTableClass))]
    public interface DatabaseTable : IDatabaseTable
    {
    }

    [ComImport]
    [Guid("AF376819-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(DatabaseTablesClass))]
    public interface DatabaseTables : IDatabaseTables
    {
    }

    [ComImport]
    [Guid("AF37682F-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(ExportOptionsClass))]
    public interface ExportOptions : IExportOptions
    {
    }

    [ComImport]
    [Guid("AF376851-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(FieldDefinitionsClass))]
    public interface FieldDefinitions : IFieldDefinitions
    {
    }

    [ComImport]
    [Guid("AF37680A-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(FieldElementClass))]
    public interface FieldElement : IFieldElement
    {
    }

    [ComImport]
    [Guid("AF37680B-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(FieldElementsClass))]
    public interface FieldElements : IFieldElements
    {
    }

    [ComImport]
    [Guid("AF376809-6120-4E28-96DD-63FD2DC27B7A")]
    public interface FieldObject : IFieldObject
    {
    }

    [ComImport]
    [Guid("AF376800-6120-4E28-96DD-63FD2DC27B7A")]
    public interface Report : IReport
    {
    }

    [ComImport]
    [Guid("AF376816-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(RunningTotalFieldDefinitionClass))]
    public interface RunningTotalFieldDefinition : IRunningTotalFieldDefinition
    {
    }

    [ComImport]
    [Guid("AF376822-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(RunningTotalFieldDefinitionsClass))]
    public interface RunningTotalFieldDefinitions : IRunningTotalFieldDefinitions
    {
    }

    [ComImport]
    [Guid("AF376817-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(SQLExpressionFieldDefinitionClass))]
    public interface SQLExpressionFieldDefinition : ISQLExpressionFieldDefinition
    {
    }

    [ComImport]
    [Guid("AF376823-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(SQLExpressionFieldDefinitionsClass))]
    public interface SQLExpressionFieldDefinitions : ISQLExpressionFieldDefinitions
    {
    }

    [ComImport]
    [Guid("AF376806-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(SectionClass))]
    public interface Section : ISection, ISectionEvent_Event
    {
    }

    [ComImport]
    [Guid("AF376804-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(SectionsClass))]
    public interface Sections : ISections
    {
    }

    [ComImport]
    [Guid("AF376831-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(SortFieldsClass))]
    public interface SortFields : ISortFields
    {
    }

    public interface SpecialVarFieldDefinition : ISpecialVarFieldDefinition
    {
    }

    [ComImport]
    [Guid("AF37684E-6120-4E28-96DD-63FD2DC27B7A")]
    [CoClass(typeof(SubreportLinksClass))]
    public interface SubreportLinks : ISubreportLinks
    {
    }

    [ComImport]
    [Guid("AF376810-6120-4E28-96DD-63FD2DC27B7A")]
    public interface SubreportObject : ISubreportObject
    {
    }

    [ComImport]
    [Guid("AF376815-6120-4E28-96DD-63FD2DC27B7A")]
    public interface SummaryFieldDefinition : ISummaryFieldDefinition
    {
    }
}
