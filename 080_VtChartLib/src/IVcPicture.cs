/*
 * Declares the imported COM interface for a chart picture. EditPaste takes no arguments. Draw
 * passes a device-context handle, four edge values and a VtPictureMapType to the COM object.
 */
namespace VtChartLib
{
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	[TypeLibType(((short)4304))]
	[Guid("335C3CA0-E3F2-11D0-87E8-00A0C903B29D")]
	[ComImport()]
	public interface IVcPicture
	{
		
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(49)))]
		void EditPaste();

		/// <summary>
		/// The handle is passed as a 32-bit integer aliased to OLE_HANDLE. The edges are given in
		/// the order top, left, bottom, right, not left first.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(((int)(6)))]
		void Draw([In()] [MarshalAs(UnmanagedType.I4)] [ComAliasName("StdType.OLE_HANDLE")] int hDC, [In()] [MarshalAs(UnmanagedType.I4)] int top, [In()] [MarshalAs(UnmanagedType.I4)] int left, [In()] [MarshalAs(UnmanagedType.I4)] int bottom, [In()] [MarshalAs(UnmanagedType.I4)] int right, [In()] VtChartLib.VtPictureMapType Map);
	}
}
