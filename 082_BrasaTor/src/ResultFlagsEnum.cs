/*
 * Result state bits: afNone is the empty set, and afValidated | afValid equals 3.
 */
using System;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("8FD0E006-200E-4B7C-B525-CB81A0BA559E")]


	public enum ResultFlagsEnum


	{
		afNone = 0,
		afValidated = 1,
		afValid = 2,
		afArchived = 4,
		afNew = 8,
	}
}
