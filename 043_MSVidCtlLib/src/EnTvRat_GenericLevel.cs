/*
 * Gives a rating level as 0 to 7; TvRat_kLevels equals the count of those levels, 8, and
 * TvRat_LevelDontKnow uses 255, outside that range, for an unknown level.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region EnTvRat_GenericLevel Enum

	public enum EnTvRat_GenericLevel
	{
		TvRat_0 = 0, // = { 0 }
		TvRat_1 = 1, // = { 1 }
		TvRat_2 = 2, // = { 2 }
		TvRat_3 = 3, // = { 3 }
		TvRat_4 = 4, // = { 4 }
		TvRat_5 = 5, // = { 5 }
		TvRat_6 = 6, // = { 6 }
		TvRat_7 = 7, // = { 7 }
		/// <summary>
		/// A loop from TvRat_0 while below TvRat_kLevels visits exactly the eight levels and never
		/// reaches 255.
		/// </summary>
		TvRat_kLevels = 8, // = { 8 }
		TvRat_LevelDontKnow = 255, // = { 255 }
	}
	#endregion
	

}
