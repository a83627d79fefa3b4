/*
 * Implements ISMLNotify by passing each of its seven callbacks to a matching public delegate
 * field, so code that holds the sink hooks an event by assigning that field. Each method checks
 * its field for null and, when it is set, calls it with the same arguments, including ref ones,
 * then returns; with no delegate the call does nothing. The constructor starts every delegate
 * field null and the cookie at zero, so no callback reaches a handler until a field is assigned.
 */
using System;
using System.Runtime.InteropServices;

namespace CalleTro
{
	/// <summary>
	/// Provides a sink object for ISMLNotify event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class ISMLNotify_SinkHelper : ISMLNotify
	{
		/// <summary>
		/// These fields are read at the moment each callback runs, so assigning or clearing one
		/// takes effect from the next notification on.
		/// </summary>
		public ISMLNotify_PasswordNotifyEventHandler m_PasswordNotifyDelegate;
		public ISMLNotify_StatusNotifyEventHandler m_StatusNotifyDelegate;
		public ISMLNotify_ErrorInSMLProcessNotifyEventHandler m_ErrorInSMLProcessNotifyDelegate;
		public ISMLNotify_GeneralSMLNotifyEventHandler m_GeneralSMLNotifyDelegate;
		public ISMLNotify_IncomingSMLNotifyEventHandler m_IncomingSMLNotifyDelegate;
		public ISMLNotify_DataTransferredNotifyEventHandler m_DataTransferredNotifyDelegate;
		public ISMLNotify_IncomingPackageNotifyEventHandler m_IncomingPackageNotifyDelegate;
		public int m_dwCookie;

		
		

		/// <summary>
		/// The string is passed by ref, so a handler can replace it and the new value flows back to
		/// whoever called PasswordNotify; with no handler it comes back unchanged.
		/// </summary>
		public void PasswordNotify(ref System.String a)
		{
			if(m_PasswordNotifyDelegate!=null)
			{
				m_PasswordNotifyDelegate(ref a);
				return;
			}
		}


		public void StatusNotify(CalleTro.SMLOperation a,CalleTro.SMLState b)
		{
			if(m_StatusNotifyDelegate!=null)
			{
				m_StatusNotifyDelegate(a,b);
				return;
			}
		}


		public void ErrorInSMLProcessNotify(CalleTro.SMLProcessPhase a,CalleTro.SMLProcessError b,CalleTro.SMLCommandType c)
		{
			if(m_ErrorInSMLProcessNotifyDelegate!=null)
			{
				m_ErrorInSMLProcessNotifyDelegate(a,b,c);
				return;
			}
		}


		public void GeneralSMLNotify(System.String a)
		{
			if(m_GeneralSMLNotifyDelegate!=null)
			{
				m_GeneralSMLNotifyDelegate(a);
				return;
			}
		}


		public void IncomingSMLNotify(CalleTro.SMLCommandType a,CalleTro.SMLInstance b)
		{
			if(m_IncomingSMLNotifyDelegate!=null)
			{
				m_IncomingSMLNotifyDelegate(a,b);
				return;
			}
		}


		public void DataTransferredNotify(CalleTro.SMLOperation a,System.Int32 b,System.Int32 c)
		{
			if(m_DataTransferredNotifyDelegate!=null)
			{
				m_DataTransferredNotifyDelegate(a,b,c);
				return;
			}
		}


		/// <summary>
		/// The array goes by ref, so a handler may put a different array in its place and the
		/// caller then sees that one.
		/// </summary>
		public void IncomingPackageNotify(ref System.Array a)
		{
			if(m_IncomingPackageNotifyDelegate!=null)
			{
				m_IncomingPackageNotifyDelegate(ref a);
				return;
			}
		}


		
		/// <summary>
		/// Internal, so only code in this assembly creates sinks; the explicit assignments give the
		/// same values a new object would already hold.
		/// </summary>
		internal ISMLNotify_SinkHelper()
		{
			m_dwCookie	= 0;
			m_PasswordNotifyDelegate = null;
			m_StatusNotifyDelegate = null;
			m_ErrorInSMLProcessNotifyDelegate = null;
			m_GeneralSMLNotifyDelegate = null;
			m_IncomingSMLNotifyDelegate = null;
			m_DataTransferredNotifyDelegate = null;
			m_IncomingPackageNotifyDelegate = null;
		}
		
	}
}
