/*
 * Declares a COM rowset class whose methods are all extern with InternalCall, so each call goes
 * straight to the COM object named by the class Guid and no body runs in C#. Besides the rowset
 * and hierarchy interfaces, it raises the events of _IQERowsetEvents through ComSourceInterfaces.
 * Cursor moves, Cancel and Close act on state the COM object keeps. BuildTableForRowset and
 * Encapsulate turn the rowset into a QETable or into a VARIANT in a chosen QESaveFormatEnum.
 * AttachChildRowset links a second QERowset to this one through a QELinkNode.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("210D380F-32A9-11D4-AAA2-00902741F1FC")]
	[ComImport]
	[ComSourceInterfaces("CRQUERYENGINE._IQERowsetEvents\0\0")]
	public partial class QERowsetClass : IQERowset, QERowset, _IQERowsetEvents_Event, IQERowsetHierarchy
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Cancel();
		/// <summary>
		/// The Move methods take no arguments and return nothing, so the position they change lives
		/// inside the COM object and is shared by every later call on the same instance.
		/// </summary>
		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void MoveFirst();
		[DispId(4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void MoveNext();
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void MovePrevious();
		[DispId(6)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void MoveLast();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(17)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern QETable BuildTableForRowset();
		/// <summary>
		/// When trailing arguments are left out, the compiler fills in overwriteExistingFile true,
		/// xmlOptions QERowsetXml_Default (0) and nRows 0; xmlOptions is a QERowsetXmlOptionEnum,
		/// whose members are single bits.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(19)]
		public virtual extern void WriteXml([In][MarshalAs(UnmanagedType.BStr)] string xmlFileName, [In] bool overwriteExistingFile = true, [In] QERowsetXmlOptionEnum xmlOptions = QERowsetXmlOptionEnum.QERowsetXml_Default, [In] int nRows = 0);
		[DispId(20)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Close();
		/// <summary>
		/// vtDestination is Optional, so leaving it out passes Type.Missing as the VARIANT;
		/// saveFormat has no default and must always be given, and the result comes back as a
		/// VARIANT.
		/// </summary>
		[DispId(21)]
		[return: MarshalAs(UnmanagedType.Struct)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern object Encapsulate([In][Optional][MarshalAs(UnmanagedType.Struct)] object vtDestination, [In] QESaveFormatEnum saveFormat, [In] int nRowsToEncapsulate = 0, [In] QEEncapsulateRowsetOptionEnum encapOptions = QEEncapsulateRowsetOptionEnum.QEEncapsulateRowset_Default);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Invalidate();
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void UseNullRecord();
		/// <summary>
		/// The QELinkNode can come from QESessionClass.CreateLinkNode, and the child is any
		/// QERowset, such as one returned by a BuildSchemaRowset call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void AttachChildRowset([In][MarshalAs(UnmanagedType.Interface)] QERowset pRowset, [In][MarshalAs(UnmanagedType.Interface)] QELinkNode pLinkNode);
	}
}
