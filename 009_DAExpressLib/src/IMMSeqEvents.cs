/*
 * Declares an imported, dispatch-only COM event interface. Each method is a callback found by its
 * DispId, and each receives an integer cookie as its first argument.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace DAExpressLib
{


	///*************************************************************************
	///
	/// Interface:
	///      IMMSeqEvents
	///
	/// Purpose:
	///      IMMSeqEvents Interface definition
	///
	///*************************************************************************
	[Guid(
		"4F241DB2-EE9F-11D0-9824-006097C99E51"
	), InterfaceType(
		  ComInterfaceType.InterfaceIsIDispatch
	   ), TypeLibTypeAttribute(
		  TypeLibTypeFlags.FDispatchable
	   ), ComImport()]
	public interface IMMSeqEvents
	{

		/// <summary>
		/// Callers through IDispatch find each callback by this number, so DispIds 1 to 4 must stay
		/// as declared. PreserveSig keeps the signature exactly as written.
		/// </summary>
		[DispId(1)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void
			onplay([MarshalAs(UnmanagedType.I4)] int lCookie);


		[DispId(2)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void
			onstop([MarshalAs(UnmanagedType.I4)] int lCookie);


		[DispId(3)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void
			onpause([MarshalAs(UnmanagedType.I4)] int lCookie);


		/// <summary>
		/// Unlike the other three callbacks, onseek also carries the seek time, marshalled as an
		/// 8-byte real.
		/// </summary>
		[DispId(4)]
		[MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void
			onseek([MarshalAs(UnmanagedType.I4)] int lCookie, [MarshalAs(UnmanagedType.R8)] double dblSeekTime);


	}
}
