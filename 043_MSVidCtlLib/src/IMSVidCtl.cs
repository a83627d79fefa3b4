/*
 * Declares the top-level video control as a dual, non-extensible COM interface, so dispatch
 * callers can use only the listed DispIds. It groups device lookup by category, choosing what to
 * view, and graph control (Build, Run, Pause, Stop, Decompose), along with switching video or
 * audio off. The runtime forwards every call to the native control.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[ComConversionLoss]
	[Guid("B0EDF162-910A-11D2-B632-00C04F79498E")]
	public interface IMSVidCtl
	{
		/// <summary>
		/// DispId -550 is the standard reserved Refresh dispatch ID.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(-550)]
		void Refresh();

		/// <summary>
		/// SpecialName with a get_ prefix declares a property getter that takes a parameter. This
		/// one looks up devices by a category GUID given as a BStr string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1)]
		[SpecialName]
		[return: MarshalAs(UnmanagedType.Interface)]
		MSVidOutputDevices get_OutputsAvailable([In][MarshalAs(UnmanagedType.BStr)] string CategoryGuid);

		/// <summary>
		/// This is the restricted, hidden (0x41) counterpart, which takes the category as a Guid by
		/// reference instead of as text.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[TypeLibFunc((short)0x41)]
		[DispId(2)]
		[SpecialName]
		[return: MarshalAs(UnmanagedType.Interface)]
		MSVidInputDevices get__InputsAvailable([In] ref Guid CategoryGuid);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[TypeLibFunc((short)0x41)]
		[DispId(3)]
		[return: MarshalAs(UnmanagedType.Interface)]
		MSVidOutputDevices get__OutputsAvailable([In] ref Guid CategoryGuid);

		/// <summary>
		/// The item to show is passed by reference as a VARIANT, so any automation type can be
		/// handed in.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(12)]
		void View([In][MarshalAs(UnmanagedType.Struct)] ref object v);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(13)]
		void Build();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(14)]
		void Pause();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(15)]
		void Run();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(16)]
		void Stop();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(17)]
		void Decompose();

		[DispId(25)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DisableVideo();

		[DispId(26)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DisableAudio();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(27)]
		void ViewNext([In][MarshalAs(UnmanagedType.Struct)] ref object v);
	}
}
