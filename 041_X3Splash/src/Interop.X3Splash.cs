/*
 * Declares COM interop types for a splash control's events: an interface, a sink helper holding a
 * connection cookie, and an event provider. The provider stores a connection point container
 * passed at construction. Init then looks up one connection point by a GUID built from bytes and
 * prepares an empty sink list.
 */
namespace X3Splash
{
    using System;
    using System.Security;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using Microsoft.Win32;
    
    
    [ComImport()]
    [TypeLibType(((short)(4304)))]
    [Guid("C9B28DCE-0024-11d6-B9A4-0040CA141C61")]
    public interface _ctrlSplash
    {
        
        
        #region Методы
        
        /// <summary>
        /// Marked SpecialName, this placeholder fills interface vtable positions rather than
        /// exposing a usable call.
        /// </summary>
        [System.Runtime.CompilerServices.SpecialName()]
        void _VtblGap7_482();
        
        #endregion
    }
    
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class __ctrlSplash_SinkHelper : __ctrlSplash
    {
        
        #region Поля
        
        /// <summary>
        /// Set to 0 by the constructor; it holds a connection cookie once assigned.
        /// </summary>
        public int m_dwCookie;
        
        #endregion
        
        internal __ctrlSplash_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }
    
    internal sealed partial class __ctrlSplash_EventProvider : __ctrlSplash_Event, IDisposable
    {
        
        #region Поля
        
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        #endregion
        
        #region Методы
        
        private void Init()
        {
            UCOMIConnectionPoint tmp;
            Guid g;
            byte[] gb = new byte[16];
            gb[0] = 208;
            gb[1] = 141;
            gb[2] = 178;
            gb[3] = 201;
            gb[4] = 36;
            gb[5] = 0;
            gb[6] = 214;
            gb[7] = 17;
            gb[8] = 185;
            gb[9] = 164;
            gb[10] = 0;
            gb[11] = 64;
            gb[12] = 202;
            gb[13] = 20;
            gb[14] = 28;
            gb[15] = 97;
            g = new Guid(gb);
            // The connection point found here replaces any earlier one, and the sink list is then
            // recreated empty.
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmp);
            m_ConnectionPoint = tmp;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public __ctrlSplash_EventProvider(object objectIn)
        {
            // A failing cast throws InvalidCastException, while a null argument is stored as null.
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(objectIn));
        }
        
        public void Dispose()
        {
            // Finalize runs first, then the runtime finalizer is suppressed so cleanup does not
            // run twice.
            Finalize();
            GC.SuppressFinalize(this);
        }
        
        #endregion
    }
}
