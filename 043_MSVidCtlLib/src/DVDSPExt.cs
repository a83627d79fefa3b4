/*
 * Describes a DVD subpicture stream's extension: not specified, forced, or one of three groups
 * (caption, CC, director comments), each with normal, big and children variants.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region DVDSPExt Enum

	public enum DVDSPExt
	{
		dvdSPExt_NotSpecified = 0, // = { 0 }
		dvdSPExt_Caption_Normal = 1, // = { 1 }
		dvdSPExt_Caption_Big = 2, // = { 2 }
		dvdSPExt_Caption_Children = 3, // = { 3 }
		/// <summary>
		/// Each group's variants take consecutive values (1-3, 5-7, 13-15); 4, 8 and 10 to 12 have
		/// no names.
		/// </summary>
		dvdSPExt_CC_Normal = 5, // = { 5 }
		dvdSPExt_CC_Big = 6, // = { 6 }
		dvdSPExt_CC_Children = 7, // = { 7 }
		dvdSPExt_Forced = 9, // = { 9 }
		dvdSPExt_DirectorComments_Normal = 13, // = { 13 }
		dvdSPExt_DirectorComments_Big = 14, // = { 14 }
		dvdSPExt_DirectorComments_Children = 15, // = { 15 }
	}
	#endregion
	

}
