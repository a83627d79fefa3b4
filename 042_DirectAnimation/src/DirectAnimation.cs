/*
 * Declares runtime-callable wrappers so managed code can create and drive four COM classes:
 * camera, color, dash style and end style. Each class is marked ComImport with a Guid, so
 * constructing one with new asks COM to create the object with that class identifier. Every extern
 * member has no managed body; the runtime forwards each call to the COM object. All four classes
 * repeat the same block of behavior members with identical DispId values. Calls such as Duration
 * or Repeat return interface references rather than the wrapper class, so chained calls continue
 * through those interfaces.
 */
namespace DirectAnimation
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;

	/// <summary>
	/// Camera wrapper. Because of ClassInterfaceType.None, no class interface is generated, so
	/// late-bound callers reach it only through IDACamera and DACamera. FCanCreate marks the type
	/// library class as creatable, which the new-based construction relies on.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("C46C1BE2-3C52-11D0-9200-848C1D000000")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class DACameraClass : IDACamera, DACamera
	{
		/// <summary>
		/// The native result comes back as a BSTR, which the marshaller converts to a managed
		/// string and then frees.
		/// </summary>
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743808)]
		public extern virtual string GetClassName();
		#region IDABehavior implementation
		
		/// <summary>
		/// The argument is sent as a COM interface pointer, and [In] means nothing is copied back
		/// after the call. The managed side has no null check, so whatever the COM object does with
		/// a null reference decides the outcome.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743809)]
		public extern virtual void Init([In][MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
		
		/// <summary>
		/// The double goes across by value; no range is enforced here, so any value, including zero
		/// or negative, reaches the COM object unchanged.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743810)]
		public extern virtual DABehavior Importance([In] double relativeImportance);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743811)]
		public extern virtual DABehavior RunOnce();
		
		/// <summary>
		/// Unlike the double-based members, this one takes a DANumber interface, so the value
		/// passed is itself a COM behavior object rather than a constant.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		public extern virtual DABehavior SubstituteTime([In][MarshalAs(UnmanagedType.Interface)] DANumber xform);
		
		/// <summary>
		/// Returns nothing; any failure HRESULT from the COM call surfaces as a managed exception
		/// rather than a return value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743813)]
		public extern virtual void SwitchTo([In][MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		public extern virtual void SwitchToNumber([In] double numToSwitchTo);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743815)]
		public extern virtual void SwitchToString([In][MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
		
		/// <summary>
		/// A managed object passed here must implement IDABvrHook; the runtime exposes it to COM
		/// through a callable wrapper, so the COM side can call back into managed code.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743816)]
		public extern virtual DABehavior Hook([In][MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
		
		/// <summary>
		/// Duration and DurationAnim form a pair. The first takes a plain double and the second
		/// takes a DANumber behavior, with consecutive DispIds.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743817)]
		public extern virtual DABehavior Duration([In] double Duration);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743818)]
		public extern virtual DABehavior DurationAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber Duration);
		
		/// <summary>
		/// The count is marshalled as a 32-bit integer with no managed validation, so zero or
		/// negative counts are passed straight to COM.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743819)]
		public extern virtual DABehavior Repeat([In] int count);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743820)]
		public extern virtual DABehavior RepeatForever();
		
		/// <summary>
		/// No MarshalAs is given for bBlock or the result, so both use the interop layer's default
		/// bool marshalling for COM methods.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743821)]
		public extern virtual bool IsReady([In] bool bBlock);
		
		#endregion
		
		#region DACamera implementation
		
		/// <summary>
		/// The camera-specific members start a separate DispId range above the shared behavior
		/// block. Each one returns a DACamera interface instead of DABehavior, so chained calls
		/// stay typed as a camera.
		/// </summary>
		[DispId(1610809344)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DACamera Transform([In][MarshalAs(UnmanagedType.Interface)] DATransform3 xf);
		
		/// <summary>
		/// Depth and DepthAnim follow the same pattern as Duration: a constant double or an
		/// animated DANumber. DepthResolution and DepthResolutionAnim below repeat it.
		/// </summary>
		[DispId(1610809345)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DACamera Depth([In] double depth);
		
		[DispId(1610809346)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DACamera DepthAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber depth);
		
		[DispId(1610809347)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DACamera DepthResolution([In] double resolution);
		
		[DispId(1610809348)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DACamera DepthResolutionAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber resolution);
		#endregion
	}
	
	/// <summary>
	/// Color wrapper. It implements IDA2Color rather than a first-version color interface and adds
	/// one member beyond the shared behavior block.
	/// </summary>
	[Guid("C46C1BC6-3C52-11D0-9200-848C1D000000")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	public class DAColorClass : IDA2Color, DAColor
	{
		/// <summary>
		/// The DispId matches the other wrappers' GetClassName, so late-bound callers reach it with
		/// the same identifier on any of these classes.
		/// </summary>
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743808)]
		public extern virtual string GetClassName();
		#region IDABehavior implementation
		
		/// <summary>
		/// The shared behavior members below are declared here exactly as on the camera wrapper,
		/// with the same DispIds and marshalling.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743809)]
		public extern virtual void Init([In][MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743810)]
		public extern virtual DABehavior Importance([In] double relativeImportance);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743811)]
		public extern virtual DABehavior RunOnce();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		public extern virtual DABehavior SubstituteTime([In][MarshalAs(UnmanagedType.Interface)] DANumber xform);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743813)]
		public extern virtual void SwitchTo([In][MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		public extern virtual void SwitchToNumber([In] double numToSwitchTo);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743815)]
		public extern virtual void SwitchToString([In][MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743816)]
		public extern virtual DABehavior Hook([In][MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743817)]
		public extern virtual DABehavior Duration([In] double Duration);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743818)]
		public extern virtual DABehavior DurationAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber Duration);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743819)]
		public extern virtual DABehavior Repeat([In] int count);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743820)]
		public extern virtual DABehavior RepeatForever();
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743821)]
		public extern virtual bool IsReady([In] bool bBlock);
		
		#endregion
		
		#region DAColor implementation
		
		/// <summary>
		/// AnimateProperty sits in a third DispId range of its own. Both strings are converted to
		/// BSTRs only for the duration of the call, and a null string arrives as a null BSTR.
		/// invokeAsMethod is a default-marshalled bool, and minUpdateInterval is passed by value
		/// with no range check. The result is typed as DAColor, so further color members can be
		/// chained on it.
		/// </summary>
		[DispId(1610874880)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DAColor AnimateProperty([In][MarshalAs(UnmanagedType.BStr)] string propertyPath, [In][MarshalAs(UnmanagedType.BStr)] string scriptingLanguage, [In] bool invokeAsMethod, [In] double minUpdateInterval);
		#endregion
	}
	
	/// <summary>
	/// Dash-style wrapper. It carries only GetClassName and the shared behavior members, with
	/// nothing type-specific.
	/// </summary>
	[Guid("C46C1BF0-3C52-11D0-9200-848C1D000000")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class DADashStyleClass : IDADashStyle, DADashStyle
	{
		/// <summary>
		/// The BSTR result is converted and freed by the marshaller, as in the other wrappers.
		/// </summary>
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743808)]
		public extern virtual string GetClassName();
		#region IDABehavior implementation
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743809)]
		public extern virtual void Init([In][MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743810)]
		public extern virtual DABehavior Importance([In] double relativeImportance);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743811)]
		public extern virtual DABehavior RunOnce();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		public extern virtual DABehavior SubstituteTime([In][MarshalAs(UnmanagedType.Interface)] DANumber xform);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743813)]
		public extern virtual void SwitchTo([In][MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		public extern virtual void SwitchToNumber([In] double numToSwitchTo);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743815)]
		public extern virtual void SwitchToString([In][MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743816)]
		public extern virtual DABehavior Hook([In][MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
		
		/// <summary>
		/// Returns a DABehavior interface, not DADashStyle, so a caller who needs the dash-style
		/// interface again must cast the result.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743817)]
		public extern virtual DABehavior Duration([In] double Duration);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743818)]
		public extern virtual DABehavior DurationAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber Duration);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743819)]
		public extern virtual DABehavior Repeat([In] int count);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743820)]
		public extern virtual DABehavior RepeatForever();
		
		/// <summary>
		/// The same default bool marshalling applies as in the camera and color wrappers.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743821)]
		public extern virtual bool IsReady([In] bool bBlock);
		
		#endregion
	}
	
	/// <summary>
	/// End-style wrapper. Like the dash-style wrapper, it exposes only GetClassName and the shared
	/// behavior block under its own class identifier.
	/// </summary>
	[Guid("C46C1BEC-3C52-11D0-9200-848C1D000000")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ComImport]
	public class DAEndStyleClass : IDAEndStyle, DAEndStyle
	{
		/// <summary>
		/// The DispId and marshalling are identical to the other wrappers.
		/// </summary>
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743808)]
		public extern virtual string GetClassName();
		#region IDABehavior implementation
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743809)]
		public extern virtual void Init([In][MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743810)]
		public extern virtual DABehavior Importance([In] double relativeImportance);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743811)]
		public extern virtual DABehavior RunOnce();
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		public extern virtual DABehavior SubstituteTime([In][MarshalAs(UnmanagedType.Interface)] DANumber xform);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743813)]
		public extern virtual void SwitchTo([In][MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		public extern virtual void SwitchToNumber([In] double numToSwitchTo);
		
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743815)]
		public extern virtual void SwitchToString([In][MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
		
		/// <summary>
		/// The notifier is handed to COM as an interface pointer; a managed implementation stays
		/// reachable from native code while COM holds that reference.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743816)]
		public extern virtual DABehavior Hook([In][MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743817)]
		public extern virtual DABehavior Duration([In] double Duration);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743818)]
		public extern virtual DABehavior DurationAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber Duration);
		
		/// <summary>
		/// The int count crosses unchanged, as on the other wrappers; any limits are left to the
		/// COM object.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743819)]
		public extern virtual DABehavior Repeat([In] int count);
		
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743820)]
		public extern virtual DABehavior RepeatForever();
		
		/// <summary>
		/// This is the last member of the shared block, and the end-style wrapper adds no members
		/// after it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743821)]
		public extern virtual bool IsReady([In] bool bBlock);
		
		#endregion
	}
}
