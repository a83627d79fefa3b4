/*
 * Extends the phonebook COM interface with device identification and security-code entry while
 * keeping every IPhonebook call. COM interop does not put inherited members into a derived
 * interface's vtable, so each IPhonebook member is declared again with new, in the same order,
 * ahead of the two added methods.
 */
using System;
using System.Runtime.InteropServices;
using Microsoft.Win32;
namespace PhonebookAdapterDS3
{
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	[ComImport]
	[Guid("C57538D0-D2F1-11D2-9A5E-0060979AC1B6")]
	[TypeLibType(TypeLibTypeFlags.FOleAutomation)]
	public interface IPhonebook2 : IPhonebook
	{
		[return: MarshalAs(UnmanagedType.Interface)]
		new IContact GetContact([In] PhonebookMemory Memory, [In] int Location);

		new void SetContact([In] int Location, [In][MarshalAs(UnmanagedType.Interface)] IContact pContact);

		new void DeleteContact([In] PhonebookMemory Memory, [In] int Location);

		new void GetSpeedDial([In] int key, [In][Out] ref PhonebookMemory pMemory, [In][Out] ref int pLocation);

		new void SetSpeedDial([In] int key, [In] PhonebookMemory Memory, [In] int Location);

		new void GetMemoryInUse([In][Out] ref PhonebookMemory pMemory);

		new void SetMemoryInUse([In] PhonebookMemory Memory);

		new void GetSupportCaps([In][Out] ref bool pPhonebookEditable, [In][Out] ref bool pCallergroupsSupported, [In][Out] ref bool pSpeedDialAccess);

		new void GetMemoryCaps([In] PhonebookMemory Memory, [In][Out] ref int pTotal, [In][Out] ref int pFull, [In][Out] ref int pFree);

		new void GetEntryCaps([In] PhonebookMemory Memory, [In][Out] ref int pMaxNameLength, [In][Out] ref int pMaxNumberLength);

		[return: MarshalAs(UnmanagedType.Interface)]
		new ICallerGroup GetCallerGroup([In] int group);

		new void SetCallerGroup([In][MarshalAs(UnmanagedType.Interface)] ICallerGroup pCallerGroup);

		new EltenorAdapterError GetLastError();

		[return: MarshalAs(UnmanagedType.Interface)]
		new IContact CreateContact();

		/// <summary>
		/// Each of the four out parameters comes back as a BSTR, which the marshaler turns into a
		/// managed string, so the caller supplies no buffers.
		/// </summary>
		void GetDevIdentificationInfo([MarshalAs(UnmanagedType.BStr)] out string ppsIMEI, [MarshalAs(UnmanagedType.BStr)] out string ppsType, [MarshalAs(UnmanagedType.BStr)] out string ppsVerSW, [MarshalAs(UnmanagedType.BStr)] out string ppsVerHW);

		/// <summary>
		/// The code is sent as a BSTR and nothing is returned, so a failing HRESULT reaches the
		/// caller as a COMException.
		/// </summary>
		void EnterSecurityCode([In][MarshalAs(UnmanagedType.BStr)] string sCode);
	}
}
