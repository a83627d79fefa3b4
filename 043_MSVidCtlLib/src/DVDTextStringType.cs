/*
 * Classifies the kinds of text strings a DVD carries, grouped in value ranges: structure levels
 * 1-5, streams 16-18, channel 32, general 48-49, titles 56-63, Sub_ titles 64-71, Orig_ titles
 * 72-79 and other 80-82.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region DVDTextStringType Enum

	public enum DVDTextStringType
	{
		dvdStruct_Volume = 1, // = { 1 }
		dvdStruct_Title = 2, // = { 2 }
		dvdStruct_ParentalID = 3, // = { 3 }
		dvdStruct_PartOfTitle = 4, // = { 4 }
		dvdStruct_Cell = 5, // = { 5 }
		/// <summary>
		/// The gaps between groups, such as 6 to 15 and 19 to 31, have no names, so a value from
		/// outside may fall between members.
		/// </summary>
		dvdStream_Audio = 16, // = { 16 }
		dvdStream_Subpicture = 17, // = { 17 }
		dvdStream_Angle = 18, // = { 18 }
		dvdChannel_Audio = 32, // = { 32 }
		dvdGeneral_Name = 48, // = { 48 }
		dvdGeneral_Comments = 49, // = { 49 }
		/// <summary>
		/// Title kinds repeat at fixed offsets: adding 8 gives the Sub_ form and 16 the Orig_ form,
		/// e.g. dvdTitle_Movie 57 + 8 = 65 = dvdTitle_Sub_Movie and 57 + 16 = 73 =
		/// dvdTitle_Orig_Movie.
		/// </summary>
		dvdTitle_Series = 56, // = { 56 }
		dvdTitle_Movie = 57, // = { 57 }
		dvdTitle_Video = 58, // = { 58 }
		dvdTitle_Album = 59, // = { 59 }
		dvdTitle_Song = 60, // = { 60 }
		/// <summary>
		/// Other takes the last slot of each eight-value block (63, 71, 79), leaving 61-62, 69-70
		/// and 77-78 unnamed.
		/// </summary>
		dvdTitle_Other = 63, // = { 63 }
		dvdTitle_Sub_Series = 64, // = { 64 }
		dvdTitle_Sub_Movie = 65, // = { 65 }
		dvdTitle_Sub_Video = 66, // = { 66 }
		dvdTitle_Sub_Album = 67, // = { 67 }
		dvdTitle_Sub_Song = 68, // = { 68 }
		dvdTitle_Sub_Other = 71, // = { 71 }
		dvdTitle_Orig_Series = 72, // = { 72 }
		dvdTitle_Orig_Movie = 73, // = { 73 }
		dvdTitle_Orig_Video = 74, // = { 74 }
		dvdTitle_Orig_Album = 75, // = { 75 }
		dvdTitle_Orig_Song = 76, // = { 76 }
		dvdTitle_Orig_Other = 79, // = { 79 }
		dvdOther_Scene = 80, // = { 80 }
		dvdOther_Cut = 81, // = { 81 }
		dvdOther_Take = 82, // = { 82 }
	}
	#endregion
	

}
