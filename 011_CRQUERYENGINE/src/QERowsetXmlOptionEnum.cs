/*
 * Option bits for QERowsetClass.WriteXml; Default is 0 and each other member is one distinct bit,
 * so IncludeSchema|IncludeData = 3 keeps both.
 */
using System;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[Guid("5B2FD679-F9AE-4BB7-882B-DD5F2AC1ACDE")]
	public enum QERowsetXmlOptionEnum
	{
		QERowsetXml_Default = 0,
		QERowsetXml_IncludeSchema = 1,
		QERowsetXml_IncludeData = 2,
		QERowsetXml_IncludeRowNumbers = 4,
		QERowsetXml_IncludeChildRowsets = 8
	}
}
