/*
 * Declares managed views of a COM automation library so .NET code can create its objects and call
 * them through the interop runtime. Objects come in pairs: an interface carrying CoClass, and a
 * ComImport class with its own Guid whose extern methods the runtime forwards to the live COM
 * object, so writing new Database() in C# produces a DatabaseClass instance. Collection types also
 * implement IEnumerable, turning the COM enumerator at dispatch ID -4 into a .NET IEnumerator that
 * foreach can walk. Enumeration values and Guid attributes cross the boundary unchanged, so
 * editing either changes what the COM side receives or which registered type is bound.
 */
namespace CRPEAuto
{
    using System.Runtime.InteropServices;
    using System.Collections;

    /// <summary>
    /// Define CRTrackCursor Enumeration
    /// </summary>
    [Guid("665896B1-8F68-11D0-AA69-00A0C9274B91")]
    public enum CRTrackCursor
    {
        /// <summary>
        /// Members reach the COM side as plain integers, so renumbering one changes what the server
        /// receives; because crDefaultCursor is 0, it is also what an unset CRTrackCursor field
        /// holds.
        /// </summary>
        crDefaultCursor = 0,
        crArrowCursor = 1,
        crCrossCursor = 2,
        crIBeamCursor = 3,
        crUpArrowCursor = 4,
        crSizeAllCursor = 5,
        crSizeNWSECursor = 6,
        crSizeNESWCursor = 7,
        crSizeWECursor = 8,
        crSizeNSCursor = 9,
        crNoCursor = 10,
        crWaitCursor = 11,
        crAppStartingCursor = 12,
        crHelpCursor = 13,
        crSizeCursor = 14,
        /// <summary>
        /// Values jump from 15 to 94 after this member; a member added here without an explicit
        /// initializer would get 16, the previous value plus one, not the next free value after 99.
        /// </summary>
        crIconCursor = 15,
        crBackgroundProcessCursor = 94,
        crGrabHandCursor = 95,
        crZoomInCursor = 96,
        crReportSectionCursor = 97,
        crHandCursor = 98,
        crMagnifyCursor = 99,
    }

    /// <summary>
    /// Define CRYearType Enumeration
    /// </summary>
    [Guid("6658969A-8F68-11D0-AA69-00A0C9274B91")]
    public enum CRYearType
    {
        /// <summary>
        /// crShortYear is 0, so default(CRYearType) and any uninitialised field of this type read
        /// as crShortYear.
        /// </summary>
        crShortYear = 0,
        crLongYear = 1,
        crNoYear = 2,
    }

    /// <summary>
    /// Define CRZoomLevel Enumeration
    /// </summary>
    [Guid("665896B0-8F68-11D0-AA69-00A0C9274B91")]
    public enum CRZoomLevel
    {
        /// <summary>
        /// crFullSize is 0, so an unset CRZoomLevel reads as crFullSize; the integer, not the name,
        /// is what crosses to COM.
        /// </summary>
        crFullSize = 0,
        crPageWidth = 1,
        crWholePage = 2,
    }

    /// <summary>
    /// Define CrossTabGroups Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(CrossTabGroupsClass))]
    [Guid("66589B91-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface CrossTabGroups : ICRCrossTabGroups, System.Collections.IEnumerable
    {
    }

    /// <summary>
    /// Define Database Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(DatabaseClass))]
    [Guid("66589941-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface Database : ICRDatabase
    {
    }

    /// <summary>
    /// Define DatabaseFieldDefinitions Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(DatabaseFieldDefinitionsClass))]
    [Guid("66589C51-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface DatabaseFieldDefinitions : ICRDatabaseFieldDefinitions, System.Collections.IEnumerable
    {
    }

    /// <summary>
    /// Define DatabaseLinks Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(DatabaseLinksClass))]
    [Guid("66589C31-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface DatabaseLinks : ICRDatabaseLinks, System.Collections.IEnumerable
    {
    }

    /// <summary>
    /// Define DatabaseParameters Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(DatabaseParametersClass))]
    [Guid("66589C41-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface DatabaseParameters : ICRDatabaseParameters, System.Collections.IEnumerable
    {
    }

    /// <summary>
    /// Define DatabaseTable Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(DatabaseTableClass))]
    [Guid("66589C21-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface DatabaseTable : ICRDatabaseTable
    {
    }

    /// <summary>
    /// Define DatabaseTables Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(DatabaseTablesClass))]
    [Guid("665899D1-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface DatabaseTables : ICRDatabaseTables, System.Collections.IEnumerable
    {
    }

    /// <summary>
    /// Define EmbeddedFields Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(EmbeddedFieldsClass))]
    [Guid("66589B51-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface EmbeddedFields : ICREmbeddedFields, System.Collections.IEnumerable
    {
    }

    /// <summary>
    /// Define ExportOptions Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(ExportOptionsClass))]
    [Guid("66589A51-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface ExportOptions : ICRExportOptions
    {
    }

    /// <summary>
    /// Define FieldDefinitions Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(FieldDefinitionsClass))]
    [Guid("66589BA1-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface FieldDefinitions : ICRFieldDefinitions, System.Collections.IEnumerable
    {
    }

    /// <summary>
    /// Define FormulaFieldDefinition Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(FormulaFieldDefinitionClass))]
    [Guid("66589981-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface FormulaFieldDefinition : ICRFormulaFieldDefinition
    {
    }

    /// <summary>
    /// Define FormulaFieldDefinitions Interface
    /// </summary>
    [ComImport]
    [CoClass(typeof(FormulaFieldDefinitionsClass))]
    [Guid("66589A01-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    public interface FormulaFieldDefinitions : ICRFormulaFieldDefinitions, System.Collections.IEnumerable
    {
    }

    #region Common Interface
    //******************************************************************************
    // Common Interface 
    //******************************************************************************

    /// <summary>
    /// Define ICRApplication Interface
    /// </summary>
    [ComImport]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [Guid("66589881-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(4112)]
    public interface ICRApplication
    {
        /// <summary>
        /// The interface is IDispatch-only, so calls are bound by the DispId numbers rather than by
        /// name or declaration order; changing a DispId would invoke a different server member.
        /// OpenMethod is an optional VARIANT that callers may omit, and the result comes back as an
        /// untyped IDispatch object that the caller must cast.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object OpenReport([MarshalAs(UnmanagedType.BStr), In] string ReportFileName, [MarshalAs(UnmanagedType.Struct), Optional, In] object OpenMethod);
        /// <summary>
        /// DllName and ServerName are required BSTRs; the last three are optional VARIANTs, so a
        /// caller can pass only the two names and leave database, user and password out.
        /// </summary>
        [DispId(6)]
        void LogOnServer([MarshalAs(UnmanagedType.BStr), In] string DllName, [MarshalAs(UnmanagedType.BStr), In] string ServerName, [MarshalAs(UnmanagedType.Struct), Optional, In] object DatabaseName, [MarshalAs(UnmanagedType.Struct), Optional, In] object UserID, [MarshalAs(UnmanagedType.Struct), Optional, In] object Password);
        /// <summary>
        /// Takes exactly the same argument list as LogOnServer, so a log-off can reuse the values
        /// used for the matching log-on.
        /// </summary>
        [DispId(7)]
        void LogOffServer([MarshalAs(UnmanagedType.BStr), In] string DllName, [MarshalAs(UnmanagedType.BStr), In] string ServerName, [MarshalAs(UnmanagedType.Struct), Optional, In] object DatabaseName, [MarshalAs(UnmanagedType.Struct), Optional, In] object UserID, [MarshalAs(UnmanagedType.Struct), Optional, In] object Password);
        /// <summary>
        /// ReportType crosses as the integer of its enum value; the six trailing arguments are
        /// optional VARIANTs, so each can be left out or given any automation-compatible value.
        /// </summary>
        [DispId(8)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object CreateReport(CRReportKind ReportType, [MarshalAs(UnmanagedType.Struct), Optional, In] object LabelNumber, [MarshalAs(UnmanagedType.Struct), Optional, In] object LabelWidth, [MarshalAs(UnmanagedType.Struct), Optional, In] object LabelHeight, [MarshalAs(UnmanagedType.Struct), Optional, In] object HorizontalGap, [MarshalAs(UnmanagedType.Struct), Optional, In] object VerticalGap, [MarshalAs(UnmanagedType.Struct), Optional, In] object DownThenAcross);
        [DispId(9)]
        void EnableFeatures([MarshalAs(UnmanagedType.BStr), In] string Key);
        [DispId(10)]
        void ClearError();
        [DispId(11)]
        bool CanClose();
        [DispId(12)]
        short GetVersion();
        /// <summary>
        /// The TypeLibFunc flag only changes how the type library presents the member; managed
        /// callers still reach it through DispId 13 like any other method here.
        /// </summary>
        [DispId(13), TypeLibFunc(64)]
        void LogOnSQLServerWithPrivateInfo([MarshalAs(UnmanagedType.BStr), In] string DllName, int privateInfo);
    }
        #endregion

    #region Coclasses

    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define CrossTabGroupsClass Class
    /// </summary>
    [ComImport]
    [Guid("66589B90-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class CrossTabGroupsClass : ICRCrossTabGroups, CrossTabGroups, IEnumerable
    {
        #region ICRCrossTabGroups Methods

        /// <summary>
        /// extern with no body: the runtime forwards the call to the COM object created from this
        /// class's Guid. Field is a VARIANT, so any automation-compatible value can be passed; the
        /// result is an untyped IDispatch object.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.Struct), In] object Field);
        /// <summary>
        /// Index crosses as a 32-bit integer; which range is accepted is decided by the COM object,
        /// and a rejected value surfaces as an exception rather than a return code.
        /// </summary>
        [DispId(6)]
        public virtual extern void Delete(int Index);
        #endregion

        #region IEnumerable Methods

        /// <summary>
        /// Dispatch ID -4 is the standard COM new-enumerator member; the custom marshaler wraps the
        /// IEnumVARIANT it returns in a managed IEnumerator. The marshaler is named by a full
        /// assembly-qualified string, so the assembly with that identity must load at run time or
        /// the call throws.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define DatabaseClass Class
    /// </summary>
    [ComImport]
    [Guid("66589940-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class DatabaseClass : ICRDatabase, Database
    {
        #region ICRDatabase Methods

        /// <summary>
        /// ToDllName is marshalled as a BSTR and DoConvert as a Boolean flag passed alongside it;
        /// neither argument is optional.
        /// </summary>
        [DispId(7)]
        public virtual extern void ConvertDatabaseDriver([MarshalAs(UnmanagedType.BStr), In] string ToDllName, bool DoConvert);
        [DispId(8)]
        public virtual extern void Verify();
        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define DatabaseFieldDefinitionsClass Class
    /// </summary>
    [ComImport]
    [Guid("66589C50-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class DatabaseFieldDefinitionsClass : ICRDatabaseFieldDefinitions, DatabaseFieldDefinitions, IEnumerable
    {
        #region IEnumerable Methods

        /// <summary>
        /// Uses the same enumerator wiring as CrossTabGroupsClass.GetEnumerator: the IEnumVARIANT
        /// from dispatch ID -4 becomes a managed IEnumerator for foreach.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define DatabaseLinksClass Class
    /// </summary>
    [ComImport]
    [Guid("66589C30-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class DatabaseLinksClass : ICRDatabaseLinks, DatabaseLinks, IEnumerable
    {
        #region ICRDatabaseLinks Methods

        /// <summary>
        /// pSrcTable and pDestTable are marshalled as IDispatch, so they must be COM objects rather
        /// than arbitrary managed values. srcFields and destFields are VARIANTs and can carry any
        /// automation type. joinType, lookUpType and indexInUse are 16-bit shorts, so nothing above
        /// 32767 can be passed.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.IDispatch), In] object pSrcTable, [MarshalAs(UnmanagedType.IDispatch), In] object pDestTable, [MarshalAs(UnmanagedType.Struct), In] object srcFields, [MarshalAs(UnmanagedType.Struct), In] object destFields, short joinType, short lookUpType, bool partialMatchEnabled, short indexInUse);
        /// <summary>
        /// Removes by a 32-bit integer position; the accepted range is set by the COM object.
        /// </summary>
        [DispId(6)]
        public virtual extern void Delete(int Index);
        #endregion

        #region IEnumerable Methods

        /// <summary>
        /// Same enumerator wiring as the other collections: dispatch ID -4 plus the
        /// IEnumVARIANT-to-IEnumerator marshaler.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define DatabaseParametersClass Class
    /// </summary>
    [ComImport]
    [Guid("66589C40-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class DatabaseParametersClass : ICRDatabaseParameters, DatabaseParameters, IEnumerable
    {
        #region IEnumerable Methods

        /// <summary>
        /// Enumerates the collection through dispatch ID -4, with the custom marshaler turning the
        /// COM enumerator into an IEnumerator.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define DatabaseTableClass Class
    /// </summary>
    [ComImport]
    [Guid("66589C20-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class DatabaseTableClass : ICRDatabaseTable, DatabaseTable
    {
        #region ICRDatabaseTable Methods

        /// <summary>
        /// The server's answer comes back as a bool; a failure HRESULT from the call is raised as
        /// an exception instead of producing false.
        /// </summary>
        [DispId(15)]
        public virtual extern bool TestConnectivity();
        /// <summary>
        /// Only ServerName is required; the optional database, user and password VARIANTs follow
        /// the same pattern as ICRApplication.LogOnServer, but this call is made on one table
        /// object.
        /// </summary>
        [DispId(16)]
        public virtual extern void SetLogOnInfo([MarshalAs(UnmanagedType.BStr), In] string ServerName, [MarshalAs(UnmanagedType.Struct), Optional, In] object DatabaseName, [MarshalAs(UnmanagedType.Struct), Optional, In] object UserID, [MarshalAs(UnmanagedType.Struct), Optional, In] object Password);
        /// <summary>
        /// Data is sent as a VARIANT whose type follows the managed value passed, e.g. an int
        /// becomes a 4-byte integer VARIANT and a string becomes a BSTR.
        /// </summary>
        [DispId(17)]
        public virtual extern void SetPrivateData(int DataTag, [MarshalAs(UnmanagedType.Struct), In] object Data);
        /// <summary>
        /// The VARIANT result is unwrapped into a managed object, so the caller must cast it;
        /// VariantType crosses as a 16-bit value.
        /// </summary>
        [DispId(18)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object GetPrivateData(short VariantType);
        /// <summary>
        /// Both session values are required BSTRs; neither has an optional form.
        /// </summary>
        [DispId(19)]
        public virtual extern void SetSessionInfo([MarshalAs(UnmanagedType.BStr), In] string SessionUserID, [MarshalAs(UnmanagedType.BStr), In] string SessionPassword);
        /// <summary>
        /// Location is required; SubLocation and connectBuf are optional VARIANTs that may be left
        /// out.
        /// </summary>
        [DispId(22)]
        public virtual extern void SetLocationEx([MarshalAs(UnmanagedType.BStr), In] string Location, [MarshalAs(UnmanagedType.Struct), Optional, In] object SubLocation, [MarshalAs(UnmanagedType.Struct), Optional, In] object connectBuf);
        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define DatabaseTablesClass Class
    /// </summary>
    [ComImport]
    [Guid("665899D0-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class DatabaseTablesClass : ICRDatabaseTables, DatabaseTables, IEnumerable
    {
        #region ICRDatabaseTables Methods

        /// <summary>
        /// Only Location is required; the eight arguments after it are optional VARIANTs. They are
        /// matched by position, so to set a later one such as Password without the rest, C# named
        /// arguments keep each value in its intended slot.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.BStr), In] string Location, [MarshalAs(UnmanagedType.Struct), Optional, In] object TableType, [MarshalAs(UnmanagedType.Struct), Optional, In] object DllName, [MarshalAs(UnmanagedType.Struct), Optional, In] object ServerName, [MarshalAs(UnmanagedType.Struct), Optional, In] object DatabaseName, [MarshalAs(UnmanagedType.Struct), Optional, In] object UserID, [MarshalAs(UnmanagedType.Struct), Optional, In] object Password, [MarshalAs(UnmanagedType.Struct), Optional, In] object SubLocation, [MarshalAs(UnmanagedType.Struct), Optional, In] object ConnectBuffer);
        /// <summary>
        /// Removes a table by a 32-bit integer position; the server decides which values are valid.
        /// </summary>
        [DispId(6)]
        public virtual extern void Delete(int Index);
        #endregion

        #region IEnumerable Methods

        /// <summary>
        /// Wraps the COM enumerator from dispatch ID -4 in a managed IEnumerator so the tables can
        /// be walked with foreach.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define EmbeddedFieldsClass Class
    /// </summary>
    [ComImport]
    [Guid("66589B50-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class EmbeddedFieldsClass : ICREmbeddedFields, EmbeddedFields, IEnumerable
    {
        #region Methods

        /// <summary>
        /// Unlike the other Add members here, this one takes an integer Position ahead of the
        /// VARIANT Field, so the caller chooses where the entry goes.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add(int Position, [MarshalAs(UnmanagedType.Struct), In] object Field);
        /// <summary>
        /// Index is a 32-bit integer; an out-of-range value surfaces as an exception raised from
        /// the server's failure HRESULT.
        /// </summary>
        [DispId(6)]
        public virtual extern void Delete(int Index);

        #endregion

        #region IEnumerable Methods

        /// <summary>
        /// Same IEnumVARIANT-to-IEnumerator wiring as the other collection classes.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define ExportOptionsClass Class
    /// </summary>
    [ComImport]
    [Guid("66589A50-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class ExportOptionsClass : ICRExportOptions, ExportOptions
    {
        #region Methods

        /// <summary>
        /// Reset and PromptForExportOptions take no arguments and return nothing, so their effect
        /// shows only in the object's later state, or as an exception when the server reports a
        /// failure HRESULT.
        /// </summary>
        [DispId(29)]
        public virtual extern void Reset();
        [DispId(30)]
        public virtual extern void PromptForExportOptions();

        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define FieldDefinitionsClass Class
    /// </summary>
    [ComImport]
    [Guid("66589BA0-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class FieldDefinitionsClass : ICRFieldDefinitions, FieldDefinitions, IEnumerable
    {
        #region Methods

        /// <summary>
        /// Field is a VARIANT, so any automation-compatible value can be passed; the result comes
        /// back as an untyped IDispatch object.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.Struct), In] object Field);
        /// <summary>
        /// Removes by a 32-bit integer position; the accepted range is set by the COM object.
        /// </summary>
        [DispId(6)]
        public virtual extern void Delete(int Index);

        #endregion

        #region IEnumerable Methods

        /// <summary>
        /// Enumerates through dispatch ID -4, with the custom marshaler supplying the managed
        /// IEnumerator.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define FormulaFieldDefinitionClass Class
    /// </summary>
    [ComImport]
    [Guid("66589980-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class FormulaFieldDefinitionClass : ICRFormulaFieldDefinition, FormulaFieldDefinition
    {
        #region Methods

        /// <summary>
        /// The result crosses back as a bool; if the server fails the call, the runtime throws
        /// instead of returning false.
        /// </summary>
        [DispId(10)]
        public virtual extern bool Check();

        #endregion

    }



    //********************************************************************* 
    // The Class 
    //*********************************************************************

    /// <summary>
    /// Define FormulaFieldDefinitionsClass Class
    /// </summary>
    [ComImport]
    [Guid("66589A00-8F68-11D0-AA69-00A0C9274B91")]
    [TypeLibType(2)]
    [ClassInterface((short)0)]
    public class FormulaFieldDefinitionsClass : ICRFormulaFieldDefinitions, FormulaFieldDefinitions, IEnumerable
    {
        #region Methods

        /// <summary>
        /// Both FormulaFieldDefinitionName and Text are required BSTRs, unlike the other Add
        /// members whose main argument is a VARIANT.
        /// </summary>
        [DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.BStr), In] string FormulaFieldName, [MarshalAs(UnmanagedType.BStr), In] string Text);
        /// <summary>
        /// Index is a VARIANT rather than an int, unlike the other Delete members: an int argument
        /// is sent as a 4-byte integer VARIANT and a string as a BSTR, and the COM object decides
        /// which kinds it accepts.
        /// </summary>
        [DispId(6)]
        public virtual extern void Delete([MarshalAs(UnmanagedType.Struct), In] object Index);

        #endregion

        #region IEnumerable Methods

        /// <summary>
        /// Same enumerator wiring as the rest of the file: dispatch ID -4 returns IEnumVARIANT, and
        /// the marshaler exposes it as IEnumerator.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
        #endregion

    }

        #endregion
}
