/*
 * Exposes a COM array-of-behaviors object to managed code. Every member is a virtual extern
 * InternalCall stub, so the runtime forwards each call to the COM object and marshals the
 * arguments. Strings travel as BSTRs, and behavior and number objects travel as COM interface
 * pointers. No state is kept on the managed side.
 */
namespace DirectAnimation
{
    #region Using directives
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    #endregion

	/// <summary>
	/// ComImport with this Guid makes `new DAArrayClass()` create the COM coclass registered under
	/// that CLSID. ClassInterfaceType.None generates no class interface, so late-bound callers
	/// reach these members only through the implemented IDA3Array and DAArray interfaces.
	/// </summary>
	[ComImport]
	[Guid("D17506C3-6B26-11D0-8914-00C04FC2A0CA")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class DAArrayClass : IDA3Array, DAArray
	{
		#region Methods of IDA3Array

		/// <summary>
		/// The returned BSTR is converted into a managed string by the marshaler.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743808)]
		[return: MarshalAs(UnmanagedType.BStr)]
		public virtual extern string GetClassName();
		/// <summary>
		/// The behavior argument is passed as a COM interface pointer, not as a managed object
		/// reference.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743809)]
		public virtual extern void Init([In][MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743810)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DABehavior Importance([In] double relativeImportance);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743811)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DABehavior RunOnce();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DABehavior SubstituteTime([In][MarshalAs(UnmanagedType.Interface)] DANumber xform);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743813)]
		public virtual extern void SwitchTo([In][MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		public virtual extern void SwitchToNumber([In] double numToSwitchTo);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743815)]
		public virtual extern void SwitchToString([In][MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743816)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DABehavior Hook([In][MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743817)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DABehavior Duration([In] double Duration);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743818)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DABehavior DurationAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber Duration);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743819)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DABehavior Repeat([In] int count);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743820)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DABehavior RepeatForever();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743821)]
		public virtual extern bool IsReady([In] bool bBlock);
		/// <summary>
		/// Takes the index as a DANumber interface, unlike GetElement, which takes a plain int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809344)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DABehavior NthAnim([In][MarshalAs(UnmanagedType.Interface)] DANumber index_0);
		/// <summary>
		/// Returns a DANumber interface rather than an int, so a managed count requires a further
		/// call on the result.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809345)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DANumber Length();
		/// <summary>
		/// The flag is a uint here but an int in SetElement, so callers must cast to match each
		/// signature.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610874880)]
		public virtual extern int AddElement([In][MarshalAs(UnmanagedType.Interface)] DABehavior b_0, [In] uint flag_1);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610874881)]
		public virtual extern void RemoveElement([In] int i_0);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610940416)]
		public virtual extern void SetElement([In] int index, [In][MarshalAs(UnmanagedType.Interface)] DABehavior b, [In] int flag);
		/// <summary>
		/// Returns the element as a DABehavior interface pointer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610940417)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern DABehavior GetElement([In] int index);
		#endregion
	}
}
