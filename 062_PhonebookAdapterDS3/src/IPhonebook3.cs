/*
 * Declares a separate COM phonebook interface, not derived from IPhonebook, that addresses entries
 * by a PhysicalMem and LogicalMem pair instead of a single PhonebookMemory. It adds search, memory
 * availability, event listening control, call counter resets and a recovery setting. Its slot
 * order begins with GetLastError, so members must not be reordered.
 */
using System;
using System.Runtime.InteropServices;
using Microsoft.Win32;
namespace PhonebookAdapterDS3
{
	[TypeLibType(TypeLibTypeFlags.FOleAutomation)]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	[Guid("24E2A501-C2A2-11D3-AA8F-0004AC969B31")]
	[ComImport]
	public interface IPhonebook3
	{
		EltenorAdapterError GetLastError();

		/// <summary>
		/// Location is passed in both directions, so the object can write back a location together
		/// with the contact it finds by mode, key and string.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		IContact2 GetContact([In] SearchMode SearchMode, [In] SearchKey SearchKey, [In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In][Out] ref int Location, [In][MarshalAs(UnmanagedType.BStr)] string searchString);

		void SetContact([In][Out] ref int Location, [In][MarshalAs(UnmanagedType.Interface)] IContact2 pContact);

		void DeleteContact([In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In] int Location);

		void GetSpeedDial([In] int key, [In][Out] ref PhysicalMem PhysicalMemory, [In][Out] ref LogicalMem LogicalMemory, [In][Out] ref int pLocation);

		void SetSpeedDial([In] int key, [In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In] int Location);

		/// <summary>
		/// This method uses out instead of ref, so the caller needs no initial value.
		/// </summary>
		void GetMemoryInUse(out PhysicalMem PhysicalMemory);

		void SetMemoryInUse([In] PhysicalMem PhysicalMemory);

		void GetMemoryCaps([In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In][Out] ref int pMaxAmount, [In][Out] ref int pFull, [In][Out] ref int pFractation);

		[return: MarshalAs(UnmanagedType.Interface)]
		ICallerGroup2 GetCallerGroup([In] int group);

		void SetCallerGroup([In][MarshalAs(UnmanagedType.Interface)] ICallerGroup2 pCallerGroup);

		[return: MarshalAs(UnmanagedType.Interface)]
		IContact2 CreateContact();

		bool IsMemoryAvailable([In] LogicalMem LogicalMemory);

		void StartListeningEvents();

		void StopListeningEvents();

		void ResetCallCounters([In] bool ResetLCS, [In] bool ResetMCS, [In] bool ResetRCS);

		void SetRecoveryAction([In] RecoveryAction recAction);
	}
}
