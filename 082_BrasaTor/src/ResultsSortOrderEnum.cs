/*
 * Sort direction for SortResults; soAscending is 0, so it is the default value.
 */
using System;
using System.Runtime.InteropServices;

namespace BrasaTor
{
	[Guid("D97D2754-4EAE-4171-B44E-776F38D73533")]


	public enum ResultsSortOrderEnum


	{
		soAscending = 0,
		soDescending = 1,
	}
}
