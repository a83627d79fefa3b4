/*
 * Option bits for search operations that combine with |; for example, ssIgnoreGUI | ssShowDialog
 * gives 5.
 */
using System;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("B1AA919F-A9C3-42A1-8456-32202AB04DB6")]


	public enum OperationFlagsEnum


	{
		ssIgnoreGUI = 1,
		ssWaitFinish = 2,
		ssShowDialog = 4,
	}
}
