/*
 * An event sink for the time control. Each _DLDTimeEvents call goes to its stored delegate:
 * TimeChanged to m_TimeChangedDelegate and InvalidTime to m_InvalidTimeDelegate.
 */
using System;using System.Diagnostics;using System.Runtime.InteropServices;using System.Runtime.CompilerServices;namespace LDDATETIMELib {
[ClassInterface(ClassInterfaceType.None)]public sealed class _DLDTimeEvents_SinkHelper : _DLDTimeEvents {
public _DLDTimeEvents_TimeChangedEventHandler m_TimeChangedDelegate;
public int m_dwCookie;
public void TimeChanged(){unchecked {if(m_TimeChangedDelegate!=null){m_TimeChangedDelegate();return;}}}
public _DLDTimeEvents_InvalidTimeEventHandler m_InvalidTimeDelegate;
/// <summary>
/// When the delegate is null, the call does nothing.
/// </summary>
public void InvalidTime(){unchecked {if(m_InvalidTimeDelegate!=null){m_InvalidTimeDelegate();return;}}}
internal _DLDTimeEvents_SinkHelper() {m_dwCookie = 0;
m_TimeChangedDelegate = null;
m_InvalidTimeDelegate = null;}}
}
