/*
 * Server function attributes: Default is 0 and the rest are the single bits 1 to 16, so
 * HasKeyword|NoParentheses = 5 holds both.
 */
using System;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[Guid("8C2BAE51-32A6-11D4-AAA2-00902741F1FC")]
	public enum QEServerFunctionAttributeEnum
	{
		QEServerFn_Default = 0,
		QEServerFn_HasKeyword = 1,
		QEServerFn_IsFromOdbc = 2,
		QEServerFn_NoParentheses = 4,
		QEServerFn_InfiniteParams = 8,
		QEServerFn_Overloaded = 16
	}
}
