/*
 * Declares a delegate, hidden from COM, with the same parameters as
 * IPhonebookNotify.ContactDeleted.
 */
using System.Runtime.InteropServices;
using Microsoft.Win32;
namespace PhonebookAdapterDS3
{
	[ComVisible(false)]
	public delegate void IPhonebookNotify_ContactDeletedEventHandler([In] PhysicalMem PhysicalMemory, [In] LogicalMem LogicalMemory, [In] int Location);
}
