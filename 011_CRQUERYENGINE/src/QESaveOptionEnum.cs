/*
 * Options for QESessionSaverClass.Save, whose saveOptions parameter defaults to QESave_Default
 * (0).
 */
using System;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[Guid("A98564A1-9982-11D4-AACA-00D0B75DB31F")]
	public enum QESaveOptionEnum
	{
		QESave_Default = 0,
		QESave_CompleteTableInfo = 1
	}
}
