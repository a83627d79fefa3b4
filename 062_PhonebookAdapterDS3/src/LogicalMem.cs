/*
 * Numbers the logical stores that IPhonebook3 and IPhonebookNotify pair with PhysicalMem.
 */
using System;
using System.Runtime.InteropServices;
using Microsoft.Win32;
namespace PhonebookAdapterDS3
{
	[Guid("03A26DE0-C828-11D3-AA8F-0004AC969B31")]
	public enum LogicalMem
	{
		/// <summary>
		/// No member sets a value, so members run from 0 to 25 in order, with LOG_MEM_ADN as 6;
		/// inserting or moving a member renumbers all later ones.
		/// </summary>
		LOG_MEM_UNKNOWN,
		LOG_MEM_LCS,
		LOG_MEM_MCS,
		LOG_MEM_RCS,
		LOG_MEM_NP,
		LOG_MEM_PD,
		LOG_MEM_ADN,
		LOG_MEM_FDN,
		LOG_MEM_OWN_NBR,
		LOG_MEM_VMBX,
		LOG_MEM_TMP,
		LOG_MEM_WAKE_UP_MSG,
		LOG_MEM_SDN,
		LOG_MEM_EMERGENCY,
		LOG_MEM_SPEED_DIAL,
		LOG_MEM_MOST_CALL,
		LOG_MEM_CLI_GRP_LST,
		LOG_MEM_HEAD_SET,
		LOG_MEM_DIAL_LOCK,
		LOG_MEM_VMBX_SIM,
		LOG_MEM_DIRECT_NBRS,
		LOG_MEM_DEFAULT,
		LOG_MEM_ALL,
		LOG_MEM_COMB,
		LOG_MEM_SMSDL_GROUP_INFO,
		LOG_MEM_OWN_NBR_SIM
	}
}
