/*
 * Declares, for .NET callers, a COM interface of callbacks about controls, groups, drag-and-drop,
 * pasting, selection and zoom. No method has a managed body. The runtime forwards each call to the
 * COM object's vtable, so the order of declarations fixes each method's slot and must not change.
 * RequestControlDeleted, RequestGroupDeleted, RequestDrop and RequestControlMove return their
 * answer through an out bool. The drag and drop methods return a drop effect through pdwEffect.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DDSLibrary
{
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComConversionLoss]
	[Guid("AB36DE46-2BF4-11CE-AB3C-00AA004404FB")]
	[ComImport]
	public interface IDdsSurfaceEventControl
	{
		/// <summary>
		/// PreserveSig keeps the native signature as it is, so a failing HRESULT from this call is
		/// not turned into an exception. Methods without it throw on failure.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[PreserveSig]
		void NotifyControlCreated([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagObject);

		/// <summary>
		/// The answer comes back through fRequest rather than a return value. A failing HRESULT
		/// raises an exception instead.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void RequestControlDeleted([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagObject, out bool fRequest);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[PreserveSig]
		void NotifyControlDeleted([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagObject);

		/// <summary>
		/// Passes only the numeric group id, unlike RequestGroupDeleted, which also passes a
		/// control object.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[PreserveSig]
		void NotifyGroupDeleted([In] int dwGroupID);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void RequestGroupDeleted([In] int dwGroupID, [In][MarshalAs(UnmanagedType.IUnknown)] object pCtrl, out bool fRequest);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void RequestDrop([In] int dropEffect, out bool fRequest);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void RequestControlMove([In][MarshalAs(UnmanagedType.IUnknown)] object pCtrl, out bool fRequest);

		/// <summary>
		/// Only DDS_DragEnter and DDS_Drop receive the data object. DDS_DragOver and DDS_DragLeave
		/// get none, so a handler that needs the data while the drag moves must keep the object
		/// passed here.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DDS_DragEnter([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In] int grfKeyState, [In] int x, [In] int y, out int pdwEffect);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DDS_DragOver([In] int grfKeyState, [In] int x, [In] int y, out int pdwEffect);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DDS_DragLeave();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DDS_Drop([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In] int grfKeyState, [In] int x, [In] int y, out int pdwEffect);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void FormRightClick([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagObject, [In] int x, [In] int y);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void FormRightClickConnector([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagShape, [In] int x, [In] int y);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void FormDoubleClick([In][MarshalAs(UnmanagedType.IUnknown)] object pDiagObject, [In] int x, [In] int y);

		/// <summary>
		/// rgpDDO is passed by reference with its count in cDDO. prgpDDOMove is a raw IntPtr, so
		/// the marshaler copies nothing through it and anything written there goes straight through
		/// the pointer. pcDDOMove carries the matching count.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DDS_OverrideControlDrag([In][MarshalAs(UnmanagedType.IUnknown)] ref object rgpDDO, [In] int cDDO, [In] int eEventContext, [MarshalAs(UnmanagedType.IUnknown)] out object ppDataObj, [MarshalAs(UnmanagedType.IUnknown)] out object ppDragSource, [Out] IntPtr prgpDDOMove, out int pcDDOMove, out int pfNotifyDragInDiagram, out int pfDoRubberBanding);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DDS_NotifyEndControlPasting([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In] int eEventContext);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DDS_RequestControlPaste([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In][MarshalAs(UnmanagedType.IUnknown)] object pDDO, [In] int eEventContext, [In] int x, [In] int y);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DDS_NotifyStartControlPasting([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In] int eEventContext);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void NotifySelectionChange([In][MarshalAs(UnmanagedType.IUnknown)] object pDDO, [In] bool fSelected);

		/// <summary>
		/// pNewZoom is passed in and out, so the callee can replace the value the caller supplied.
		/// Zoom is input only.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DDS_Zoom([In][Out] ref short pNewZoom, [In] short Zoom);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void NotifySelectionChangesComplete();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DDS_NotifyDragVisualization([In][MarshalAs(UnmanagedType.IUnknown)] object pDataObject, [In] int grfKeyState, [In] int x, [In] int y, [In] int fShow);
	}
}
