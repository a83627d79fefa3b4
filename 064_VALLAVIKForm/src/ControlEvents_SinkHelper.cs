/*
 * Receives the four ControlEvents callbacks and forwards each to its matching delegate field; a
 * callback whose delegate is null does nothing.
 */
namespace VALLAVIKForm {
    
    
    /// <summary>
    /// ClassInterfaceType.None gives COM no generated class interface, exposing only implemented
    /// interfaces such as ControlEvents.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class ControlEvents_SinkHelper : ControlEvents {
        
        public ControlEvents_AfterUpdateEventHandler m_AfterUpdateDelegate;

        public ControlEvents_BeforeUpdateEventHandler m_BeforeUpdateDelegate;

        public ControlEvents_ExitEventHandler m_ExitDelegate;

        public ControlEvents_EnterEventHandler m_EnterDelegate;

        /// <summary>
        /// Only zeroed here; nothing in this class reads it.
        /// </summary>
        public int m_dwCookie;

        public void AfterUpdate() {
            if ((this.m_AfterUpdateDelegate != null)) {
                this.m_AfterUpdateDelegate();
            }
        }

        /// <summary>
        /// The ReturnBoolean argument is passed to the handler unchanged.
        /// </summary>
        public void BeforeUpdate(ReturnBoolean a) {
            if ((this.m_BeforeUpdateDelegate != null)) {
                this.m_BeforeUpdateDelegate(a);
            }
        }

        public void Exit(ReturnBoolean a) {
            if ((this.m_ExitDelegate != null)) {
                this.m_ExitDelegate(a);
            }
        }

        public void Enter() {
            if ((this.m_EnterDelegate != null)) {
                this.m_EnterDelegate();
            }
        }

        /// <summary>
        /// Internal, so only this assembly creates sinks; all callbacks stay no-ops until delegates
        /// are assigned.
        /// </summary>
        internal ControlEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_AfterUpdateDelegate = null;
            this.m_BeforeUpdateDelegate = null;
            this.m_ExitDelegate = null;
            this.m_EnterDelegate = null;
        }
    }
}
