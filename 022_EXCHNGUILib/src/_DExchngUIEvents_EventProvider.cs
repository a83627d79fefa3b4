/*
 * The constructor only stores the connection point container. Init looks up the connection point
 * and creates the sink-helper list, so Init must run before either of those fields is read.
 */
using System;
using System.Runtime.InteropServices;
using System.Collections;

namespace EXCHNGUILib{
    internal sealed partial class _DExchngUIEvents_EventProvider : _DExchngUIEvents_Event, IDisposable{
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;

        private void Init(){
            UCOMIConnectionPoint pCP = null;
            Guid g;
            // These 16 bytes make the GUID of the connection point requested from the container.
            byte[] bytes = new byte[16] { 0xB7, 0x1A, 0x1C, 0xFF, 0x7D, 0xC2, 0xD1, 0x11, 0x82, 0x63, 0x00, 0xA0, 0xC9, 0x5C, 0x07, 0x56 };
            g = new Guid(bytes);
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out pCP);
            m_ConnectionPoint = pCP;

            m_aEventSinkHelpers = new ArrayList();
        }

        public _DExchngUIEvents_EventProvider(Object ConnectionPointContainer){
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)ConnectionPointContainer;
        }

        #region IDisposable Members

        /// <summary>
        /// Runs Finalize itself, then suppresses finalization so the garbage collector does not
        /// repeat that cleanup.
        /// </summary>
        public void Dispose(){
            Finalize();
            GC.SuppressFinalize(this);
        }

        #endregion

    }
}
