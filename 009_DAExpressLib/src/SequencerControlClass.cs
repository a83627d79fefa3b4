/*
 * Declares a creatable COM control that also implements IEnumerable, so managed code can walk it
 * with foreach. The enumerator itself is produced on the COM side and adapted through a custom
 * marshaler. Events are raised through the interface named in ComSourceInterfaces.
 */
using System.Collections;

namespace DAExpressLib
{
		
		
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.ComSourceInterfacesAttribute("DAExpressLib.IMMSeqMgrEvents\0\0")]
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FControl | System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
	[System.Runtime.InteropServices.GuidAttribute("B0A6BAE2-AAF0-11D0-A152-00A0C908DB96")]
	public partial class SequencerControlClass : IMMSeqMgr, SequencerControl, IMMSeqMgrEvents_Event, IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard DISPID_NEWENUM slot. EnumeratorToEnumVariantMarshaler wraps
		/// the COM IEnumVARIANT it returns as a managed IEnumerator, and FHidden keeps the member
		/// out of type-library browsers.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(-4)]
		[return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Custom" +
			"Marshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a" +
			"")]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern IEnumerator GetEnumerator();
		
		/// <summary>
		/// FRestricted hides this member from scripting and macro callers. Its three inputs pass
		/// through unchanged as two I4 integers and one R8 double.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void RelayEvent([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.I4)] int dispid, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.I4)] int lCookie, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.R8)] double dblSeekTime);
	}
}
