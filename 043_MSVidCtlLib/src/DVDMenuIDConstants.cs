/*
 * Identifies which DVD menu to show; values start at 2, so 0 and 1 name no menu and
 * default(DVDMenuIDConstants) is not one of the members.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region DVDMenuIDConstants Enum

	public enum DVDMenuIDConstants
	{
		dvdMenu_Title = 2, // = { 2 }
		dvdMenu_Root = 3, // = { 3 }
		dvdMenu_Subpicture = 4, // = { 4 }
		dvdMenu_Audio = 5, // = { 5 }
		dvdMenu_Angle = 6, // = { 6 }
		dvdMenu_Chapter = 7, // = { 7 }
	}
	#endregion
	

}
