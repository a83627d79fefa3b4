namespace HelpServiceTypeLib
{
    using System.Runtime.InteropServices;

    // Sink helper is a sealed class which implements the _event interface and forwards
    // the calls to multiple event handlers
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DSAFDataCollectionEvents_SinkHelper : DSAFDataCollectionEvents
    {
        /// <summary>
        /// The provider sets exactly one of these three delegates per helper, so each helper
        /// forwards one event kind and ignores the other two.
        /// </summary>
        public DSAFDataCollectionEvents_onCompleteEventHandler m_onCompleteDelegate;
        public DSAFDataCollectionEvents_onProgressEventHandler m_onProgressDelegate;
        public DSAFDataCollectionEvents_onStatusChangeEventHandler m_onStatusChangeDelegate;
        /// <summary>
        /// Cookie returned by Advise; the provider hands it back to Unadvise when this helper's
        /// handler is removed.
        /// </summary>
        public int m_dwCookie;
        
        // Call the delegate if it's not empty
        public void onComplete(SAFDataCollection a, int b)
        {
            // With no delegate for this kind, the event is dropped without error.
            if (null != m_onCompleteDelegate)
            {
                m_onCompleteDelegate(a, b);
                return;
            }
        }

        // Call the delegate if it's not empty
        public void onProgress(SAFDataCollection a, int b, int c)
        {
            if (null != m_onProgressDelegate)
            {
                m_onProgressDelegate(a, b, c);
                return;
            }
        }

        // Call the delegate if it's not empty
        public void onStatusChange(SAFDataCollection a, int b)
        {
            if (null != m_onStatusChangeDelegate)
            {
                m_onStatusChangeDelegate(a, b);
                return;
            }
        }
        
        /// <summary>
        /// Internal, so only the provider in this assembly creates helpers.
        /// </summary>
        internal DSAFDataCollectionEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_onCompleteDelegate = null;
            m_onProgressDelegate = null;
            m_onStatusChangeDelegate = null;
        }
    }
}
