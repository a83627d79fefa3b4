/*
 * Declares a COM summary field, made by QESessionClass.CreateSummaryField, that implements
 * IQEPersist, so PrepareToSave and SaveObject hand their int saveStateCookie to the COM object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[Guid("882CF9C6-429B-11D4-BF2A-00609708411E")]
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	public class QESummaryFieldClass : IQESummaryField, QESummaryField, IQEPersist
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PrepareToSave([In] int saveStateCookie);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SaveObject([In] int saveStateCookie);
	}
}
