/*
 * Declares the closed-captioning feature as a dual COM interface. The runtime forwards each member
 * to the native object through its wrapper, so none of these bodies runs managed code. Name sits
 * at DispId 0 and is also the DefaultMember, so it is the default property for both dispatch and
 * reflection callers. Member order fixes the vtable slots, so reordering members breaks
 * early-bound calls.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[DefaultMember("Name")]
	[Guid("99652EA1-C1F7-414F-BB7B-1C967DE75983")]
	public interface IMSVidClosedCaptioning : IMSVidFeature
	{
		[DispId(0)]
		string Name
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			[DispId(0)]
			get;
		}

		[DispId(1)]
		int Status
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1)]
			get;
		}

		[DispId(9)]
		bool Power
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(9)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(9)]
			[param: In]
			set;
		}

		[DispId(23)]
		string Category
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			[DispId(23)]
			get;
		}

		[DispId(24)]
		string ClassID
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[return: MarshalAs(UnmanagedType.BStr)]
			[DispId(24)]
			get;
		}

		/// <summary>
		/// This is the Guid form of Category. TypeLibFunc 0x41 combines the restricted (0x1) and
		/// hidden (0x40) flags, which keeps it out of scripting and browsing views while vtable
		/// callers can still reach it.
		/// </summary>
		[DispId(25)]
		Guid _Category
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(25)]
			[TypeLibFunc((short)0x41)]
			get;
		}

		[DispId(26)]
		Guid _ClassID
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(26)]
			[TypeLibFunc((short)0x41)]
			get;
		}

		/// <summary>
		/// IsEqualDevice is redeclared with new under the same DispId 144 used by the base device
		/// interfaces, so a dispatch call by that ID reaches one member at every level.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(144)]
		new bool IsEqualDevice([In][MarshalAs(UnmanagedType.Interface)] MSVidDevice Device);

		[DispId(38)]
		bool Enable
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(38)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(38)]
			[param: In]
			set;
		}
	}
}
