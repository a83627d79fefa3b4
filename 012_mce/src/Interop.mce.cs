/*
 * Declares managed bindings for COM types, so .NET code can drive a cube editor wizard, a
 * relationship wizard and a property collection through COM. Each class is marked ComImport and
 * its methods are extern InternalCall, so they have no managed body and the runtime forwards each
 * call to the COM object. Paired get_ and set_ methods share one DispId because they are the two
 * halves of a single COM property. Most arguments are passed by ref with In and Out, so callers
 * must supply variables, and the COM side may write new values back into them.
 */
#pragma warning disable CS1591

namespace mce
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Creatable COM class: the Guid is the class id the runtime uses to create the object on new,
    /// and TypeLibType 2 is the FCanCreate flag. ComSourceInterfaces names the event source
    /// interface as a list ending in two nulls, which lets the event interface implemented below be
    /// wired to COM connection points.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType((short)2)]
    [Guid("4E7F49B8-E4B5-11D1-8D9D-006097DBEFEF")]
    [ComSourceInterfaces("mce.__MiniCubeEditor\0\0")]
    public class MiniCubeEditorClass : _MiniCubeEditor, MiniCubeEditor, __MiniCubeEditor_Event
    {
        
        /// <summary>
        /// Getter half of a BStr property; the BStr return marshaling converts the COM string into
        /// a managed string. TypeLibFunc 64 is the FHidden flag, so browsers of the type library
        /// hide this member. It is set on every member of this class.
        /// </summary>
        [DispId(1745027097)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CubeFilePath();
        
        /// <summary>
        /// Setter pairing with the getter above through the shared DispId; the value goes by ref as
        /// a BStr, so a string the COM side writes back shows up in the caller's variable.
        /// </summary>
        [DispId(1745027097)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_CubeFilePath([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        /// <summary>
        /// Boolean properties such as this one use default bool marshaling, with no MarshalAs,
        /// unlike the BStr strings.
        /// </summary>
        [DispId(1745027096)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern bool get_ShowOutputChoice();
        
        [DispId(1745027096)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_ShowOutputChoice([In, Out] ref bool value);
        
        [DispId(1745027095)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_FinishMessage();
        
        [DispId(1745027095)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_FinishMessage([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        /// <summary>
        /// Here the setter comes before its getter; the shared DispId, not the order of
        /// declaration, is what ties the two accessors to one property.
        /// </summary>
        [DispId(1745027091)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_DCubeConnectionString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027091)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_DCubeConnectionString();
        
        /// <summary>
        /// DispIds in this class fall by one from property to property but skip some values, so
        /// each accessor pair must keep its own id and must not be renumbered.
        /// </summary>
        [DispId(1745027089)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_CubeName([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027089)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_CubeName();
        
        [DispId(1745027088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_RDBConnectionString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027088)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_RDBConnectionString();
        
        [DispId(1745027087)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_RDBCommandString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027087)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_RDBCommandString();
        
        [DispId(1745027086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_DeferDimensions([In, Out] ref bool value);
        
        [DispId(1745027086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern bool get_DeferDimensions();
        
        [DispId(1745027085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_DeferData([In, Out] ref bool value);
        
        [DispId(1745027085)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern bool get_DeferData();
        
        /// <summary>
        /// Boolean setter taking its value by ref like the others; pass a local variable, not a
        /// literal.
        /// </summary>
        [DispId(1745027084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_AsyncFetch([In, Out] ref bool value);
        
        [DispId(1745027084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern bool get_AsyncFetch();
        
        [DispId(1745027083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_NoHoverSelect([In, Out] ref bool value);
        
        [DispId(1745027083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern bool get_NoHoverSelect();
        
        [DispId(1745027082)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_Caption([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027082)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Caption();
        
        [DispId(1745027081)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_ShowOverview([In, Out] ref bool value);
        
        [DispId(1745027081)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern bool get_ShowOverview();
        
        [DispId(1745027080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_ShowOptions([In, Out] ref bool value);
        
        [DispId(1745027080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern bool get_ShowOptions();
        
        [DispId(1745027079)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_ShowStepNumbers([In, Out] ref bool value);
        
        [DispId(1745027079)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern bool get_ShowStepNumbers();
        
        [DispId(1745027078)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_EnableFinishButton([In, Out] ref bool value);
        
        [DispId(1745027078)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern bool get_EnableFinishButton();
        
        [DispId(1745027077)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_LastErrorText([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027077)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_LastErrorText();
        
        /// <summary>
        /// The only int-valued property in this class; the value is passed by ref as a plain int.
        /// </summary>
        [DispId(1745027076)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern void set_LocaleID([In, Out] ref int value);
        
        [DispId(1745027076)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern int get_LocaleID();
        
        /// <summary>
        /// Runs the wizard in its create form and reports the result as a StatusCode. Both strings
        /// default to an empty string in the metadata, for callers that leave them out. Because
        /// they are ref BStrs, the caller's variables may hold changed values once the call
        /// returns.
        /// </summary>
        [DispId(1610809371)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern StatusCode CreateCube([In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string RDBConnection, [In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string RDBCommand);
        
        /// <summary>
        /// Runs the wizard on an existing cube, taking four optional strings that default to empty
        /// and an InitialStep that defaults to 0. All five go by ref, so any of them may be
        /// rewritten by the COM side before the StatusCode comes back.
        /// </summary>
        [DispId(1610809372)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        public virtual extern StatusCode EditCube([In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string DCubeConnectionString, [In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string CubeName, [In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string RDBConnection, [In, Out, MarshalAs(UnmanagedType.BStr), Optional, DefaultParameterValue("")] ref string RDBCommand, [In, Out, Optional, DefaultParameterValue(0)] ref int InitialStep);
    }
    
    /// <summary>
    /// COM enum of wizard outcomes returned by CreateCube and EditCube; the Guid gives it an
    /// identity in the type library.
    /// </summary>
    [Guid("4E7F49B9-E4B5-11D1-8D9D-006097DBEFEF")]
    public enum StatusCode
    {
        
        /// <summary>
        /// Zero is success, so a default-initialized StatusCode reads as success.
        /// </summary>
        mceSuccess = 0,
        
        /// <summary>
        /// No explicit value, so it follows the previous member: 0 + 1 = 1.
        /// </summary>
        mceError,
        
        /// <summary>
        /// Set explicitly to 2, which is also where implicit numbering would place it.
        /// </summary>
        mceCancel = 2,
    }
    
    /// <summary>
    /// Two-value mode enum numbered implicitly: mceModeCreate is 0 and mceModeEdit is 1.
    /// </summary>
    [Guid("4E7F49BE-E4B5-11D1-8D9D-006097DBEFEF")]
    public enum WizardModeType
    {
        
        mceModeCreate,
        
        mceModeEdit,
    }
    
    /// <summary>
    /// Second creatable COM class, created through its own class id. It implements two wizard
    /// interfaces through a single method.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType((short)2)]
    [Guid("4E7F49CF-E4B5-11D1-8D9D-006097DBEFEF")]
    public class RWClass : IRelationshipWizard, IRelationalWizard
    {
        
        /// <summary>
        /// Every argument goes by ref with In and Out. dsc crosses as an IDispatch pointer, Schemas
        /// and PageSources cross as VARIANTs (UnmanagedType.Struct on object), and the two OWC
        /// interface arguments may be filled in by the COM side. Direction defaults to
        /// rwDirection.rwEither when left out.
        /// </summary>
        [DispId(1610809353)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void RelWiz([In, Out, MarshalAs(UnmanagedType.IDispatch)] ref object dsc, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string RecordsetDef, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string DropRowSource, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object Schemas, [In, Out, MarshalAs(UnmanagedType.Struct)] ref object PageSources, [In, Out, MarshalAs(UnmanagedType.Interface)] ref OWC.SchemaRelationship ReturnSchemaRelationship, [In, Out, MarshalAs(UnmanagedType.Interface)] ref OWC.PageRowsource ReturnPageRowSource, [In, Out, Optional, DefaultParameterValue(rwDirection.rwEither)] ref rwDirection Direction);
    }
    
    /// <summary>
    /// Collection interface whose TypeLibType 4304 combines the FDispatchable, FNonExtensible,
    /// FDual and FHidden flags. Deriving from IEnumerable lets foreach walk it through the
    /// enumerator member below.
    /// </summary>
    [ComImport()]
    [Guid("5D62A64A-0FB0-11D2-8DB2-006097DBEFEF")]
    [TypeLibType((short)4304)]
    public interface _CCSProperties : System.Collections.IEnumerable
    {
        
        /// <summary>
        /// Creates an entry from the given name and returns it as a CCSproperty interface pointer;
        /// the name goes by ref as a BStr.
        /// </summary>
        [DispId(1610809345)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        CCSproperty Add([In, Out, MarshalAs(UnmanagedType.BStr)] ref string strCSPropertyName);
        
        /// <summary>
        /// Takes its key as a VARIANT, so whatever boxed value the caller passes is handed to COM
        /// as-is to pick the entry to remove.
        /// </summary>
        [DispId(1610809346)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Remove([In, Out, MarshalAs(UnmanagedType.Struct)] ref object vntIndexKey);
        
        /// <summary>
        /// DispId -4 is DISPID_NEWENUM, the standard COM enumerator member. The custom marshaler
        /// wraps the returned IEnumVARIANT as a managed IEnumerator, and new hides
        /// IEnumerable.GetEnumerator so that foreach binds here.
        /// </summary>
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)64)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cust" +
            "omMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3" +
            "a")]
        new System.Collections.IEnumerator GetEnumerator();
    }
    
    /// <summary>
    /// Single-property interface whose DefaultMember is Value, matching DispId 0 (DISPID_VALUE)
    /// below. Late-bound callers that read the object without naming a member get Value.
    /// </summary>
    [ComImport()]
    [DefaultMember("Value")]
    [Guid("5D62A64B-0FB0-11D2-8DB2-006097DBEFEF")]
    [TypeLibType((short)4304)]
    public interface _CCSproperty
    {
        /// <summary>
        /// Name and Key are separate BStr properties with their own DispIds, 1745027073 and
        /// 1745027072.
        /// </summary>
        [DispId(1745027073)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Name();
        
        [DispId(1745027073)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Name([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        [DispId(1745027072)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Key();
        
        [DispId(1745027072)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Key([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
        
        /// <summary>
        /// DispId 0 marks this as the COM default value property, which is what DefaultMember
        /// refers to.
        /// </summary>
        [DispId(0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_Value();
        
        /// <summary>
        /// Setter for the default value; like the other setters it takes the string by ref, so the
        /// caller must pass a variable.
        /// </summary>
        [DispId(0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void set_Value([In, Out, MarshalAs(UnmanagedType.BStr)] ref string value);
    }
}
#pragma warning restore CS1591
