/*
 * Receives COM event calls for one registered handler and forwards them to .NET delegates. The
 * event provider creates one helper per added handler, advises it, stores the cookie, and sets one
 * delegate field on it. When the event source later calls any event method on the helper, only the
 * method whose field is set does anything, and it passes its arguments to the handler unchanged.
 */
namespace MSForms {
    using System.Runtime.InteropServices;
    using System;
    using System.Reflection.Emit;
    using System.Runtime.Remoting;
    using System.Diagnostics.SymbolStore;
    
    
    /// <summary>
    /// ClassInterfaceType.None means no class interface is exposed to COM. COM callers reach this
    /// object only through the TabStripEvents interface it implements.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class TabStripEvents_SinkHelper : TabStripEvents {
        
        /// <summary>
        /// Zero until the provider stores the cookie returned by Advise. The provider's remove
        /// methods pass it to Unadvise.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The provider's add methods set only one of these delegate fields on each helper. The
        /// rest stay null for the helper's whole life.
        /// </summary>
        public TabStripEvents_ExitEventHandler m_ExitDelegate;
        
        public TabStripEvents_EnterEventHandler m_EnterDelegate;
        
        public TabStripEvents_MouseUpEventHandler m_MouseUpDelegate;
        
        public TabStripEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        
        public TabStripEvents_MouseDownEventHandler m_MouseDownDelegate;
        
        public TabStripEvents_KeyUpEventHandler m_KeyUpDelegate;
        
        public TabStripEvents_KeyPressEventHandler m_KeyPressDelegate;
        
        public TabStripEvents_KeyDownEventHandler m_KeyDownDelegate;
        
        public TabStripEvents_ErrorEventHandler m_ErrorDelegate;
        
        public TabStripEvents_DblClickEventHandler m_DblClickDelegate;
        
        public TabStripEvents_ClickEventHandler m_ClickDelegate;
        
        public TabStripEvents_ChangeEventHandler m_ChangeDelegate;
        
        public TabStripEvents_BeforeDropOrPasteEventHandler m_BeforeDropOrPasteDelegate;
        
        public TabStripEvents_BeforeDragOverEventHandler m_BeforeDragOverDelegate;
        
        /// <summary>
        /// Each event method checks its own field and does nothing when it is null. On most
        /// helpers, most events therefore arrive and are dropped.
        /// </summary>
        public void Exit(MSForms.ReturnBoolean a) {
            if ((this.m_ExitDelegate != null)) {
                this.m_ExitDelegate(a);
            }
        }
        
        public void Enter() {
            if ((this.m_EnterDelegate != null)) {
                this.m_EnterDelegate();
            }
        }
        
        public void MouseUp(System.Int32 a, System.Int16 b, System.Int16 c, System.Single d, System.Single e) {
            if ((this.m_MouseUpDelegate != null)) {
                this.m_MouseUpDelegate(a, b, c, d, e);
            }
        }
        
        public void MouseMove(System.Int32 a, System.Int16 b, System.Int16 c, System.Single d, System.Single e) {
            if ((this.m_MouseMoveDelegate != null)) {
                this.m_MouseMoveDelegate(a, b, c, d, e);
            }
        }
        
        public void MouseDown(System.Int32 a, System.Int16 b, System.Int16 c, System.Single d, System.Single e) {
            if ((this.m_MouseDownDelegate != null)) {
                this.m_MouseDownDelegate(a, b, c, d, e);
            }
        }
        
        public void KeyUp(MSForms.ReturnInteger a, System.Int16 b) {
            if ((this.m_KeyUpDelegate != null)) {
                this.m_KeyUpDelegate(a, b);
            }
        }
        
        public void KeyPress(MSForms.ReturnInteger a) {
            if ((this.m_KeyPressDelegate != null)) {
                this.m_KeyPressDelegate(a);
            }
        }
        
        public void KeyDown(MSForms.ReturnInteger a, System.Int16 b) {
            if ((this.m_KeyDownDelegate != null)) {
                this.m_KeyDownDelegate(a, b);
            }
        }
        
        /// <summary>
        /// All seven arguments are handed to the delegate in the order they were received.
        /// </summary>
        public void Error(System.Int16 a, MSForms.ReturnString b, System.Int32 c, System.String d, System.String e, System.Int32 f, MSForms.ReturnBoolean g) {
            if ((this.m_ErrorDelegate != null)) {
                this.m_ErrorDelegate(a, b, c, d, e, f, g);
            }
        }
        
        public void DblClick(System.Int32 a, MSForms.ReturnBoolean b) {
            if ((this.m_DblClickDelegate != null)) {
                this.m_DblClickDelegate(a, b);
            }
        }
        
        public void Click(System.Int32 a) {
            if ((this.m_ClickDelegate != null)) {
                this.m_ClickDelegate(a);
            }
        }
        
        public void Change() {
            if ((this.m_ChangeDelegate != null)) {
                this.m_ChangeDelegate();
            }
        }
        
        /// <summary>
        /// The eight arguments go through unchanged, including the DataObject and ReturnEffect
        /// values.
        /// </summary>
        public void BeforeDropOrPaste(System.Int32 a, MSForms.ReturnBoolean b, MSForms.fmAction c, MSForms.DataObject d, System.Single e, System.Single f, MSForms.ReturnEffect g, System.Int16 h) {
            if ((this.m_BeforeDropOrPasteDelegate != null)) {
                this.m_BeforeDropOrPasteDelegate(a, b, c, d, e, f, g, h);
            }
        }
        
        public void BeforeDragOver(System.Int32 a, MSForms.ReturnBoolean b, MSForms.DataObject c, System.Single d, System.Single e, MSForms.fmDragState f, MSForms.ReturnEffect g, System.Int16 h) {
            if ((this.m_BeforeDragOverDelegate != null)) {
                this.m_BeforeDragOverDelegate(a, b, c, d, e, f, g, h);
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly creates helpers. It sets every field to its
        /// default: a cookie of zero and no delegates.
        /// </summary>
        internal TabStripEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_ExitDelegate = null;
            this.m_EnterDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_ErrorDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_ClickDelegate = null;
            this.m_ChangeDelegate = null;
            this.m_BeforeDropOrPasteDelegate = null;
            this.m_BeforeDragOverDelegate = null;
        }
    }
}
