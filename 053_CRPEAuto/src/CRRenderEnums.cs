using System;

namespace CRPEAuto
{
	// The values are those of the same enumerations in the report designer's library; the code
	// gives no Guid for them here.
	public enum CRHTMLPageStyle
	{
		crPlainPageStyle = 0,
		crToolbarPageStyle = 1,
		crFramePageStyle = 2,
		crToolbarAtTopPageStyle = 3,
		crToolbarAtBottomPageStyle = 4
	}

	public enum CRHTMLToolbarStyle
	{
		crToolbarRefreshButton = 1,
		crToolbarSearchBox = 2
	}

	public enum CRRenderResultType
	{
		crUISafeArrayType = 8209,
		crBSTRType = 8
	}

	public enum CRReportKind
	{
		crColumnarReport = 1,
		crLabelReport = 2,
		crMulColumnReport = 3
	}
}
