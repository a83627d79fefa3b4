/*
 * COM interop declarations for an infrared image viewer object that .NET code creates and calls,
 * plus the plumbing that routes its events back into managed delegates. Callers work through the
 * creatable class or its interfaces, whose extern methods the runtime forwards to the COM object.
 * Events travel the other way: the COM object calls the dispatch interface on a sink helper, which
 * hands each call to the matching delegate field if one is set.
 */
using System;

using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime;

namespace AlroTec {
    using System;
    using System.Runtime.InteropServices;

    [TypeLibTypeAttribute((System.Int16)(2))]
    [ComSourceInterfacesAttribute("AlroTec._IZenvodorIRViewerEvents\0\0")]
    [GuidAttribute("674F43FC-82E9-48C7-995E-30E1F8A46693")]
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComImportAttribute()]
    public partial class CZenvodorIRViewerClass : IZenvodorIRViewer, CZenvodorIRViewer, _IZenvodorIRViewerEvents_Event {
        
        /// <summary>
        /// No managed body exists; the runtime supplies the call and converts the string to a BSTR.
        /// DispId 1 matches the default interface, so either entry point reaches the same COM
        /// method.
        /// </summary>
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int OpenIRImage([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string bsFileName);
        
        /// <summary>
        /// The flag is a plain int, not a bool, so callers pass a number and nothing here converts
        /// it. DispId 3 matches the interface declaration.
        /// </summary>
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void EnableFlyingSpot([InAttribute()] int bEnable);
    }

    /// <summary>
    /// Default interface of the viewer, declaring the same two methods with the same DispIds as the
    /// class.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute((System.Int16)(4160))]
    [GuidAttribute("06FADF38-DCF7-4033-BB31-BF444C5E5016")]
    public interface IZenvodorIRViewer {
        
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int OpenIRImage([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string bsFileName);
        
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void EnableFlyingSpot([InAttribute()] int bEnable);
    }

    /// <summary>
    /// Same GUID as the default interface. The CoClass attribute lets `new CZenvodorIRViewer()` create a
    /// CZenvodorIRViewerClass instance.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute((System.Int16)(4160))]
    [ComConversionLossAttribute()]
    [GuidAttribute("06FADF38-DCF7-4033-BB31-BF444C5E5016")]
    [CoClassAttribute(typeof(CZenvodorIRViewerClass))]
    public interface CZenvodorIRViewer : IZenvodorIRViewer {
    }

    /// <summary>
    /// Each delegate type mirrors one event method's parameters exactly, so the sink forwards
    /// arguments unchanged; hiding them from COM keeps them out of any exported type library.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _IZenvodorIRViewerEvents_RightClickEventHandler();

    [ComVisibleAttribute(false)]
    public delegate void _IZenvodorIRViewerEvents_MouseWheelEventHandler([InAttribute()] System.Int16 nForward, [InAttribute()] System.Int16 nState);

    [ComVisibleAttribute(false)]
    public delegate void _IZenvodorIRViewerEvents_LeftClickEventHandler();

    [ComVisibleAttribute(false)]
    public delegate void _IZenvodorIRViewerEvents_DoubleClickEventHandler();

    /// <summary>
    /// The new value arrives from COM as a BSTR and reaches handlers as a .NET string.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _IZenvodorIRViewerEvents_FlyingSpotChangedEventHandler([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string bsNewValue);

    [ComVisibleAttribute(false)]
    public delegate void _IZenvodorIRViewerEvents_DrawToolChangedEventHandler([InAttribute()] System.Int32 nDrawTool);

    [ComVisibleAttribute(false)]
    public delegate void _IZenvodorIRViewerEvents_AnalysisUpdatedEventHandler([InAttribute()] System.Int32 nAnaID);

    [ComVisibleAttribute(false)]
    public delegate void _IZenvodorIRViewerEvents_ImageUpdatedEventHandler();

    /// <summary>
    /// As an IDispatch interface, its calls arrive by DispId rather than by method order, so the
    /// DispId on each method decides which handler runs.
    /// </summary>
    [ComImportAttribute()]
    [TypeLibTypeAttribute((System.Int16)(4096))]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [GuidAttribute("59A7F725-56FF-4898-8ADC-A6D820DC31CE")]
    public interface _IZenvodorIRViewerEvents {
        
        [DispIdAttribute(1)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ImageUpdated();
        
        [DispIdAttribute(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AnalysisUpdated([InAttribute()] System.Int32 nAnaID);
        
        [DispIdAttribute(3)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RightClick();
        
        /// <summary>
        /// Both values are 16-bit; handlers receive them exactly as the COM object sends them.
        /// </summary>
        [DispIdAttribute(4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MouseWheel([InAttribute()] System.Int16 nForward, [InAttribute()] System.Int16 nState);
        
        [DispIdAttribute(5)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void LeftClick();
        
        [DispIdAttribute(6)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DoubleClick();
        
        [DispIdAttribute(7)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void FlyingSpotChanged([InAttribute()] [MarshalAs(UnmanagedType.BStr)] string bsNewValue);
        
        [DispIdAttribute(8)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DrawToolChanged([InAttribute()] System.Int32 nDrawTool);
    }

    /// <summary>
    /// Sink object handed to the COM side; it only relays calls, so all behaviour lives in the
    /// delegates assigned to its fields. With no class interface, COM sees only the event
    /// interface.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public sealed class _IZenvodorIRViewerEvents_SinkHelper : _IZenvodorIRViewerEvents {
        
        /// <summary>
        /// Holds a connection cookie; it starts at 0, and the sink's own methods never read it.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Each delegate field can be replaced or cleared at any time; the next event uses whatever
        /// value is present.
        /// </summary>
        public _IZenvodorIRViewerEvents_DrawToolChangedEventHandler m_DrawToolChangedDelegate;
        
        public _IZenvodorIRViewerEvents_FlyingSpotChangedEventHandler m_FlyingSpotChangedDelegate;
        
        public _IZenvodorIRViewerEvents_DoubleClickEventHandler m_DoubleClickDelegate;
        
        public _IZenvodorIRViewerEvents_LeftClickEventHandler m_LeftClickDelegate;
        
        public _IZenvodorIRViewerEvents_MouseWheelEventHandler m_MouseWheelDelegate;
        
        public _IZenvodorIRViewerEvents_RightClickEventHandler m_RightClickDelegate;
        
        public _IZenvodorIRViewerEvents_AnalysisUpdatedEventHandler m_AnalysisUpdatedDelegate;
        
        public _IZenvodorIRViewerEvents_ImageUpdatedEventHandler m_ImageUpdatedDelegate;
        
        /// <summary>
        /// Internal, so only this assembly creates sinks; a new sink has no handlers and ignores
        /// every event until a delegate is assigned.
        /// </summary>
        internal _IZenvodorIRViewerEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_DrawToolChangedDelegate = null;
            this.m_FlyingSpotChangedDelegate = null;
            this.m_DoubleClickDelegate = null;
            this.m_LeftClickDelegate = null;
            this.m_MouseWheelDelegate = null;
            this.m_RightClickDelegate = null;
            this.m_AnalysisUpdatedDelegate = null;
            this.m_ImageUpdatedDelegate = null;
        }
        
        /// <summary>
        /// Every relay method follows this pattern: a null field drops the event without error,
        /// otherwise the delegate runs with the COM arguments. For example, DrawToolChanged(2) with
        /// a handler set calls it with 2.
        /// </summary>
        public void DrawToolChanged(int a) {
            if ((this.m_DrawToolChangedDelegate != null)) {
                this.m_DrawToolChangedDelegate(a);
            }
        }
        
        public void FlyingSpotChanged(string a) {
            if ((this.m_FlyingSpotChangedDelegate != null)) {
                this.m_FlyingSpotChangedDelegate(a);
            }
        }
        
        public void DoubleClick() {
            if ((this.m_DoubleClickDelegate != null)) {
                this.m_DoubleClickDelegate();
            }
        }
        
        public void LeftClick() {
            if ((this.m_LeftClickDelegate != null)) {
                this.m_LeftClickDelegate();
            }
        }
        
        /// <summary>
        /// Forwards both shorts in order, so MouseWheel(1, 0) invokes the handler as (1, 0).
        /// </summary>
        public void MouseWheel(short a, short b) {
            if ((this.m_MouseWheelDelegate != null)) {
                this.m_MouseWheelDelegate(a, b);
            }
        }
        
        public void RightClick() {
            if ((this.m_RightClickDelegate != null)) {
                this.m_RightClickDelegate();
            }
        }
        
        public void AnalysisUpdated(int a) {
            if ((this.m_AnalysisUpdatedDelegate != null)) {
                this.m_AnalysisUpdatedDelegate(a);
            }
        }
        
        /// <summary>
        /// ImageUpdated has DispId 1, so a COM call with that id lands here even though this method
        /// is declared last.
        /// </summary>
        public void ImageUpdated() {
            if ((this.m_ImageUpdatedDelegate != null)) {
                this.m_ImageUpdatedDelegate();
            }
        }
    }
}
