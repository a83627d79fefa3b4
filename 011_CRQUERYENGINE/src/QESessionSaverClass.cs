/*
 * Declares the COM session saver made by QESessionClass.CreateSessionSaver. Save takes the objects
 * to save as one VARIANT, SaveFinished takes nothing, and GetSaveIDForObject returns the int ID
 * for an object passed as IUnknown.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("D1467028-9ECD-11D4-AACA-00D0B75DB31F")]
	[ComImport]
	public class QESessionSaverClass : IQESessionSaver, QESessionSaver
	{
		/// <summary>
		/// saveFormat must be given, while saveOptions falls back to QESave_Default (0) when
		/// omitted.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(3)]
		public virtual extern void Save([In][MarshalAs(UnmanagedType.Struct)] object objectsToSave, [In] QESaveFormatEnum saveFormat, [In] QESaveOptionEnum saveOptions = QESaveOptionEnum.QESave_Default);
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		public virtual extern void SaveFinished();
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int GetSaveIDForObject([In][MarshalAs(UnmanagedType.IUnknown)] object pObject);
	}
}
