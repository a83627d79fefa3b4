/*
 * An event sink for the static date-time control that forwards no events and stores only a public
 * cookie value, which starts at 0.
 */
using System;using System.Diagnostics;using System.Runtime.InteropServices;using System.Runtime.CompilerServices;namespace LDDATETIMELib {
[ClassInterface(ClassInterfaceType.None)]public sealed class _DLDStaticDateTimeEvents_SinkHelper : _DLDStaticDateTimeEvents {
public int m_dwCookie;
internal _DLDStaticDateTimeEvents_SinkHelper() {m_dwCookie = 0;
}
}
}
