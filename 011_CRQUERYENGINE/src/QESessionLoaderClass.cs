/*
 * Declares the COM session loader made by QESessionClass.CreateSessionLoader. Load takes a
 * QESaveFormatEnum and LoadFinished takes nothing. GetObjectForSaveID maps an int ID, of the kind
 * QESessionSaverClass returns, to an object marshaled as IUnknown, which the caller must cast to
 * the interface it needs.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[ClassInterface(ClassInterfaceType.None)]
	[Guid("D1467026-9ECD-11D4-AACA-00D0B75DB31F")]
	[ComImport]
	public class QESessionLoaderClass : IQESessionLoader, QESessionLoader
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(4)]
		public virtual extern void Load([In] QESaveFormatEnum dataFormat);
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void LoadFinished();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(6)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		public virtual extern object GetObjectForSaveID([In] int saveID);
	}
}
