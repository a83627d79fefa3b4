/*
 * Summary operations numbered 0 to 10 are consecutive values rather than bits, so OR-ing two gives
 * another member: Sum|Average = 1|2 = 3 = Max.
 */
using System;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[Guid("7842CDD1-32AC-11D4-AAA2-00902741F1FC")]
	public enum QESummaryOpTypeEnum
	{
		QESummaryOp_None = 0,
		QESummaryOp_Sum = 1,
		QESummaryOp_Average = 2,
		QESummaryOp_Max = 3,
		QESummaryOp_Min = 4,
		QESummaryOp_Count = 5,
		QESummaryOp_DistinctCount = 6,
		QESummaryOp_StandardDev = 7,
		QESummaryOp_PopStandardDev = 8,
		QESummaryOp_Variance = 9,
		QESummaryOp_PopVariance = 10
	}
}
