/*
 * Implements ISMLServerNotify by passing each of its six callbacks to a matching public delegate
 * field, which holders of the sink assign in order to receive events. Each method calls its
 * delegate only when it is not null, handing ref and out arguments straight through so that what
 * the handler sets reaches the caller. Where a callback has an out parameter, the method assigns a
 * fallback when no handler is set, because C# requires every out parameter to be assigned before
 * returning. The constructor clears every delegate and sets the cookie to zero.
 */
using System;
using System.Runtime.InteropServices;

namespace CalleTro
{
	/// <summary>
	/// Provides a sink object for ISMLServerNotify event interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class ISMLServerNotify_SinkHelper : ISMLServerNotify
	{
		public ISMLServerNotify_PasswordSrvNotifyEventHandler m_PasswordSrvNotifyDelegate;
		public ISMLServerNotify_StatusSrvNotifyEventHandler m_StatusSrvNotifyDelegate;
		public ISMLServerNotify_ErrorWithIncomingSrvNotifyEventHandler m_ErrorWithIncomingSrvNotifyDelegate;
		public ISMLServerNotify_DataTransferredSrvNotifyEventHandler m_DataTransferredSrvNotifyDelegate;
		public ISMLServerNotify_ExchangeSrvPackageNotifyEventHandler m_ExchangeSrvPackageNotifyDelegate;
		public ISMLServerNotify_IncomingSrvConnectNotifyEventHandler m_IncomingSrvConnectNotifyDelegate;
		public int m_dwCookie;

		
		
		

		/// <summary>
		/// Both strings go by ref, so a handler can fill in or replace either one and the caller
		/// sees the result.
		/// </summary>
		public void PasswordSrvNotify(ref string a,ref string b)
		{
			if(m_PasswordSrvNotifyDelegate!=null)
			{
				m_PasswordSrvNotifyDelegate(ref a,ref b);
				return;
			}
		}


		public void StatusSrvNotify(CalleTro.SMLOperation a,CalleTro.SMLState b)
		{
			if(m_StatusSrvNotifyDelegate!=null)
			{
				m_StatusSrvNotifyDelegate(a,b);
				return;
			}
		}


		public void ErrorWithIncomingSrvNotify(CalleTro.SMLProcessError a,CalleTro.SMLCommandType b)
		{
			if(m_ErrorWithIncomingSrvNotifyDelegate!=null)
			{
				m_ErrorWithIncomingSrvNotifyDelegate(a,b);
				return;
			}
		}


		public void DataTransferredSrvNotify(CalleTro.SMLOperation a,int b,int c)
		{
			if(m_DataTransferredSrvNotifyDelegate!=null)
			{
				m_DataTransferredSrvNotifyDelegate(a,b,c);
				return;
			}
		}


		/// <summary>
		/// The handler gets the incoming array by ref and must give back a reply array through b.
		/// </summary>
		public void ExchangeSrvPackageNotify(ref System.Array a,out System.Array b)
		{
			if(m_ExchangeSrvPackageNotifyDelegate!=null)
			{
				m_ExchangeSrvPackageNotifyDelegate(ref a,out b);
				return;
			}
			// Reached only when no handler is set; the caller then receives a null reply, and the
			// out parameter is assigned as the language requires.
			b = null;
		}


		public void IncomingSrvConnectNotify(int a,string b,CalleTro.SMLMediaType c,string d,out bool e)
		{
			if(m_IncomingSrvConnectNotifyDelegate!=null)
			{
				// The last argument goes to the handler as out, so the handler must set it without
				// seeing its incoming value. With no handler set, it is returned false.
				m_IncomingSrvConnectNotifyDelegate(a,b,c,d,out e);
				return;
			}
			e = false;
		}


		

		/// <summary>
		/// All delegate fields start null, so until one is assigned its callback returns at once
		/// and any out value falls back to null or false.
		/// </summary>
		internal ISMLServerNotify_SinkHelper()
		{
			m_dwCookie	= 0;
			m_PasswordSrvNotifyDelegate = null;
			m_StatusSrvNotifyDelegate = null;
			m_ErrorWithIncomingSrvNotifyDelegate = null;
			m_DataTransferredSrvNotifyDelegate = null;
			m_ExchangeSrvPackageNotifyDelegate = null;
			m_IncomingSrvConnectNotifyDelegate = null;
		}
	
	}
}
