/*
 * Managed wrapper for a licensed, creatable COM control. Its extern methods have no managed body
 * and are reached through COM by dispatch ID, and its events come from the _DExchngUIEvents source
 * interface.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace EXCHNGUILib
{
	[Guid("FF1C1AB8-C27D-11D1-8263-00A0C95C0756")]
	[ComImport]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces("EXCHNGUILib._DExchngUIEvents\0\0")]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FControl)]
	public class ExchngUIClass : _DExchngUI, ExchngUI, _DExchngUIEvents_Event
	{
		[DispId(5)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public virtual extern bool Load();

		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(6)]
		public virtual extern bool Store();

		/// <summary>
		/// DispId -552 is the standard OLE dispatch ID for showing an about box.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		[DispId(-552)]
		public virtual extern void AboutBox();
	}
}
