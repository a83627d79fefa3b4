/*
 * Hidden, dispatch-only COM interface listing the control's methods. Callers bind by DispId, so
 * these values must match those on ExchngUIClass.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EXCHNGUILib
{
	[Guid("FF1C1AB6-C27D-11D1-8263-00A0C95C0756")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _DExchngUI
	{
		/// <summary>
		/// Load and Store are told apart only by dispatch IDs 5 and 6, so renumbering them would
		/// invoke a different member.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		bool Load();

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(6)]
		bool Store();

		[DispId(-552)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		void AboutBox();
	}
}
