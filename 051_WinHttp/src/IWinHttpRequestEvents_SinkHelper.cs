/*
 * Receives the request object's event callbacks and forwards each one to the matching delegate
 * field when that field is set. A callback whose field is null is dropped silently, so a
 * subscriber must assign the field before events fire.
 */
namespace WinHttp;
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

[ClassInterface(ClassInterfaceType.None)]
public sealed class IWinHttpRequestEvents_SinkHelper : IWinHttpRequestEvents
{
	/// <summary>
	/// Set to 0 by the constructor; nothing in this class reads or changes it afterward.
	/// </summary>
	public int m_dwCookie;

	public IWinHttpRequestEvents_OnErrorEventHandler m_OnErrorDelegate;

	public IWinHttpRequestEvents_OnResponseFinishedEventHandler m_OnResponseFinishedDelegate;

	public IWinHttpRequestEvents_OnResponseDataAvailableEventHandler m_OnResponseDataAvailableDelegate;

	public IWinHttpRequestEvents_OnResponseStartEventHandler m_OnResponseStartDelegate;

	/// <summary>
	/// The constructor is internal, so only code in this assembly can create a sink.
	/// </summary>
	internal IWinHttpRequestEvents_SinkHelper()
	{
		m_dwCookie = 0;
		m_OnErrorDelegate = null;
		m_OnResponseFinishedDelegate = null;
		m_OnResponseDataAvailableDelegate = null;
		m_OnResponseStartDelegate = null;
	}

	public void OnError(int errorNumber, string errorDescription)
	{
		if (m_OnErrorDelegate != null)
		{
			m_OnErrorDelegate(errorNumber, errorDescription);
		}
	}

	public void OnResponseFinished()
	{
		if (m_OnResponseFinishedDelegate != null)
		{
			m_OnResponseFinishedDelegate();
		}
	}

	/// <summary>
	/// Passing data by reference lets a replacement array from the handler flow back to the caller
	/// of this method.
	/// </summary>
	public void OnResponseDataAvailable(ref Array data)
	{
		if (m_OnResponseDataAvailableDelegate != null)
		{
			m_OnResponseDataAvailableDelegate(ref data);
		}
	}

	public void OnResponseStart(int status, string contentType)
	{
		if (m_OnResponseStartDelegate != null)
		{
			m_OnResponseStartDelegate(status, contentType);
		}
	}
}
