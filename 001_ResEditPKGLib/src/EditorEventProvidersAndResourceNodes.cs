#pragma warning disable 1591

namespace ResEditPKGLib
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Security.Permissions;

    internal sealed partial class _IDlgResEvents_EventProvider : _IDlgResEvents_Event, IDisposable
    {
        /// <summary>
        /// Source of connection points for this provider. The constructor sets it once from the
        /// caller's object, and Init reads it.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds this provider's sink helpers. It stays null until Init replaces it with an empty
        /// list.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Connection point for this provider's event interface. It stays null until Init has
        /// queried the container.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Must run before the connection point or the helper list is used, because the constructor
        /// leaves both null. It builds the interface identifier from exactly 16 bytes; the Guid
        /// byte-array constructor throws ArgumentException for any other length. The identifier is
        /// passed by ref, as FindConnectionPoint requires, and the point it returns is stored. If
        /// the constructor stored a null container, this method throws NullReferenceException at
        /// the lookup.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            // The arrays in all fourteen providers differ only in their first byte. That byte
            // alone decides which event interface this provider connects to.
            Guid tmp = new Guid(new byte[] {87, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            // Each call creates a fresh list, so a second Init discards any helpers held in the
            // old one along with the old connection point.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Uses a cast rather than "as", so an object that lacks UCOMIConnectionPointContainer
        /// fails here with InvalidCastException. Null passes the cast and is stored unchanged. No
        /// COM call happens yet; the lookup waits for Init.
        /// </summary>
        public _IDlgResEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Calls this class's Finalize first, then SuppressFinalize so the garbage collector does
        /// not run the finalizer again for an object already cleaned up. Because suppression comes
        /// second, an exception thrown by Finalize leaves the object still registered for
        /// finalization.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _ICheckEditorEvents_EventProvider : _ICheckEditorEvents_Event, IDisposable
    {
        /// <summary>
        /// Same role as in the dialog provider: set by the constructor and read only by Init.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Works like the dialog provider's Init and must likewise run before the point or helper
        /// list is touched. Only the first byte of its identifier differs.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {21, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// The cast fails for objects lacking the container interface, while null is stored and
        /// only fails later in Init.
        /// </summary>
        public _ICheckEditorEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Same order as the other providers: Finalize runs, then finalization is suppressed.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _IAniEditorEvents_EventProvider : _IAniEditorEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for this provider's own identifier. The point and the list
        /// stay null until this runs.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {54, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Stores the container without any COM call; a wrong object type throws here, and null is
        /// only detected in Init.
        /// </summary>
        public _IAniEditorEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _IIconResEvents_EventProvider : _IIconResEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Same lookup sequence as the other providers; its identifier is selected by a different
        /// first byte.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {102, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _IIconResEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _IVScrEditorEvents_EventProvider : _IVScrEditorEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Must be called before the stored connection point or the sink list is read. Calling it
        /// again replaces both.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {30, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _IVScrEditorEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _ISpinEditorEvents_EventProvider : _ISpinEditorEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Identical in shape to the other Init methods; only the first identifier byte
        /// distinguishes the interface it binds.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {36, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _ISpinEditorEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _IVerResEvents_EventProvider : _IVerResEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Queries the stored container; it throws if the constructor was given null.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {93, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _IVerResEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _IStrResEvents_EventProvider : _IStrResEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Builds this provider's identifier, looks up its point, and starts an empty helper list.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {108, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _IStrResEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _IComboExEditorEvents_EventProvider : _IComboExEditorEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Same pattern; a repeated call discards the helpers gathered so far.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {69, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _IComboExEditorEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _IBitmapResEvents_EventProvider : _IBitmapResEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for this provider and resets the helper list.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {96, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _IBitmapResEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _ICursResEvents_EventProvider : _ICursResEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Must run before the point or list is used; both are null after construction.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {99, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _ICursResEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _IIconEdEvents_EventProvider : _IIconEdEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Same lookup as the other providers, keyed by this class's own first identifier byte.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {130, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _IIconEdEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _IRadioBtnEditorEvents_EventProvider : _IRadioBtnEditorEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Queries the container for this provider's interface and prepares an empty helper list.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {24, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _IRadioBtnEditorEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    internal sealed partial class _IRichEditorEvents_EventProvider : _IRichEditorEvents_Event, IDisposable
    {
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Last of the fourteen identical Init methods; only the first byte of the identifier
        /// differs from the others.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            Guid tmp = new Guid(new byte[] {57, 216, 170, 116, 148, 50, 203, 73, 187, 93, 233, 186, 177, 50, 191, 213});
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            m_ConnectionPoint = pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        public _IRichEditorEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Calls Finalize, then suppresses finalization; if Finalize throws, the object stays
        /// registered for the finalizer.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    ///IHTMLRes Interface
    ///</summary>
    [ComImport()]
    [TypeLibType(4160)]
    [DefaultMember("Name")]
    [Guid("74AAD950-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface IHTMLRes
    {
        /// <summary>
        /// Member order in an imported interface fixes its slot order for early-bound calls, so
        /// members here should not be reordered. DispId 0 matches the DefaultMember attribute,
        /// making Name the default value. It has only a getter.
        /// </summary>
        [DispId(0)]
        string Name
        {
            // InternalCall leaves the body to the runtime's COM interop layer. The string comes
            // back marshalled from a BSTR.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(0)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }

        /// <summary>
        /// ID can be both read and written. Both accessors carry DispId 1, so late-bound get and
        /// put calls reach the same member.
        /// </summary>
        [DispId(1)]
        string ID
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            // In marks the BSTR as passed one way, from the caller to the COM object.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// Language is a plain int, read and written with no MarshalAs override.
        /// </summary>
        [DispId(2)]
        int Language
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(2)]
            [param: In]
            set;
        }

        /// <summary>
        /// Both accessors carry TypeLibFunc(8), as do those of FileName and ExternalFile. Name, ID
        /// and Language have no such flag.
        /// </summary>
        [DispId(3)]
        string Condition
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc(8)]
            [DispId(3)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc(8)]
            [DispId(3)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// The attributes on these accessors appear in a different order from the other properties;
        /// attribute order does not change their meaning.
        /// </summary>
        [DispId(4)]
        string FileName
        {
            [DispId(4)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [TypeLibFunc(8)]
            get;
            [DispId(4)]
            [TypeLibFunc(8)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }

        /// <summary>
        /// ExternalFile is a bool with no MarshalAs override, so it uses the default marshalling
        /// for COM interface members.
        /// </summary>
        [DispId(5)]
        bool ExternalFile
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(5)]
            [TypeLibFunc(8)]
            get;
            [DispId(5)]
            [TypeLibFunc(8)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: In]
            set;
        }
    }
    
    /// <summary>
    ///IRCNodeNotLoaded Interface
    ///</summary>
    [ComImport()]
    [TypeLibType(4160)]
    [Guid("43177367-ADEF-4330-B9AF-E814C5C035CA")]
    [DefaultMember("Name")]
    public interface IRCNodeNotLoaded
    {
        /// <summary>
        /// Every property of this interface is read-only, so the node's name, file name and mode
        /// can be read but not changed through it.
        /// </summary>
        [DispId(0)]
        string Name
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(0)]
            get;
        }

        /// <summary>
        /// DispId 1 here is FileName, whereas in IHTMLRes it is ID. Each interface numbers its
        /// members independently.
        /// </summary>
        [DispId(1)]
        string FileName
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(1)]
            get;
        }

        /// <summary>
        /// MfcMode comes back as a BSTR string rather than a number or bool; its values come from
        /// the COM object.
        /// </summary>
        [DispId(2)]
        string MfcMode
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(2)]
            get;
        }
    }

}
#pragma warning restore 1591
