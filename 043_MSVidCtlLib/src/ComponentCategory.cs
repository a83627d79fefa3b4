/*
 * Classifies the kind of data a component carries, read through IComponentType.Category: -1 means
 * not set and 0 a kind other than video, audio, text or data.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region ComponentCategory Enum

	public enum ComponentCategory
	{
		CategoryNotSet = -1, // = { -1 }
		CategoryOther = 0, // = { 0 }
		CategoryVideo = 1, // = { 1 }
		CategoryAudio = 2, // = { 2 }
		CategoryText = 3, // = { 3 }
		CategoryData = 4, // = { 4 }
	}
	#endregion
	

}
