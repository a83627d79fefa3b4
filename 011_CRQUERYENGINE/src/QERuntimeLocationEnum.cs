/*
 * Runtime locations: Client 1 and Server 2, with Unknown at 0, so a default value names neither
 * side.
 */
using System;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[Guid("141363C1-4EC7-11D4-AAB2-00902741F1FC")]
	public enum QERuntimeLocationEnum
	{
		QERuntimeLocation_Unknown = 0,
		QERuntimeLocation_Client = 1,
		QERuntimeLocation_Server = 2
	}
}
