/*
 * Declares two COM interfaces for interop: IBaseFilter, for a filter's run state, clock, pins and
 * graph membership, and IBindCtx, for bound objects, bind options and keyed object parameters.
 * Both are IUnknown-based, so calls go through vtable slots in declaration order; reordering,
 * adding or removing a member shifts every later slot and calls the wrong native method. No member
 * uses PreserveSig, so a failing HRESULT surfaces as an exception.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region IBaseFilter Interface

	// GUID = {56A86895-0AD4-11CE-B03A-0020AF0BA770}
	[ComImport, Guid("56A86895-0AD4-11CE-B03A-0020AF0BA770"), 
	 InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IBaseFilter : IMediaFilter
	{
		/// <summary>
		/// GetClassID through GetSyncSource are declared here in full, ahead of the filter's own
		/// members, because a ComImport interface's vtable comes only from the members it declares,
		/// not from IMediaFilter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetClassID (out Guid pClassID);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Stop ();
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Pause ();
		[MethodImpl(MethodImplOptions.InternalCall)]
		void Run (Int64 tStart);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetState ([In] UInt32 dwMilliSecsTimeout, out _FilterState State);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void SetSyncSource ([In, MarshalAs(UnmanagedType.Interface)] IReferenceClock pClock);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetSyncSource ([MarshalAs(UnmanagedType.Interface)] out IReferenceClock pClock);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void EnumPins ([MarshalAs(UnmanagedType.Interface)] out IEnumPins ppenum);
		/// <summary>
		/// Id goes out as a null-terminated UTF-16 string for this call only; the pin comes back as
		/// a managed wrapper over the returned interface pointer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void FindPin ([In, MarshalAs(UnmanagedType.LPWStr)] string Id,
			[MarshalAs(UnmanagedType.Interface)] out IPin ppPin);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void QueryFilterInfo (out _FilterInfo pInfo);
		/// <summary>
		/// Both arguments are input only; pName is marshaled as null-terminated UTF-16.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void JoinFilterGraph ([In, MarshalAs(UnmanagedType.Interface)] IFilterGraph pGraph, [In, MarshalAs(UnmanagedType.LPWStr)] string pName);
		/// <summary>
		/// The marshaler copies the returned UTF-16 text into a managed string and frees the native
		/// buffer with CoTaskMemFree, so callers do not release it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void QueryVendorInfo ([MarshalAs(UnmanagedType.LPWStr)] out string pVendorInfo);
	}
	#endregion
	#region IBindCtx Interface

	// GUID = {0000000E-0000-0000-C000-000000000046}
	[ComImport, Guid("0000000E-0000-0000-C000-000000000046"), 
	 InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IBindCtx
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		void RegisterObjectBound ([In, MarshalAs(UnmanagedType.IUnknown)] object punk);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void RevokeObjectBound ([In, MarshalAs(UnmanagedType.IUnknown)] object punk);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void ReleaseBoundObjects ();
		/// <summary>
		/// Marked [In] only, unlike RemoteGetBindOptions, whose [In, Out] asks the marshaler to
		/// copy the callee's changes back into pbindopts.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void RemoteSetBindOptions ([In] ref tagBIND_OPTS2 pbindopts);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void RemoteGetBindOptions ([In, Out] ref tagBIND_OPTS2 pbindopts);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetRunningObjectTable ([MarshalAs(UnmanagedType.Interface)] out IRunningObjectTable pprot);
		/// <summary>
		/// pszKey is the lookup key; GetObjectParam reads what was registered under the same key
		/// and RevokeObjectParam removes it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		void RegisterObjectParam ([In, MarshalAs(UnmanagedType.LPWStr)] string pszKey,
			[In, MarshalAs(UnmanagedType.IUnknown)] object punk);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetObjectParam ([In, MarshalAs(UnmanagedType.LPWStr)] string pszKey,
			[MarshalAs(UnmanagedType.IUnknown)] out object ppunk);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void EnumObjectParam ([MarshalAs(UnmanagedType.Interface)] out IEnumString ppenum);
		[MethodImpl(MethodImplOptions.InternalCall)]
		void RevokeObjectParam ([In, MarshalAs(UnmanagedType.LPWStr)] string pszKey);
	}
	#endregion
}
