/*
 * Declares a COM callback interface with one method each for an added, a deleted and a modified
 * contact, each receiving that entry's physical memory, logical memory and location.
 */
using System;
using System.Runtime.InteropServices;
using Microsoft.Win32;
namespace PhonebookAdapterDS3
{
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	[Guid("5FF5ADE0-C833-11D3-AA8F-0004AC969B31")]
	[TypeLibType(TypeLibTypeFlags.FOleAutomation)]
	public interface IPhonebookNotify
	{
		void ContactAdded([In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In] int Location);

		void ContactDeleted([In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In] int Location);

		void ContactModified([In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In] int Location);
	}
}
