/*
 * Identifies the rating system a rating belongs to, as 0 to 7; TvRat_kSystems equals that count,
 * 8, and TvRat_SystemDontKnow uses 255 for an unknown system.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region EnTvRat_System Enum

	public enum EnTvRat_System
	{
		MPAA = 0, // = { 0 }
		US_TV = 1, // = { 1 }
		Canadian_English = 2, // = { 2 }
		Canadian_French = 3, // = { 3 }
		/// <summary>
		/// Reserved4 through Reserved7 carry no described meaning but still occupy slots, keeping
		/// the count at eight.
		/// </summary>
		Reserved4 = 4, // = { 4 }
		System5 = 5, // = { 5 }
		System6 = 6, // = { 6 }
		Reserved7 = 7, // = { 7 }
		TvRat_kSystems = 8, // = { 8 }
		TvRat_SystemDontKnow = 255, // = { 255 }
	}
	#endregion
	

}
