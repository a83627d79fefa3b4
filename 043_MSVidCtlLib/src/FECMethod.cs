/*
 * Lists FEC methods by value: -1 not set, 0 not defined, 1 and 2 the two named methods, and
 * BDA_FEC_MAX at 3, one past the last.
 */
using System;
using System.Security;
using System.Diagnostics.CodeAnalysis;
using IComDataObject = System.Runtime.InteropServices.ComTypes.IDataObject;

namespace MSVidCtlLib {
	#region FECMethod Enum

	public enum FECMethod
	{
		BDA_FEC_METHOD_NOT_SET = -1, // = { -1 }
		BDA_FEC_METHOD_NOT_DEFINED = 0, // = { 0 }
		BDA_FEC_VITERBI = 1, // = { 1 }
		BDA_FEC_RS_204_188 = 2, // = { 2 }
		BDA_FEC_MAX = 3, // = { 3 }
	}
	#endregion
	

}
