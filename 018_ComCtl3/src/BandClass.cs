/*
 * Declares a runtime-backed wrapper for a COM class exposing Tag and Picture properties. Its
 * extern InternalCall methods have no managed body, so each call is passed to the COM object.
 */
#pragma warning disable 1591

using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ComCtl3
{
	// Object is a CoClass. The default interface is returned.
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("5522DAF8-06D6-11D2-8D70-00A0C98B28E2")]
	[ComImport()]
	public partial class BandClass : _Band, Band
	{
		/// <summary>
		/// Shares its DispId with set_Tag, so the pair acts as one dispatch property. The value
		/// comes back as a VARIANT converted to object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)][SpecialName]
		[DispId(1745027097)]
		[return : MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_Tag();
		/// <summary>
		/// Passed by ref as In and Out, so the COM side may change the caller's variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)][SpecialName]
		[DispId(1745027097)]
		public virtual extern void set_Tag([MarshalAs(UnmanagedType.Struct)] [In] [Out] ref object p0);

		/// <summary>
		/// The getter returns a VARIANT as object, but the setter below takes a StdPicture
		/// interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)][SpecialName]
		[DispId(1745027104)][return : MarshalAs(UnmanagedType.Struct)]
		public virtual extern object get_Picture();
		[MethodImpl(MethodImplOptions.InternalCall)][SpecialName]
		[DispId(1745027104)]
		public virtual extern void set_Picture([MarshalAs(UnmanagedType.Interface)] [In] stdole.StdPicture p0);
	}
}
#pragma warning restore 1591
