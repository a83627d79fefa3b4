/*
 * Implements the event interface for a connection point and holds an integer cookie starting at
 * zero.
 */
namespace ActiveXPlugin {
    using System.Runtime.InteropServices;
    
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class DActiveXPluginEvents_SinkHelper : DActiveXPluginEvents {
        public int m_dwCookie;

        internal DActiveXPluginEvents_SinkHelper() {
            m_dwCookie = 0;
        }
    }
}
