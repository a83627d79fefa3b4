/*
 * Declares operations on one search: refreshing it, checking its links, sorting, exporting, and
 * per-result actions that are keyed by the result's address string. Every method returns a bool
 * from the COM side, and all strings cross the boundary as BSTRs.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("EB05D0F6-4EEC-46B0-A696-7839F9513275")]


	[TypeLibType(4160)]


	[ComImport]


	public interface ISearch
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(18)]


		bool UpdateResultVisitedDate([In][MarshalAs(UnmanagedType.BStr)] string Address);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(21)]


		bool DeleteResult([In][MarshalAs(UnmanagedType.BStr)] string Address);

		/// <summary>
		/// OperationFlags values are distinct bits, so callers can combine them; for example,
		/// ssIgnoreGUI | ssWaitFinish gives 3.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(2)]


		bool UpdateSearch([In] OperationFlagsEnum OperationFlags);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(10)]


		bool ValidateLinks([In] OperationFlagsEnum OperationFlags);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(20)]


		bool ExportResults([In][MarshalAs(UnmanagedType.BStr)] string FileName);

		/// <summary>
		/// SortType picks the field and SortOrder the direction, for example stTitle with
		/// soDescending.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(15)]


		bool SortResults([In] ResultsSortTypeEnum SortType, [In] ResultsSortOrderEnum SortOrder);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(23)]


		bool SummarizeResult([In][MarshalAs(UnmanagedType.BStr)] string Address);

		/// <summary>
		/// The annotation text comes back through an out BSTR alongside the bool result.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(24)]


		bool GetResultAnnotation([In][MarshalAs(UnmanagedType.BStr)] string Address, [MarshalAs(UnmanagedType.BStr)] out string Annotation);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(25)]


		bool SetResultAnnotation([In][MarshalAs(UnmanagedType.BStr)] string Address, [In][MarshalAs(UnmanagedType.BStr)] string Annotation);

		[MethodImpl(MethodImplOptions.InternalCall), DispId(27)]


		bool ShowResultProperties([In][MarshalAs(UnmanagedType.BStr)] string Address);
	}
}
