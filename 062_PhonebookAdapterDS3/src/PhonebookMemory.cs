/*
 * Numbers the stores that IPhonebook and IPhonebook2 pass over COM.
 */
using System;
using System.Runtime.InteropServices;
using Microsoft.Win32;
namespace PhonebookAdapterDS3
{
	[Guid("D5A65F30-D7A5-11D1-99A5-0060979AC1B6")]
	public enum PhonebookMemory
	{
		MEMORY_ME = 2,
		MEMORY_SIM,
		MEMORY_FDN,
		/// <summary>
		/// Each member without a value takes the previous member plus one, so MEMORY_MSISDN 5 makes
		/// MEMORY_EMERGENCY 6, and MEMORY_DIALED 7 makes RECEIVED 8.
		/// </summary>
		MEMORY_SDN = 10,
		MEMORY_MSISDN = 5,
		MEMORY_EMERGENCY,
		MEMORY_VOICEBOX = 11,
		MEMORY_DIALED = 7,
		MEMORY_RECEIVED,
		MEMORY_MISSED,
		MEMORY_DEFAULT = 1
	}
}
