/*
 * Declares an IUnknown-based COM interface that .NET code uses to reach a native phonebook object.
 * Contacts and speed dials are addressed by a PhonebookMemory store and a location, and the
 * interface also offers capability queries, caller groups and an error query. The runtime binds
 * each call by its slot, so the member order here must match the native vtable.
 */
using System;
using System.Runtime.InteropServices;
using Microsoft.Win32;
namespace PhonebookAdapterDS3
{
	[Guid("FAB877D7-D79F-11D1-99A5-0060979AC1B6")]
	[TypeLibType(TypeLibTypeFlags.FOleAutomation)]
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface IPhonebook
	{
		[return: MarshalAs(UnmanagedType.Interface)]
		IContact GetContact([In] PhonebookMemory Memory, [In] int Location);

		void SetContact([In] int Location, [In][MarshalAs(UnmanagedType.Interface)] IContact pContact);

		void DeleteContact([In] PhonebookMemory Memory, [In] int Location);

		/// <summary>
		/// The ref pairs are marshaled in both directions, so callers must pass initialized values
		/// and then read the store and location that the object writes back.
		/// </summary>
		void GetSpeedDial([In] int key, [In][Out] ref PhonebookMemory pMemory, [In][Out] ref int pLocation);

		void SetSpeedDial([In] int key, [In] PhonebookMemory Memory, [In] int Location);

		void GetMemoryInUse([In][Out] ref PhonebookMemory pMemory);

		void SetMemoryInUse([In] PhonebookMemory Memory);

		void GetSupportCaps([In][Out] ref bool pPhonebookEditable, [In][Out] ref bool pCallergroupsSupported, [In][Out] ref bool pSpeedDialAccess);

		void GetMemoryCaps([In] PhonebookMemory Memory, [In][Out] ref int pTotal, [In][Out] ref int pFull, [In][Out] ref int pFree);

		void GetEntryCaps([In] PhonebookMemory Memory, [In][Out] ref int pMaxNameLength, [In][Out] ref int pMaxNumberLength);

		[return: MarshalAs(UnmanagedType.Interface)]
		ICallerGroup GetCallerGroup([In] int group);

		void SetCallerGroup([In][MarshalAs(UnmanagedType.Interface)] ICallerGroup pCallerGroup);

		EltenorAdapterError GetLastError();

		[return: MarshalAs(UnmanagedType.Interface)]
		IContact CreateContact();
	}
}
