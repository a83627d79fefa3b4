/*
 * Implements the install event interface as the sink for one subscription. The provider sets one
 * delegate and the advise cookie. Each callback forwards its integer only if that callback's
 * delegate is set.
 */
namespace OLEPRNLib
{
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _InstallEvent_SinkHelper : _InstallEvent
    {
        // Methods
        public void InstallError(int lErrCode)
        {
            // Helpers created for OnProgress leave this delegate null, so InstallError calls on
            // them are dropped.
            if (this.m_InstallErrorDelegate != null)
            {
                this.m_InstallErrorDelegate(lErrCode);
            }
        }

        public void OnProgress(int lProgress)
        {
            if (this.m_OnProgressDelegate != null)
            {
                this.m_OnProgressDelegate(lProgress);
            }
        }

        internal _InstallEvent_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_InstallErrorDelegate = null;
            this.m_OnProgressDelegate = null;
        }


        // Fields
        public _InstallEvent_InstallErrorEventHandler m_InstallErrorDelegate;
        public _InstallEvent_OnProgressEventHandler m_OnProgressDelegate;
        /// <summary>
        /// Cookie returned by Advise, which the provider uses to Unadvise this helper.
        /// </summary>
        public int m_dwCookie;
    }
}
