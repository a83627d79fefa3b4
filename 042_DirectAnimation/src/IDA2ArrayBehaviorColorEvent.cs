/*
 * Declares four COM interfaces in the DirectAnimation namespace. The runtime binds each one to a
 * native object through its Guid, and each extends a base interface with extra members. Calls pass
 * straight from managed code through the runtime's COM interop layer, so nothing here holds state
 * or runs managed code. Each interface first repeats the same fourteen members, with DispIds
 * 1610743808 through 1610743821, and then adds its own. This keeps both the vtable layout and the
 * dispatch identifiers aligned with the native definitions.
 */
namespace DirectAnimation {
	using System;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;


	#region IDA2Array
	/// <summary>
	/// FDual together with FDispatchable makes the interface reachable both through its vtable and
	/// through IDispatch by DispId. The runtime calls vtable slots in declaration order, so
	/// reordering, inserting or removing members shifts every later slot and sends calls to the
	/// wrong native method.
	/// </summary>
	[ComImport()]
	[Guid("2A8F0B06-BE2B-11D1-B219-00C04FC2A0CA")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IDA2Array : DirectAnimation.IDAArray
	{
		/// <summary>
		/// This member is declared again even though the base interface exists, because a ComImport
		/// interface's vtable is built only from the members it declares itself. The marshaler
		/// copies the returned BSTR into a managed string and frees the native one.
		/// </summary>
		[DispId(1610743808)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		string GetClassName();

		/// <summary>
		/// This signature has no PreserveSig, so a failing HRESULT from the native call is thrown
		/// as a managed exception instead of being returned.
		/// </summary>
		[DispId(1610743809)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Init(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior toBvr);

		[DispId(1610743810)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Importance(
			[In]
			double relativeImportance);

		[DispId(1610743811)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior RunOnce();

		[DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior SubstituteTime(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DANumber xform);

		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchTo(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior SwitchTo);

		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToNumber(
			[In]
			double numToSwitchTo);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToString(
			[In][MarshalAs(UnmanagedType.BStr)]
			string strToSwitchTo);

		/// <summary>
		/// The notifier crosses as a COM interface pointer. If a managed class implements
		/// IDABvrHook, the runtime exposes that object to native code through a COM callable
		/// wrapper.
		/// </summary>
		[DispId(1610743816)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Hook(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.IDABvrHook notifier);

		[DispId(1610743817)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Duration(
			[In]
			double Duration);

		[DispId(1610743818)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior DurationAnim(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DANumber Duration);

		/// <summary>
		/// The count crosses as a signed 32-bit int, and the managed side does not range-check it,
		/// so negative values reach the native object unchanged.
		/// </summary>
		[DispId(1610743819)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Repeat(
			[In]
			int count);

		[DispId(1610743820)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior RepeatForever();

		/// <summary>
		/// Neither the bool parameter nor the bool result has an explicit MarshalAs, so both use
		/// the COM interop default for interface methods, which is a two-byte VARIANT_BOOL rather
		/// than a four-byte BOOL.
		/// </summary>
		[DispId(1610743821)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		bool IsReady([In] bool bBlock);

		/// <summary>
		/// The DispIds start a second series at this point, 1610809344 and 1610809345, which sets
		/// these two members apart from the shared block. The index arrives as a DANumber interface
		/// rather than as an int.
		/// </summary>
		[DispId(1610809344)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior NthAnim(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DANumber index_0);

		[DispId(1610809345)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DANumber Length();

		/// <summary>
		/// A third series, starting at 1610874880, covers AddElement and RemoveElement. The UInt32
		/// flag is passed through as raw unsigned bits without managed validation, and the int
		/// result comes back unchanged.
		/// </summary>
		[DispId(1610874880)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int AddElement(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior b_0,
			[In]
			UInt32 flag_1);

		[DispId(1610874881)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void RemoveElement(
			[In]
			int i_0);
	}
	#endregion

	#region IDA2Behavior
	/// <summary>
	/// This interface has the same attributes and the same fourteen-member prefix as IDA2Array,
	/// under a different Guid. Each copy of the prefix is separate text, so editing one interface
	/// does not update the others.
	/// </summary>
	[ComImport()]
	[Guid("9CADDC0C-AD56-11D1-9FF8-00C04FA32195")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IDA2Behavior : DirectAnimation.IDABehavior
	{
		/// <summary>
		/// The DispIds in this block match those in IDA2Array one for one. Late-bound callers that
		/// reach members by DispId depend on these exact values.
		/// </summary>
		[DispId(1610743808)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		string GetClassName();

		[DispId(1610743809)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Init(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior toBvr);

		[DispId(1610743810)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Importance(
			[In]
			double relativeImportance);

		[DispId(1610743811)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior RunOnce();

		[DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior SubstituteTime(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DANumber xform);

		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchTo(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior SwitchTo);

		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToNumber(
			[In]
			double numToSwitchTo);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToString(
			[In][MarshalAs(UnmanagedType.BStr)]
			string strToSwitchTo);

		[DispId(1610743816)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Hook(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.IDABvrHook notifier);

		[DispId(1610743817)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Duration(
			[In]
			double Duration);

		[DispId(1610743818)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior DurationAnim(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DANumber Duration);

		[DispId(1610743819)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Repeat(
			[In]
			int count);

		[DispId(1610743820)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior RepeatForever();

		[DispId(1610743821)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		bool IsReady([In] bool bBlock);


		/// <summary>
		/// Unlike SwitchTo, this member takes a second UInt32 argument, whose bits pass to the
		/// native side unchanged.
		/// </summary>
		[DispId(1610809344)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToEx(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior newBvr,
			[In]
			UInt32 dwFlags);

		/// <summary>
		/// UnmanagedType.Struct on an object parameter marshals it as a VARIANT. The VARIANT type
		/// is picked from the runtime type of val, so a boxed double becomes a VT_R8, a string
		/// becomes a VT_BSTR and a COM object becomes an interface pointer.
		/// </summary>
		[DispId(1610809345)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior ApplyPreference(
			[In][MarshalAs(UnmanagedType.BStr)]
			string pref,
			[In][MarshalAs(UnmanagedType.Struct)]
			object val);

		/// <summary>
		/// This member takes the same BSTR and VARIANT pair as ApplyPreference, and its result is
		/// again a DABehavior wrapper built by the runtime.
		/// </summary>
		[DispId(1610809346)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior ExtendedAttrib(
			[In][MarshalAs(UnmanagedType.BStr)]
			string arg1,
			[In][MarshalAs(UnmanagedType.Struct)]
			object arg2);
	}
	#endregion

	#region IDA2Color
	/// <summary>
	/// Its only addition skips the 1610809344 series and uses 1610874880 directly. Because
	/// IDispatch callers look this member up by that number, the DispId has to match the native
	/// value exactly.
	/// </summary>
	[ComImport()]
	[Guid("28A4B924-61FE-11D2-A740-00C04F79754C")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IDA2Color : DirectAnimation.IDAColor
	{
		[DispId(1610743808)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		string GetClassName();

		[DispId(1610743809)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Init(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior toBvr);

		[DispId(1610743810)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Importance(
			[In]
			double relativeImportance);

		[DispId(1610743811)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior RunOnce();

		[DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior SubstituteTime(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DANumber xform);

		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchTo(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior SwitchTo);

		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToNumber(
			[In]
			double numToSwitchTo);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToString(
			[In][MarshalAs(UnmanagedType.BStr)]
			string strToSwitchTo);

		[DispId(1610743816)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Hook(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.IDABvrHook notifier);

		[DispId(1610743817)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Duration(
			[In]
			double Duration);

		[DispId(1610743818)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior DurationAnim(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DANumber Duration);

		[DispId(1610743819)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Repeat(
			[In]
			int count);

		[DispId(1610743820)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior RepeatForever();

		[DispId(1610743821)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		bool IsReady([In] bool bBlock);


		/// <summary>
		/// Both strings are marshaled as BSTRs, the bool as a VARIANT_BOOL and the double by value.
		/// The result is typed as DAColor, not DABehavior, so callers receive a color wrapper
		/// without a cast.
		/// </summary>
		[DispId(1610874880)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DAColor AnimateProperty(
			[In][MarshalAs(UnmanagedType.BStr)]
			string propertyPath_0,
			[In][MarshalAs(UnmanagedType.BStr)]
			string scriptingLanguage_1,
			[In]
			bool invokeAsMethod_2,
			[In]
			double minUpdateInterval_3);
	}
	#endregion

	#region IDA2Event
	/// <summary>
	/// The leading fourteen members are followed by four members in the 1610809344 series and then
	/// NotifyScript, the single member in the 1610874880 series.
	/// </summary>
	[ComImport()]
	[Guid("B90E525A-574A-11D1-8E7B-00C04FC29D46")]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IDA2Event : DirectAnimation.IDAEvent
	{
		[DispId(1610743808)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		string GetClassName();

		[DispId(1610743809)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Init(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior toBvr);

		[DispId(1610743810)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Importance(
			[In]
			double relativeImportance);

		[DispId(1610743811)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior RunOnce();

		[DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior SubstituteTime(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DANumber xform);

		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchTo(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior SwitchTo);

		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToNumber(
			[In]
			double numToSwitchTo);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToString(
			[In][MarshalAs(UnmanagedType.BStr)]
			string strToSwitchTo);

		[DispId(1610743816)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Hook(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.IDABvrHook notifier);

		[DispId(1610743817)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Duration(
			[In]
			double Duration);

		[DispId(1610743818)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior DurationAnim(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DANumber Duration);

		[DispId(1610743819)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior Repeat(
			[In]
			int count);

		[DispId(1610743820)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.DABehavior RepeatForever();

		[DispId(1610743821)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		bool IsReady([In] bool bBlock);


		/// <summary>
		/// The new event members return the IDAEvent interface rather than the DABehavior class
		/// that the shared block uses, so each result can be passed straight into further IDAEvent
		/// calls.
		/// </summary>
		[DispId(1610809344)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.IDAEvent Notify(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.IDAUntilNotifier notifier_0);

		[DispId(1610809345)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.IDAEvent Snapshot(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior b_0);

		[DispId(1610809346)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.IDAEvent AttachData(
			[In][MarshalAs(UnmanagedType.Interface)]
			DirectAnimation.DABehavior data_0);

		/// <summary>
		/// Both arguments cross as separate BSTRs. The managed side does not check them, so the
		/// native object receives them exactly as passed.
		/// </summary>
		[DispId(1610809347)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.IDAEvent ScriptCallback(
			[In][MarshalAs(UnmanagedType.BStr)]
			string scriptlet_0,
			[In][MarshalAs(UnmanagedType.BStr)]
			string language_1);

		/// <summary>
		/// This is the last declared member, so its vtable slot follows all the others. Appending a
		/// member after it shifts nothing, but adding one anywhere earlier moves this slot.
		/// </summary>
		[DispId(1610874880)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DirectAnimation.IDAEvent NotifyScript(
			[In][MarshalAs(UnmanagedType.BStr)]
			string scriptlet_0);
	}
	#endregion
}
