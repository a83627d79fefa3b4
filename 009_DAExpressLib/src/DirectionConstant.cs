using System;
using System.Runtime.InteropServices;
using DirectAnimation;
namespace DAExpressLib
{

	///*************************************************************************
	///
	/// Enum:
	///      DirectionConstant
	///
	/// Purpose:
	///      Enumerated constants for the DirectAnimation control
	///
	///*************************************************************************
	[Guid("572F8951-D49A-11D0-89D3-00A0C90833E6")]
	public enum DirectionConstant
	{
		/// <summary>
		/// Forward is 0 and Backward is 1; reordering these members would change the values sent
		/// through COM.
		/// </summary>
		Forward,
		Backward,
	}
}
