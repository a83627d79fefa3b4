namespace mce
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    // MiniCubeEditorClass's default interface: its members and DispIds are the class's; the code
    // gives no Guid for it.
    public interface _MiniCubeEditor
    {
        [DispId(1745027097)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CubeFilePath();
        
        [DispId(1745027097)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_CubeFilePath([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027096)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        bool get_ShowOutputChoice();
        
        [DispId(1745027096)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_ShowOutputChoice([In, Out] ref bool value);
        
        [DispId(1745027095)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_FinishMessage();
        
        [DispId(1745027095)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_FinishMessage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027091)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_DCubeConnectionString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027091)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_DCubeConnectionString();
        
        [DispId(1745027089)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_CubeName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027089)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_CubeName();
        
        [DispId(1745027088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_RDBConnectionString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_RDBConnectionString();
        
        [DispId(1745027087)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_RDBCommandString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027087)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_RDBCommandString();
        
        [DispId(1745027086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_DeferDimensions([In, Out] ref bool value);
        
        [DispId(1745027086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        bool get_DeferDimensions();
        
        [DispId(1745027085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_DeferData([In, Out] ref bool value);
        
        [DispId(1745027085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        bool get_DeferData();
        
        [DispId(1745027084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_AsyncFetch([In, Out] ref bool value);
        
        [DispId(1745027084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        bool get_AsyncFetch();
        
        [DispId(1745027083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_NoHoverSelect([In, Out] ref bool value);
        
        [DispId(1745027083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        bool get_NoHoverSelect();
        
        [DispId(1745027082)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_Caption([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027082)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Caption();
        
        [DispId(1745027081)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_ShowOverview([In, Out] ref bool value);
        
        [DispId(1745027081)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        bool get_ShowOverview();
        
        [DispId(1745027080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_ShowOptions([In, Out] ref bool value);
        
        [DispId(1745027080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        bool get_ShowOptions();
        
        [DispId(1745027079)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_ShowStepNumbers([In, Out] ref bool value);
        
        [DispId(1745027079)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        bool get_ShowStepNumbers();
        
        [DispId(1745027078)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_EnableFinishButton([In, Out] ref bool value);
        
        [DispId(1745027078)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        bool get_EnableFinishButton();
        
        [DispId(1745027077)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_LastErrorText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027077)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_LastErrorText();
        
        [DispId(1745027076)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        void set_LocaleID([In, Out] ref int value);
        
        [DispId(1745027076)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        int get_LocaleID();
        
        [DispId(1610809371)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        StatusCode CreateCube([In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string RDBConnection, [In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string RDBCommand);
        
        [DispId(1610809372)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        StatusCode EditCube([In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string DCubeConnectionString, [In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string CubeName, [In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string RDBConnection, [In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string RDBCommand, [In, Out, Optional, DefaultParameterValue(0)] ref int InitialStep);
    }

    // MiniCubeEditorClass's coclass interface; with no Guid it cannot be ComImport, and so takes no
    // CoClass attribute either.
    public interface MiniCubeEditor : _MiniCubeEditor, __MiniCubeEditor_Event
    {
    }

    // The class's ComSourceInterfaces names __MiniCubeEditor, but the code gives none of its events.
    [ComVisible(false)]
    public interface __MiniCubeEditor_Event
    {
    }

    // RWClass's interfaces: the code gives no Guid for either, and RelWiz, the class's one member,
    // is placed on the first.
    public interface IRelationshipWizard
    {
        [DispId(1610809353)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RelWiz([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object dsc, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string RecordsetDef, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string DropRowSource, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Schemas, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object PageSources, [In, Out, MarshalAs(UnmanagedType.Interface)] ref OWC.SchemaRelationship ReturnSchemaRelationship, [In, Out, MarshalAs(UnmanagedType.Interface)] ref OWC.PageRowsource ReturnPageRowSource, [In, Out, Optional, DefaultParameterValue(rwDirection.rwEither)] ref rwDirection Direction);
    }

    public interface IRelationalWizard
    {
    }

    // RelWiz's Direction; the code names rwEither alone.
    public enum rwDirection
    {
        rwEither,
    }

    // The coclass interface of _CCSproperty, with its Guid.
    [ComImport()]
    [Guid("5D62A64B-0FB0-11D2-8DB2-006097DBEFEF")]
    public interface CCSproperty : _CCSproperty
    {
    }
}
