/*
 * Names three rowset states; QERowsetOpen is 0, so default(QERowsetStateEnum) reads as Open, not
 * Closed.
 */
using System;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[Guid("4B5A1511-32B0-11D4-AAA2-00902741F1FC")]
	public enum QERowsetStateEnum
	{
		QERowsetOpen = 0,
		QERowsetClosed = 1,
		QERowsetOpening = 2
	}
}
