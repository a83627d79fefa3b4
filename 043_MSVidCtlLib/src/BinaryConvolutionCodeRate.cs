/*
 * Enumerates binary convolution code rates as integers: -1 for not set, 0 for not defined, the
 * fractions 1/2 to 7/8 as 1 to 8, and BDA_BCC_RATE_MAX at 9, one past the last rate.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region BinaryConvolutionCodeRate Enum

	public enum BinaryConvolutionCodeRate
	{
		BDA_BCC_RATE_NOT_SET = -1, // = { -1 }
		BDA_BCC_RATE_NOT_DEFINED = 0, // = { 0 }
		BDA_BCC_RATE_1_2 = 1, // = { 1 }
		BDA_BCC_RATE_2_3 = 2, // = { 2 }
		BDA_BCC_RATE_3_4 = 3, // = { 3 }
		/// <summary>
		/// Values follow list order, not size: 3/5 (4) is below 3/4 (3), and 5/11 (7) is below 5/6
		/// (6), so comparing two values does not compare the rates they name.
		/// </summary>
		BDA_BCC_RATE_3_5 = 4, // = { 4 }
		BDA_BCC_RATE_4_5 = 5, // = { 5 }
		BDA_BCC_RATE_5_6 = 6, // = { 6 }
		BDA_BCC_RATE_5_11 = 7, // = { 7 }
		BDA_BCC_RATE_7_8 = 8, // = { 8 }
		BDA_BCC_RATE_MAX = 9, // = { 9 }
	}
	#endregion
	

}
