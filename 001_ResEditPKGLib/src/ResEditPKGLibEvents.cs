namespace ResEditPKGLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    // Guid from _IAccelEdEvents_EventProvider
    [ComImport]
    [Guid("74AAD88A-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IAccelEdEvents
    {
    }

    [ComEventInterface(typeof(_IAccelEdEvents), typeof(_IAccelEdEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IAccelEdEvents_Event
    {
    }

    internal sealed partial class _IAccelEdEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IAccelEdEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IAccelResEvents_EventProvider
    [ComImport]
    [Guid("74AAD854-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IAccelResEvents
    {
    }

    [ComEventInterface(typeof(_IAccelResEvents), typeof(_IAccelResEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IAccelResEvents_Event
    {
    }

    internal sealed partial class _IAccelResEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IAccelResEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IAniEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD836-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IAniEditorEvents
    {
    }

    [ComEventInterface(typeof(_IAniEditorEvents), typeof(_IAniEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IAniEditorEvents_Event
    {
    }

    internal sealed partial class _IAniEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IAniEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IBitmapResEvents_EventProvider
    [ComImport]
    [Guid("74AAD860-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IBitmapResEvents
    {
    }

    [ComEventInterface(typeof(_IBitmapResEvents), typeof(_IBitmapResEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBitmapResEvents_Event
    {
    }

    internal sealed partial class _IBitmapResEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBitmapResEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IBmpEdEvents_EventProvider
    [ComImport]
    [Guid("74AAD888-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IBmpEdEvents
    {
    }

    [ComEventInterface(typeof(_IBmpEdEvents), typeof(_IBmpEdEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IBmpEdEvents_Event
    {
    }

    internal sealed partial class _IBmpEdEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IBmpEdEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IButtonEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD812-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IButtonEditorEvents
    {
    }

    [ComEventInterface(typeof(_IButtonEditorEvents), typeof(_IButtonEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IButtonEditorEvents_Event
    {
    }

    internal sealed partial class _IButtonEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IButtonEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ICTBEdEvents_EventProvider
    [ComImport]
    [Guid("74AAD880-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ICTBEdEvents
    {
    }

    [ComEventInterface(typeof(_ICTBEdEvents), typeof(_ICTBEdEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ICTBEdEvents_Event
    {
    }

    internal sealed partial class _ICTBEdEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ICTBEdEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ICalEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD83F-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ICalEditorEvents
    {
    }

    [ComEventInterface(typeof(_ICalEditorEvents), typeof(_ICalEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ICalEditorEvents_Event
    {
    }

    internal sealed partial class _ICalEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ICalEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ICheckEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD815-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ICheckEditorEvents
    {
    }

    [ComEventInterface(typeof(_ICheckEditorEvents), typeof(_ICheckEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ICheckEditorEvents_Event
    {
    }

    internal sealed partial class _ICheckEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ICheckEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IComboEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD84E-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IComboEditorEvents
    {
    }

    [ComEventInterface(typeof(_IComboEditorEvents), typeof(_IComboEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IComboEditorEvents_Event
    {
    }

    internal sealed partial class _IComboEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IComboEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IComboExEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD845-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IComboExEditorEvents
    {
    }

    [ComEventInterface(typeof(_IComboExEditorEvents), typeof(_IComboExEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IComboExEditorEvents_Event
    {
    }

    internal sealed partial class _IComboExEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IComboExEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ICommonEvents_EventProvider
    [ComImport]
    [Guid("74AAD8B4-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ICommonEvents
    {
    }

    [ComEventInterface(typeof(_ICommonEvents), typeof(_ICommonEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ICommonEvents_Event
    {
    }

    internal sealed partial class _ICommonEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ICommonEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ICursResEvents_EventProvider
    [ComImport]
    [Guid("74AAD863-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ICursResEvents
    {
    }

    [ComEventInterface(typeof(_ICursResEvents), typeof(_ICursResEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ICursResEvents_Event
    {
    }

    internal sealed partial class _ICursResEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ICursResEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ICursorEdEvents_EventProvider
    [ComImport]
    [Guid("74AAD886-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ICursorEdEvents
    {
    }

    [ComEventInterface(typeof(_ICursorEdEvents), typeof(_ICursorEdEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ICursorEdEvents_Event
    {
    }

    internal sealed partial class _ICursorEdEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ICursorEdEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ICustomEdEvents_EventProvider
    [ComImport]
    [Guid("74AAD884-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ICustomEdEvents
    {
    }

    [ComEventInterface(typeof(_ICustomEdEvents), typeof(_ICustomEdEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ICustomEdEvents_Event
    {
    }

    internal sealed partial class _ICustomEdEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ICustomEdEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ICustomEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD848-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ICustomEditorEvents
    {
    }

    [ComEventInterface(typeof(_ICustomEditorEvents), typeof(_ICustomEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ICustomEditorEvents_Event
    {
    }

    internal sealed partial class _ICustomEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ICustomEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ICustomResEvents_EventProvider
    [ComImport]
    [Guid("74AAD851-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ICustomResEvents
    {
    }

    [ComEventInterface(typeof(_ICustomResEvents), typeof(_ICustomResEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ICustomResEvents_Event
    {
    }

    internal sealed partial class _ICustomResEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ICustomResEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IDTPEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD83C-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IDTPEditorEvents
    {
    }

    [ComEventInterface(typeof(_IDTPEditorEvents), typeof(_IDTPEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDTPEditorEvents_Event
    {
    }

    internal sealed partial class _IDTPEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDTPEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IDlgEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD802-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IDlgEditorEvents
    {
    }

    [ComEventInterface(typeof(_IDlgEditorEvents), typeof(_IDlgEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDlgEditorEvents_Event
    {
    }

    internal sealed partial class _IDlgEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDlgEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IDlgResEvents_EventProvider
    [ComImport]
    [Guid("74AAD857-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IDlgResEvents
    {
    }

    [ComEventInterface(typeof(_IDlgResEvents), typeof(_IDlgResEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDlgResEvents_Event
    {
    }

    internal sealed partial class _IDlgResEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDlgResEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IEdBoxEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD80C-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IEdBoxEditorEvents
    {
    }

    [ComEventInterface(typeof(_IEdBoxEditorEvents), typeof(_IEdBoxEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IEdBoxEditorEvents_Event
    {
    }

    internal sealed partial class _IEdBoxEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IEdBoxEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IFileFlagsEvents_EventProvider
    [ComImport]
    [Guid("74AAD87A-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IFileFlagsEvents
    {
    }

    [ComEventInterface(typeof(_IFileFlagsEvents), typeof(_IFileFlagsEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IFileFlagsEvents_Event
    {
    }

    internal sealed partial class _IFileFlagsEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IFileFlagsEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IGroupBoxEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD80F-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IGroupBoxEditorEvents
    {
    }

    [ComEventInterface(typeof(_IGroupBoxEditorEvents), typeof(_IGroupBoxEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IGroupBoxEditorEvents_Event
    {
    }

    internal sealed partial class _IGroupBoxEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IGroupBoxEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IHScrEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD81B-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IHScrEditorEvents
    {
    }

    [ComEventInterface(typeof(_IHScrEditorEvents), typeof(_IHScrEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IHScrEditorEvents_Event
    {
    }

    internal sealed partial class _IHScrEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IHScrEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IHotKeyEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD82A-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IHotKeyEditorEvents
    {
    }

    [ComEventInterface(typeof(_IHotKeyEditorEvents), typeof(_IHotKeyEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IHotKeyEditorEvents_Event
    {
    }

    internal sealed partial class _IHotKeyEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IHotKeyEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IIPEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD842-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IIPEditorEvents
    {
    }

    [ComEventInterface(typeof(_IIPEditorEvents), typeof(_IIPEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IIPEditorEvents_Event
    {
    }

    internal sealed partial class _IIPEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IIPEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IIconEdEvents_EventProvider
    [ComImport]
    [Guid("74AAD882-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IIconEdEvents
    {
    }

    [ComEventInterface(typeof(_IIconEdEvents), typeof(_IIconEdEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IIconEdEvents_Event
    {
    }

    internal sealed partial class _IIconEdEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IIconEdEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IIconResEvents_EventProvider
    [ComImport]
    [Guid("74AAD866-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IIconResEvents
    {
    }

    [ComEventInterface(typeof(_IIconResEvents), typeof(_IIconResEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IIconResEvents_Event
    {
    }

    internal sealed partial class _IIconResEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IIconResEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ILBEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD84B-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ILBEditorEvents
    {
    }

    [ComEventInterface(typeof(_ILBEditorEvents), typeof(_ILBEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ILBEditorEvents_Event
    {
    }

    internal sealed partial class _ILBEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ILBEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IListEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD82D-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IListEditorEvents
    {
    }

    [ComEventInterface(typeof(_IListEditorEvents), typeof(_IListEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IListEditorEvents_Event
    {
    }

    internal sealed partial class _IListEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IListEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IMenuEdEvents_EventProvider
    [ComImport]
    [Guid("74AAD88C-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IMenuEdEvents
    {
    }

    [ComEventInterface(typeof(_IMenuEdEvents), typeof(_IMenuEdEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IMenuEdEvents_Event
    {
    }

    internal sealed partial class _IMenuEdEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IMenuEdEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IMenuResEvents_EventProvider
    [ComImport]
    [Guid("74AAD85A-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IMenuResEvents
    {
    }

    [ComEventInterface(typeof(_IMenuResEvents), typeof(_IMenuResEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IMenuResEvents_Event
    {
    }

    internal sealed partial class _IMenuResEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IMenuResEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IPictEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD806-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IPictEditorEvents
    {
    }

    [ComEventInterface(typeof(_IPictEditorEvents), typeof(_IPictEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IPictEditorEvents_Event
    {
    }

    internal sealed partial class _IPictEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IPictEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IProgressEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD821-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IProgressEditorEvents
    {
    }

    [ComEventInterface(typeof(_IProgressEditorEvents), typeof(_IProgressEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IProgressEditorEvents_Event
    {
    }

    internal sealed partial class _IProgressEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IProgressEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IRadioBtnEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD818-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IRadioBtnEditorEvents
    {
    }

    [ComEventInterface(typeof(_IRadioBtnEditorEvents), typeof(_IRadioBtnEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IRadioBtnEditorEvents_Event
    {
    }

    internal sealed partial class _IRadioBtnEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IRadioBtnEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IRichEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD839-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IRichEditorEvents
    {
    }

    [ComEventInterface(typeof(_IRichEditorEvents), typeof(_IRichEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IRichEditorEvents_Event
    {
    }

    internal sealed partial class _IRichEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IRichEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ISliderEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD827-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ISliderEditorEvents
    {
    }

    [ComEventInterface(typeof(_ISliderEditorEvents), typeof(_ISliderEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ISliderEditorEvents_Event
    {
    }

    internal sealed partial class _ISliderEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ISliderEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ISpinEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD824-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ISpinEditorEvents
    {
    }

    [ComEventInterface(typeof(_ISpinEditorEvents), typeof(_ISpinEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ISpinEditorEvents_Event
    {
    }

    internal sealed partial class _ISpinEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ISpinEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IStatEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD809-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IStatEditorEvents
    {
    }

    [ComEventInterface(typeof(_IStatEditorEvents), typeof(_IStatEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IStatEditorEvents_Event
    {
    }

    internal sealed partial class _IStatEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IStatEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IStrEdEvents_EventProvider
    [ComImport]
    [Guid("74AAD87E-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IStrEdEvents
    {
    }

    [ComEventInterface(typeof(_IStrEdEvents), typeof(_IStrEdEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IStrEdEvents_Event
    {
    }

    internal sealed partial class _IStrEdEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IStrEdEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IStrResEvents_EventProvider
    [ComImport]
    [Guid("74AAD86C-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IStrResEvents
    {
    }

    [ComEventInterface(typeof(_IStrResEvents), typeof(_IStrResEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IStrResEvents_Event
    {
    }

    internal sealed partial class _IStrResEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IStrResEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ISysLinkEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD891-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ISysLinkEditorEvents
    {
    }

    [ComEventInterface(typeof(_ISysLinkEditorEvents), typeof(_ISysLinkEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ISysLinkEditorEvents_Event
    {
    }

    internal sealed partial class _ISysLinkEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ISysLinkEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ITBResEvents_EventProvider
    [ComImport]
    [Guid("74AAD869-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ITBResEvents
    {
    }

    [ComEventInterface(typeof(_ITBResEvents), typeof(_ITBResEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ITBResEvents_Event
    {
    }

    internal sealed partial class _ITBResEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ITBResEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ITabEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD833-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ITabEditorEvents
    {
    }

    [ComEventInterface(typeof(_ITabEditorEvents), typeof(_ITabEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ITabEditorEvents_Event
    {
    }

    internal sealed partial class _ITabEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ITabEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _ITreeEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD830-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _ITreeEditorEvents
    {
    }

    [ComEventInterface(typeof(_ITreeEditorEvents), typeof(_ITreeEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _ITreeEditorEvents_Event
    {
    }

    internal sealed partial class _ITreeEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_ITreeEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IVScrEditorEvents_EventProvider
    [ComImport]
    [Guid("74AAD81E-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IVScrEditorEvents
    {
    }

    [ComEventInterface(typeof(_IVScrEditorEvents), typeof(_IVScrEditorEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IVScrEditorEvents_Event
    {
    }

    internal sealed partial class _IVScrEditorEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IVScrEditorEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IVerResEvents_EventProvider
    [ComImport]
    [Guid("74AAD85D-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IVerResEvents
    {
    }

    [ComEventInterface(typeof(_IVerResEvents), typeof(_IVerResEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IVerResEvents_Event
    {
    }

    internal sealed partial class _IVerResEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IVerResEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }

    // Guid from _IVersionBlkEvents_EventProvider
    [ComImport]
    [Guid("74AAD87C-3294-49CB-BB5D-E9BAB132BFD5")]
    public interface _IVersionBlkEvents
    {
    }

    [ComEventInterface(typeof(_IVersionBlkEvents), typeof(_IVersionBlkEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IVersionBlkEvents_Event
    {
    }

    internal sealed partial class _IVersionBlkEvents_EventProvider
    {
        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IVersionBlkEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
