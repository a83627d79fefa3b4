/*
 * Forwards IPathCtlEvents callbacks to optional delegates. The class implements the event
 * interface, and each callback method invokes the matching public delegate field when one is
 * assigned; otherwise the callback does nothing. The constructor is internal, so instances are
 * created only within this assembly. Each instance starts with no delegates and a zero cookie.
 * Outside code sets the public fields, and the callbacks only read the delegate fields.
 */
using System;
using System.Runtime.InteropServices;
namespace DAExpressLib
{


	///*************************************************************************
	///
	/// Class:
	///      IPathCtlEvents_SinkHelper
	///
	/// Purpose:
	///      IPathCtlEvents Sink Helper Class
	///
	///*************************************************************************
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IPathCtlEvents_SinkHelper : IPathCtlEvents
	{
		/// <summary>
		/// Set to zero by the constructor. It holds an integer cookie and is public so outside code
		/// can read and set it.
		/// </summary>
		public int m_dwCookie;

		/// <summary>
		/// Any of these delegate fields may be null, and then the matching callback is dropped. The
		/// marker handlers take a string, onseek takes a double, and the other three take no
		/// arguments.
		/// </summary>
		public IPathCtlEvents_onmarkerEventHandler m_onmarkerDelegate;
		public IPathCtlEvents_onplaymarkerEventHandler m_onplaymarkerDelegate;
		public IPathCtlEvents_onseekEventHandler m_onseekDelegate;
		public IPathCtlEvents_onpauseEventHandler m_onpauseDelegate;
		public IPathCtlEvents_onplayEventHandler m_onplayDelegate;
		public IPathCtlEvents_onstopEventHandler m_onstopDelegate;

		///*************************************************************************
		///
		/// Method:
		///      IPathCtlEvents_SinkHelper::IPathCtlEvents_SinkHelper
		///
		/// Purpose:
		///      Constructor
		///
		///*************************************************************************
		internal IPathCtlEvents_SinkHelper()
		{
			// Explicit initialisation; the fields would default to zero and null anyway.
			m_dwCookie = 0;

			m_onmarkerDelegate = null;
			m_onplaymarkerDelegate = null;
			m_onseekDelegate = null;
			m_onpauseDelegate = null;
			m_onplayDelegate = null;
			m_onstopDelegate = null;
		

		}

		///*************************************************************************
		///
		/// Method:
		///      IPathCtlEvents_SinkHelper::onmarker
		///
		/// Purpose:
		///      Event handler for onmarker
		///
		///*************************************************************************
		public void onmarker(String a)
		{
			// The null check turns an unassigned handler into a no-op rather than a
			// NullReferenceException reaching the caller of the callback.
			if (m_onmarkerDelegate != null)
			{
				m_onmarkerDelegate(a);
				return;
			}
		}

		///*************************************************************************
		///
		/// Method:
		///      IPathCtlEvents_SinkHelper::onplaymarker
		///
		/// Purpose:
		///      Event handler for onplaymarker
		///
		///*************************************************************************
		public void onplaymarker(String a)
		{
			// This follows the same pattern as onmarker: the string passed to the callback is
			// handed to the delegate unchanged.
			if (m_onplaymarkerDelegate != null)
			{
				m_onplaymarkerDelegate(a);
				return;
			}
		}

		///*************************************************************************
		///
		/// Method:
		///      IPathCtlEvents_SinkHelper::onseek
		///
		/// Purpose:
		///      Event handler for onseek
		///
		///*************************************************************************
		public void onseek(double a)
		{
			// The seek time arrives as a double and is forwarded as is.
			if (m_onseekDelegate != null)
			{
				m_onseekDelegate(a);
				return;
			}
		}

		///*************************************************************************
		///
		/// Method:
		///      IPathCtlEvents_SinkHelper::onpause
		///
		/// Purpose:
		///      Event handler for onpause
		///
		///*************************************************************************
		public void onpause()
		{
			// The parameterless notifications use the same check-then-invoke pattern, so a pause
			// with no handler assigned is ignored.
			if (m_onpauseDelegate != null)
			{
				m_onpauseDelegate();
				return;
			}
		}

		///*************************************************************************
		///
		/// Method:
		///      IPathCtlEvents_SinkHelper::onplay
		///
		/// Purpose:
		///      Event handler for onplay
		///
		///*************************************************************************
		public void onplay()
		{
			// A play notification with no handler assigned is ignored.
			if (m_onplayDelegate != null)
			{
				m_onplayDelegate();
				return;
			}
		}

		///*************************************************************************
		///
		/// Method:
		///      IPathCtlEvents_SinkHelper::onstop
		///
		/// Purpose:
		///      Event handler for onstop
		///
		///*************************************************************************
		public void onstop()
		{
			// A stop notification with no handler assigned is ignored.
			if (m_onstopDelegate != null)
			{
				m_onstopDelegate();
				return;
			}
		}

	}
}
