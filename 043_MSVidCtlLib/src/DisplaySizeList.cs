/*
 * Lists the sizes the video display can take, relative to the source or the screen; dslDefaultSize
 * and dslSourceSize share 0, so they are one value.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region DisplaySizeList Enum

	public enum DisplaySizeList
	{
		dslDefaultSize = 0, // = { 0 }
		/// <summary>
		/// Because both names equal 0, ToString on 0 may return either, and a switch cannot list
		/// both as separate cases.
		/// </summary>
		dslSourceSize = 0, // = { 0 }
		dslHalfSourceSize = 1, // = { 1 }
		dslDoubleSourceSize = 2, // = { 2 }
		dslFullScreen = 3, // = { 3 }
		dslHalfScreen = 4, // = { 4 }
		dslQuarterScreen = 5, // = { 5 }
		dslSixteenthScreen = 6, // = { 6 }
	}
	#endregion
	

}
