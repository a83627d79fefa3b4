/*
 * Field that SortResults orders by; values run from 0 to 8 and are single choices, not bits, with
 * stUnknown as the default.
 */
using System;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("7F02D7CE-35DA-4062-BEDA-55BD11BC367C")]


	public enum ResultsSortTypeEnum


	{
		stUnknown = 0,
		stScore = 1,
		stTitle = 2,
		stAddress = 3,
		stDateFound = 4,
		stState = 5,
		stHitCount = 6,
		stDateVisited = 7,
		stSearchEngines = 8,
	}
}
