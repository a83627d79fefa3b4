namespace HelpServiceTypeLib
{
    using System.Runtime.InteropServices;

    // Sink helper is a sealed class which implements the _event interface and forwards
    // the calls to multiple event handlers
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DSAFCabinetEvents_SinkHelper : DSAFCabinetEvents
    {
        /// <summary>
        /// The provider sets exactly one of these three delegates per helper, so each helper
        /// forwards one event kind and ignores the other two.
        /// </summary>
        public DSAFCabinetEvents_onCompleteEventHandler m_onCompleteDelegate;
        public DSAFCabinetEvents_onProgressBytesEventHandler m_onProgressBytesDelegate;
        public DSAFCabinetEvents_onProgressFilesEventHandler m_onProgressFilesDelegate;
        /// <summary>
        /// Cookie returned by Advise; the provider hands it back to Unadvise when this helper's
        /// handler is removed.
        /// </summary>
        public int m_dwCookie;
        
        // Call the delegate if it's not empty
        public void onComplete(SAFCabinet a, int b)
        {
            // With no delegate for this kind, the event is dropped without error.
            if (null != m_onCompleteDelegate)
            {
                m_onCompleteDelegate(a, b);
                return;
            }
        }

        // Call the delegate if it's not empty
        public void onProgressBytes(SAFCabinet a, int b, int c)
        {
            if (null != m_onProgressBytesDelegate)
            {
                m_onProgressBytesDelegate(a, b, c);
                return;
            }
        }

        // Call the delegate if it's not empty
        public void onProgressFiles(SAFCabinet a, string b, int c, int d)
        {
            if (null != m_onProgressFilesDelegate)
            {
                m_onProgressFilesDelegate(a, b, c, d);
                return;
            }
        }
        
        internal DSAFCabinetEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_onCompleteDelegate = null;
            m_onProgressBytesDelegate = null;
            m_onProgressFilesDelegate = null;
        }
    }
}
