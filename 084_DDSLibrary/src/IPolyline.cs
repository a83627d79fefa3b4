/*
 * Declares a hidden dual COM interface for a polyline's labels, arrow ends and label visibility.
 * Each method returns its result through out parameters rather than a return value, and a failing
 * HRESULT becomes an exception.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[Guid("AB36DE5E-2BF4-11CE-AB3C-00AA004404FB")]
	[ComImport]
	public interface IPolyline
	{
		/// <summary>
		/// Each method has a fixed dispatch id, and the ids skip values. Late-bound callers rely on
		/// these exact numbers, so changing one breaks them.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(3)]
		void GetLabelCount(out int pcLabels);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(4)]
		void GetLabel([In] int iLabelIndex, [MarshalAs(UnmanagedType.IUnknown)] out object ppIDDOLabel);

		/// <summary>
		/// Places the label at an x, y point, while AddLabel2 takes a single lPercentPos value.
		/// Both return the new label's index through piNewLabelIndex.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(5)]
		void AddLabel(out int piNewLabelIndex, [In] int x, [In] int y);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(6)]
		void AddLabel2(out int piNewLabelIndex, [In] int lPercentPos);

		/// <summary>
		/// Sets both ends in one call, using an Arrows value for Head and another for Tail.
		/// </summary>
		[DispId(12)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void SetArrowheadAndArrowtail([In] Arrows Head, [In] Arrows Tail);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(13)]
		void SetLabelVisibility([In] bool fVisible);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(14)]
		void GetLabelVisibility(out bool pfVisible);
	}
}
