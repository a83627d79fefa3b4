/*
 * Receives calls on the date control's event interface and forwards each one to the delegate
 * stored for that event. This lets managed handlers run when InvalidDate, DateChanged or
 * OutOfRange is raised.
 */
using System;using System.Diagnostics;using System.Runtime.InteropServices;using System.Runtime.CompilerServices;namespace LDDATETIMELib {
[ClassInterface(ClassInterfaceType.None)]public sealed class _DLDDateEvents_SinkHelper : _DLDDateEvents {
public _DLDDateEvents_OutOfRangeEventHandler m_OutOfRangeDelegate;
public int m_dwCookie;
/// <summary>
/// When no delegate is stored, the call returns without doing anything, so an event raised before a
/// handler is set is dropped.
/// </summary>
public void OutOfRange(){unchecked {if(m_OutOfRangeDelegate!=null){m_OutOfRangeDelegate();return;}}}
public _DLDDateEvents_DateChangedEventHandler m_DateChangedDelegate;
public void DateChanged(){unchecked {if(m_DateChangedDelegate!=null){m_DateChangedDelegate();return;}}}
public _DLDDateEvents_InvalidDateEventHandler m_InvalidDateDelegate;
public void InvalidDate(){unchecked {if(m_InvalidDateDelegate!=null){m_InvalidDateDelegate();return;}}}
internal _DLDDateEvents_SinkHelper() {m_dwCookie = 0;
m_OutOfRangeDelegate = null;
m_DateChangedDelegate = null;
m_InvalidDateDelegate = null;}}
}
