/*
 * Declares a vtable-only COM container that exposes a graph and the segments built into it. These
 * include the graph builder, the input segment, enumerators of output, feature and composite
 * segments, the renderer segments and the parent. Each accessor returns its result through an out
 * parameter, so the managed signatures return void and a failing HRESULT surfaces as an exception
 * from the runtime wrapper.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSVidCtlLib
{
	[ComImport]
	[Guid("3DD2903D-E0AA-11D2-B63A-00C04F79498E")]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IMSVidGraphSegmentContainer
	{
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Graph([MarshalAs(UnmanagedType.Interface)] out IGraphBuilder ppGraph);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Input([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment pInput);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Outputs([MarshalAs(UnmanagedType.Interface)] out IEnumMSVidGraphSegment pOutputs);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void VideoRenderer([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment pVR);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void AudioRenderer([MarshalAs(UnmanagedType.Interface)] out IMSVidGraphSegment pAR);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Features([MarshalAs(UnmanagedType.Interface)] out IEnumMSVidGraphSegment pOutputs);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Composites([MarshalAs(UnmanagedType.Interface)] out IEnumMSVidGraphSegment pComposites);

		/// <summary>
		/// ParentContainer returns a plain IUnknown, so the caller must cast it to a specific
		/// interface before use.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ParentContainer([MarshalAs(UnmanagedType.IUnknown)] out object ppContainer);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Decompose([MarshalAs(UnmanagedType.Interface)] IMSVidGraphSegment pSegment);

		/// <summary>
		/// IsWindowless and GetFocus take no arguments and return nothing. Their only result is
		/// success, or an exception thrown from a failing HRESULT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void IsWindowless();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void GetFocus();
	}
}
