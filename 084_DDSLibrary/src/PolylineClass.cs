/*
 * Declares a creatable COM class. Because it is marked ComImport with a Guid, `new
 * PolylineClass()` activates the native object. It names IPolylineEvents as its event source, and
 * ClassInterfaceType.None means no class interface is generated, so callers work through the
 * interfaces it implements. Every method is extern with a body supplied by the runtime, so each
 * call goes straight to the COM object.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ComSourceInterfaces("DDSLibrary.IPolylineEvents\0\0")]
	[Guid("D24D4453-1F01-11D1-8E63-006097D2DF48")]
	[ComImport]
	public partial class PolylineClass : IPolyline, Polyline, IPolylineEvents_Event
	{
		/// <summary>
		/// These members implicitly implement IPolyline, so their signatures and DispIds must stay
		/// identical to that interface's. Being virtual extern, they have no managed code to step
		/// into.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(3)]
		public virtual extern void GetLabelCount(out int pcLabels);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(4)]
		public virtual extern void GetLabel([In] int iLabelIndex, [MarshalAs(UnmanagedType.IUnknown)] out object ppIDDOLabel);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void AddLabel(out int piNewLabelIndex, [In] int x, [In] int y);

		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void AddLabel2(out int piNewLabelIndex, [In] int lPercentPos);

		/// <summary>
		/// Uses the same dispatch id 12 as IPolyline, which keeps late-bound calls through either
		/// type on one member.
		/// </summary>
		[DispId(12)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void SetArrowheadAndArrowtail([In] Arrows Head, [In] Arrows Tail);

		[DispId(13)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void SetLabelVisibility([In] bool fVisible);

		[DispId(14)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		public virtual extern void GetLabelVisibility(out bool pfVisible);
	}
}
