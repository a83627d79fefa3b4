/*
 * Formats 0 to 2 sit in the low bits, and the other three members are bits 16 to 18, so
 * Xml|CompressData = 65538 and 65538 & 0xFFFF = 2 recovers Xml.
 */
using System;
using System.Runtime.InteropServices;

namespace CRQUERYENGINE
{
	[Guid("741A08D1-9F0E-11D4-AACA-00D0B75DB31F")]
	public enum QESaveFormatEnum
	{
		QESaveFormat_Default = 0,
		QESaveFormat_Tslv = 1,
		QESaveFormat_Xml = 2,
		QESaveFormat_CompressData = 65536,
		QESaveFormat_EncryptData = 131072,
		QESaveFormat_Base64Encode = 262144
	}
}
