/*
 * Binds .NET event providers to COM connection points, one sealed partial class per event
 * interface. Each provider is built around an object cast to UCOMIConnectionPointContainer. Its
 * Init method then asks that container for the connection point matching the provider's own
 * interface identifier, and creates an empty list for sink helpers. Init reads the stored
 * container, so it must run after the constructor. The classes share no state: each instance keeps
 * its own container, connection point and helper list. Dispose runs the class's Finalize method
 * and then tells the runtime to skip finalization for that instance.
 */
namespace ResEditPKGLib {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Runtime.CompilerServices;

internal sealed partial class _ICommonEvents_EventProvider : _ICommonEvents_Event, IDisposable {
    /// <summary>
    /// The COM object handed to the constructor, held as a container so Init can look up connection
    /// points on it. It is set once and never replaced.
    /// </summary>
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    /// <summary>
    /// Stays null until Init runs, and each Init call replaces it with a new empty list, dropping
    /// anything held before.
    /// </summary>
    private System.Collections.ArrayList m_aEventSinkHelpers;
    /// <summary>
    /// The connection point Init found for this provider's interface identifier. It stays null if
    /// Init never runs or the lookup throws.
    /// </summary>
    private UCOMIConnectionPoint m_ConnectionPoint;
    /// <summary>
    /// Looks up the connection point and then creates the list, in that order. If the lookup
    /// throws, neither field is assigned and the previous values remain. A null container gives a
    /// NullReferenceException here rather than in the constructor, because the cast of null there
    /// succeeds.
    /// </summary>
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        // The Guid constructor needs exactly 16 bytes and throws ArgumentException for any other
        // length. Each provider class passes its own array, so each binds to a different event
        // interface.
        Guid g = new Guid(new byte[] { 180,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        // The out value goes into a local first, so the field is only written once the call has
        // returned. Through COM interop, a failure HRESULT such as an unsupported interface
        // surfaces as an exception instead of a null result.
        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        // Created after the lookup, so a failed lookup leaves the list unset as well.
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    /// <summary>
    /// Only casts and stores the container and does not call Init. An object that does not
    /// implement UCOMIConnectionPointContainer throws InvalidCastException here, while null passes
    /// the cast and fails later in Init.
    /// </summary>
    public _ICommonEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    /// <summary>
    /// Calls the class's own Finalize method directly, then suppresses the runtime finalizer so
    /// that cleanup is not run a second time during garbage collection.
    /// </summary>
    public void Dispose() {
        // Must come before SuppressFinalize: if Finalize throws, the suppression is skipped and
        // the runtime finalizer stays registered.
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _ITabEditorEvents_EventProvider : _ITabEditorEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    /// <summary>
    /// Same lookup as the other providers; only the identifier bytes differ, and the container
    /// stored by the constructor must already be set.
    /// </summary>
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 51,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        // A failed lookup throws here and leaves both m_ConnectionPoint and m_aEventSinkHelpers
        // unchanged.
        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _ITabEditorEvents_EventProvider (Object container) {
        // A null container is accepted here and only fails when Init calls FindConnectionPoint.
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _ICalEditorEvents_EventProvider : _ICalEditorEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    /// <summary>
    /// Replaces both the connection point and the helper list on every call, so calling Init twice
    /// discards the first list.
    /// </summary>
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 63,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _ICalEditorEvents_EventProvider (Object container) {
        // A wrong object type throws InvalidCastException at this cast.
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _IMenuEdEvents_EventProvider : _IMenuEdEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    /// <summary>
    /// The lookup uses the identifier built on the next line; the list is created only after the
    /// lookup succeeds.
    /// </summary>
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 140,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _IMenuEdEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        // Finalize runs first; suppression follows only if it returns normally.
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _ICTBEdEvents_EventProvider : _ICTBEdEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    /// <summary>
    /// Needs the constructor to have stored the container before this runs.
    /// </summary>
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 128,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _ICTBEdEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _IDlgEditorEvents_EventProvider : _IDlgEditorEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        // Sixteen bytes, as the Guid constructor requires; a different count throws
        // ArgumentException.
        Guid g = new Guid(new byte[] { 2,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _IDlgEditorEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        // Stops the runtime from finalizing this instance after Finalize has already run
        // explicitly.
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _IVersionBlkEvents_EventProvider : _IVersionBlkEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 124,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        // Interop turns a failure HRESULT into an exception, so m_ConnectionPoint is never left
        // holding a stale out value from a failed call.
        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _IVersionBlkEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _IBmpEdEvents_EventProvider : _IBmpEdEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        // Each provider class passes its own 16-byte array, selecting the event interface this
        // provider binds to.
        Guid g = new Guid(new byte[] { 136,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _IBmpEdEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _ILBEditorEvents_EventProvider : _ILBEditorEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    /// <summary>
    /// A null container is first noticed here, at the FindConnectionPoint call.
    /// </summary>
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 75,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _ILBEditorEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _IStatEditorEvents_EventProvider : _IStatEditorEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 9,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        // A fresh empty list on every successful call.
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _IStatEditorEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        // Called after Finalize so that cleanup is not repeated during garbage collection.
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _IAccelEdEvents_EventProvider : _IAccelEdEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 138,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        // The out value goes into a local first, so the field changes only once the call has
        // returned.
        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _IAccelEdEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _ICustomEditorEvents_EventProvider : _ICustomEditorEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 72,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        // Throws if the container has no connection point for this identifier; neither field is
        // written in that case.
        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _ICustomEditorEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _ITBResEvents_EventProvider : _ITBResEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 105,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        // Created only after the connection point was found.
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _ITBResEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _IComboEditorEvents_EventProvider : _IComboEditorEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 78,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        // Same lookup pattern as the other providers; a failed call throws instead of storing
        // null.
        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _IComboEditorEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _ICustomResEvents_EventProvider : _ICustomResEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 81,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _ICustomResEvents_EventProvider (Object container) {
        // Only stores the cast container; Init must be called before a connection point exists.
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _IEdBoxEditorEvents_EventProvider : _IEdBoxEditorEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 12,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        // The container must be the one stored by the constructor; null fails here.
        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _IEdBoxEditorEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
internal sealed partial class _IListEditorEvents_EventProvider : _IListEditorEvents_Event, IDisposable {
    private UCOMIConnectionPointContainer m_ConnectionPointContainer;
    private System.Collections.ArrayList m_aEventSinkHelpers;
    private UCOMIConnectionPoint m_ConnectionPoint;
    private void Init() {
        UCOMIConnectionPoint tmpConnectionPoint = null;
        Guid g = new Guid(new byte[] { 45,216,170,116,148,50,203,73,187,93,233,186,177,50,191,213 });

        this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmpConnectionPoint);
        this.m_ConnectionPoint = tmpConnectionPoint;
        // Replaces any earlier list, so repeated Init calls start again from an empty helper list.
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }
    
    public _IListEditorEvents_EventProvider (Object container) {
        this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
	}
        
    public void Dispose() {
        // Runs the class's cleanup directly before suppressing the runtime finalizer.
        this.Finalize();
        GC.SuppressFinalize(this);
    }
}
}

#pragma warning restore 1591
