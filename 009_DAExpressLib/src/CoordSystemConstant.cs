/*
 * Declares a COM enumeration, identified by its Guid attribute, that names the two
 * coordinate-system handedness choices.
 */
using System;
using System.Runtime.InteropServices;
using DirectAnimation;
namespace DAExpressLib
{


	///*************************************************************************
	///
	/// Enum:
	///      CoordSystemConstant
	///
	/// Purpose:
	///      Enumerated constants for the DirectAnimation control
	///
	///*************************************************************************
	[Guid("753E5420-D7B8-11D0-89D5-00A0C90833E6")]
	public enum CoordSystemConstant
	{
		/// <summary>
		/// Values are implicit, so LeftHanded is 0 and RightHanded is 1.
		/// </summary>
		LeftHanded,
		RightHanded,
	}
}
