/*
 * Declares a COM sort field that implements IQEPersist: PrepareToSave and SaveObject each pass
 * their int saveStateCookie straight to the COM object, and QESortFieldsClass.Item returns these
 * objects.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[Guid("9E69AB41-3A10-11D4-BF2A-00609708411E")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComImport]
	public class QESortFieldClass : IQESortField, QESortField, IQEPersist
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PrepareToSave([In] int saveStateCookie);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SaveObject([In] int saveStateCookie);
	}
}
