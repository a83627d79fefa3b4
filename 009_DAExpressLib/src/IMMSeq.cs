using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
namespace DAExpressLib
{


	///*************************************************************************
	///
	/// Interface:
	///      IMMSeq
	///
	/// Purpose:
	///      IMMSeq Interface definition
	///
	///*************************************************************************
	[Guid(
		"4F241DB0-EE9F-11D0-9824-006097C99E51"
	), TypeLibTypeAttribute(
		  TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable
	   ), ComImport()]
	public interface IMMSeq
	{
		/// <summary>
		///   Method: IMMSeq::Play<br/>
		/// </summary>
		[DispId(4)]
		[MethodImplAttribute(MethodImplOptions.InternalCall)]
		void
			Play();


		/// <summary>
		///   Method: IMMSeq::Pause<br/>
		/// </summary>
		[DispId(5)]
		[MethodImplAttribute(MethodImplOptions.InternalCall)]
		void
			Pause();


		/// <summary>
		///   Method: IMMSeq::Stop<br/>
		/// </summary>
		[DispId(6)]
		[MethodImplAttribute(MethodImplOptions.InternalCall)]
		void
			Stop();


		/// <summary>
		///   Method: IMMSeq::At<br/>
		/// </summary>
		[DispId(7)]
		[MethodImplAttribute(MethodImplOptions.InternalCall)]
		void
			At([In, MarshalAs(UnmanagedType.Struct)] Object varStartTime, [In, MarshalAs(UnmanagedType.BStr)] String bstrScriptlet, [In, Optional, MarshalAs(UnmanagedType.Struct)] Object varRepeatCount, [In, Optional, MarshalAs(UnmanagedType.Struct)] Object varSampleRate, [In, Optional, MarshalAs(UnmanagedType.Struct)] Object varTiebreakNumber, [In, Optional, MarshalAs(UnmanagedType.Struct)] Object varDropTolerance);


		/// <summary>
		///   Method: IMMSeq::Clear<br/>
		/// </summary>
		[DispId(8)]
		[MethodImplAttribute(MethodImplOptions.InternalCall)]
		void
			Clear();


		/// <summary>
		///   Method: IMMSeq::Seek<br/>
		/// </summary>
		[DispId(9)]
		[MethodImplAttribute(MethodImplOptions.InternalCall)]
		void
			Seek([In] double dblSeekTime);


	}
}
