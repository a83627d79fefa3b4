/*
 * Declares four COM interfaces that let managed code call DirectAnimation objects for imports,
 * join styles, line styles and mattes. Each interface is marked ComImport, and every method uses
 * InternalCall, so no method has a managed body: each call goes through the runtime to the COM
 * object's vtable. .NET COM interop lays out a vtable only from an interface's own declared
 * members, so each interface repeats the same fourteen behavior members, with the same DispIds,
 * before adding its own. The order in which methods are declared fixes their slots and must not
 * change; the order of attributes on a member does not matter.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DirectAnimation
{
	/// <summary>
	/// Adds import control to the behavior members: ImportStatus, ImportCancel and the
	/// ImportPriority property. The Guid and TypeLibType values identify and describe the COM
	/// interface, so they must stay exactly as they are for the cast from the COM object to
	/// succeed.
	/// </summary>
	[Guid("FC54BEAA-5B12-11D1-8E7B-00C04FC29D46")]
	[TypeLibType(4160)]
	[ComImport]
	public interface IDAImport : IDABehavior
	{
		/// <summary>
		/// This is the first of the fourteen behavior members, numbered in sequence from this
		/// DispId up to IsReady. They are redeclared here, in this order, so that the vtable slots
		/// match the COM object's layout. Moving or removing any of them would shift every later
		/// slot and route calls to the wrong native method.
		/// </summary>
		[DispId(1610743808)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		string GetClassName();

		/// <summary>
		/// The BehaviorInit argument crosses as a COM interface pointer. The MarshalAs Interface
		/// setting on it, and on the DABehavior return values below, controls how the managed
		/// wrapper maps to that pointer.
		/// </summary>
		[DispId(1610743809)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);

		[DispId(1610743810)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DABehavior Importance([In] double relativeImportance);

		[DispId(1610743811)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DABehavior RunOnce();

		/// <summary>
		/// The attributes here are listed in a different order from the neighbouring members, which
		/// has no effect. Only the position of the method declaration sets its slot.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);

		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);

		/// <summary>
		/// This method and SwitchToString take a plain double or a BSTR string rather than a
		/// behavior. Strings on this interface are marshaled as BSTR in both directions, as
		/// GetClassName shows.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		void SwitchToNumber([In] double numToSwitchTo);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);

		[DispId(1610743816)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);

		/// <summary>
		/// Duration takes a fixed double, while DurationAnim below takes a DANumber. The same
		/// pairing of a constant and an animated argument appears again as width and WidthAnim on
		/// IDALineStyle.
		/// </summary>
		[DispId(1610743817)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Duration([In] double Duration);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743818)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743819)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Repeat([In] int count);

		[DispId(1610743820)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior RepeatForever();

		/// <summary>
		/// This is the last redeclared behavior member. Its DispId ends the 1610743808 to
		/// 1610743821 run, and the members declared after it start a separate, higher range
		/// beginning at 1610809344.
		/// </summary>
		[DispId(1610743821)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		bool IsReady([In] bool bBlock);

		/// <summary>
		/// This is where the IDAImport members proper begin. Their slots follow IsReady's, so new
		/// members must be appended after the property below, not inserted between the behavior
		/// members.
		/// </summary>
		[DispId(1610809344)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int ImportStatus();

		[DispId(1610809345)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ImportCancel();

		/// <summary>
		/// The getter and setter share one DispId, as a COM property does. Each still occupies its
		/// own vtable slot, getter first, so their declaration order matters just as it does for
		/// methods.
		/// </summary>
		[DispId(1610809346)]
		float ImportPriority
		{
			[DispId(1610809346)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1610809346)]
			[MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}
	}

	/// <summary>
	/// Adds no members beyond the fourteen behavior ones. It exists so that a COM object of this
	/// Guid can be viewed through a distinct managed interface while keeping the same slot layout
	/// as IDABehavior.
	/// </summary>
	[Guid("C46C1BED-3C52-11D0-9200-848C1D000000")]
	[TypeLibType(4176)]
	[ComImport]
	public interface IDAJoinStyle : IDABehavior
	{
		[DispId(1610743808)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		string GetClassName();

		[DispId(1610743809)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);

		[DispId(1610743810)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DABehavior Importance([In] double relativeImportance);

		[DispId(1610743811)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior RunOnce();

		[DispId(1610743812)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);

		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743814)]
		void SwitchToNumber([In] double numToSwitchTo);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);

		[DispId(1610743816)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743817)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Duration([In] double Duration);

		[DispId(1610743818)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);

		[DispId(1610743819)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Repeat([In] int count);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(1610743820)]
		DABehavior RepeatForever();

		[DispId(1610743821)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		bool IsReady([In] bool bBlock);
	}

	/// <summary>
	/// Extends the behavior members with eight line-style operations, numbered from 1610809344
	/// upward in declaration order.
	/// </summary>
	[Guid("C46C1BF1-3C52-11D0-9200-848C1D000000")]
	[TypeLibType(4176)]
	[ComImport]
	public interface IDALineStyle : IDABehavior
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743808)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetClassName();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743809)]
		void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);

		[DispId(1610743810)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DABehavior Importance([In] double relativeImportance);

		[DispId(1610743811)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior RunOnce();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743812)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743813)]
		void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);

		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToNumber([In] double numToSwitchTo);

		[DispId(1610743815)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);

		[DispId(1610743816)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(1610743817)]
		DABehavior Duration([In] double Duration);

		[DispId(1610743818)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);

		[DispId(1610743819)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Repeat([In] int count);

		[DispId(1610743820)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior RepeatForever();

		[DispId(1610743821)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		bool IsReady([In] bool bBlock);

		/// <summary>
		/// End, Join and Dash each return IDALineStyle, so calls can be chained. The parameter
		/// named obsolete_0 takes a DAEndStyle, DAJoinStyle or DADashStyle class-typed wrapper,
		/// marshaled as an interface pointer.
		/// </summary>
		[DispId(1610809344)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		IDALineStyle End([In] [MarshalAs(UnmanagedType.Interface)] DAEndStyle obsolete_0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809345)]
		[return: MarshalAs(UnmanagedType.Interface)]
		IDALineStyle Join([In] [MarshalAs(UnmanagedType.Interface)] DAJoinStyle obsolete_0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809346)]
		[return: MarshalAs(UnmanagedType.Interface)]
		IDALineStyle Dash([In] [MarshalAs(UnmanagedType.Interface)] DADashStyle obsolete_0);

		/// <summary>
		/// WidthAnim takes an animated DANumber, while width below takes a constant double. Both
		/// return IDALineStyle, and their relative order sets their slots.
		/// </summary>
		[DispId(1610809347)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		IDALineStyle WidthAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber sty_0);

		[DispId(1610809348)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		IDALineStyle width([In] double sty_0);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610809349)]
		[return: MarshalAs(UnmanagedType.Interface)]
		IDALineStyle AntiAliasing([In] double aaStyle_0);

		/// <summary>
		/// Detail takes no arguments, unlike the other style operations, and returns an
		/// IDALineStyle.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(1610809350)]
		IDALineStyle Detail();

		/// <summary>
		/// This is the only line-style member whose parameter is typed as an interface, IDAColor,
		/// rather than a DA-prefixed wrapper class. Either way it is passed as an interface
		/// pointer.
		/// </summary>
		[DispId(1610809351)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		IDALineStyle Color([In] [MarshalAs(UnmanagedType.Interface)] IDAColor clr_0);
	}

	/// <summary>
	/// Adds a single Transform member after the fourteen behavior members.
	/// </summary>
	[Guid("C46C1BD1-3C52-11D0-9200-848C1D000000")]
	[TypeLibType(4176)]
	[ComImport]
	public interface IDAMatte : IDABehavior
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743808)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetClassName();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743809)]
		void Init([In] [MarshalAs(UnmanagedType.Interface)] DABehavior toBvr);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743810)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Importance([In] double relativeImportance);

		[DispId(1610743811)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior RunOnce();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(1610743812)]
		DABehavior SubstituteTime([In] [MarshalAs(UnmanagedType.Interface)] DANumber xform);

		[DispId(1610743813)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchTo([In] [MarshalAs(UnmanagedType.Interface)] DABehavior SwitchTo);

		[DispId(1610743814)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SwitchToNumber([In] double numToSwitchTo);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743815)]
		void SwitchToString([In] [MarshalAs(UnmanagedType.BStr)] string strToSwitchTo);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(1610743816)]
		DABehavior Hook([In] [MarshalAs(UnmanagedType.Interface)] IDABvrHook notifier);

		[DispId(1610743817)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Duration([In] double Duration);

		[DispId(1610743818)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior DurationAnim([In] [MarshalAs(UnmanagedType.Interface)] DANumber Duration);

		[DispId(1610743819)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		DABehavior Repeat([In] int count);

		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[DispId(1610743820)]
		DABehavior RepeatForever();

		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1610743821)]
		bool IsReady([In] bool bBlock);

		/// <summary>
		/// Takes a DATransform2 and returns a DAMatte wrapper class rather than IDAMatte. Its
		/// DispId, 1610809344, is the first of the derived range, matching the first added member
		/// on the other interfaces.
		/// </summary>
		[DispId(1610809344)]
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		DAMatte Transform([In] [MarshalAs(UnmanagedType.Interface)] DATransform2 xf_0);
	}
}
