#pragma warning disable 1591

namespace DAExpressLib
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System;
    
    
    /// <summary>
    /// Every IMMSeqEvents delegate takes an int cookie first. ComVisible(false) keeps these types
    /// out of any type library exported from this assembly, so only managed code subscribes through
    /// them.
    /// </summary>
    [ComVisible(false)]
    public delegate void IMMSeqEvents_onpauseEventHandler(int lCookie);
    
    [ComVisible(false)]
    public delegate void IMMSeqEvents_onplayEventHandler(int lCookie);
    
    /// <summary>
    /// The seek handler takes the same cookie as the other IMMSeqEvents handlers, plus a double
    /// seek time.
    /// </summary>
    [ComVisible(false)]
    public delegate void IMMSeqEvents_onseekEventHandler(int lCookie, double dblSeekTime);
    
    [ComVisible(false)]
    public delegate void IMMSeqEvents_onstopEventHandler(int lCookie);
    
    /// <summary>
    /// Deriving from IEnumerable lets a foreach over this object walk its items through the
    /// COM-backed GetEnumerator below. ComImport with InternalCall leaves every call to the
    /// runtime's interop layer, so no managed body exists.
    /// </summary>
    [TypeLibType(((short)(4160)))]
    [Guid("B0A6BAE0-AAF0-11D0-A152-00A0C908DB96")]
    [ComImport()]
    public interface IMMSeqMgr : System.Collections.IEnumerable
    {
        
        /// <summary>
        /// DispId -4 is the standard dispatch id for a collection enumerator. The custom marshaler
        /// wraps the IEnumVARIANT the object returns as a managed IEnumerator. The new modifier
        /// hides IEnumerable.GetEnumerator so that this declaration is the one bound.
        /// </summary>
        [TypeLibFunc(((short)(64)))]
        [DispId(-4)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
            "CustomMarshalers, Version=1.0.5000.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
            "1d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// RelayEvent takes the same cookie and seek-time pair as the IMMSeqEvents delegates,
        /// preceded by an int dispatch id. All three are passed by value as input only.
        /// </summary>
        [TypeLibFunc(((short)(1)))]
        [DispId(2)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RelayEvent([In()] int dispid, [In()] int lCookie, [In()] double dblSeekTime);
    }
    
    /// <summary>
    /// The object calls members of this interface by DispId, so the numbers decide which method
    /// runs, not the declaration order. oninit is listed first yet has id 5. PreserveSig stops the
    /// runtime from turning a failing HRESULT into an exception on these void calls.
    /// </summary>
    [TypeLibType(((short)(4096)))]
    [InterfaceType(2)]
    [Guid("B0A6BAE1-AAF0-11D0-A152-00A0C908DB96")]
    [ComImport()]
    public interface IMMSeqMgrEvents
    {
        
        [DispId(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void oninit();
        
        /// <summary>
        /// Each timeline event passes the timeline's name as a BSTR, which is marshaled to a
        /// managed string. onseek at id 4 also carries the seek time as a double.
        /// </summary>
        [DispId(1)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onplay([In()] [MarshalAs(UnmanagedType.BStr)] string bstrTimeline);
        
        [DispId(2)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onstop([In()] [MarshalAs(UnmanagedType.BStr)] string bstrTimeline);
        
        [DispId(3)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onpause([In()] [MarshalAs(UnmanagedType.BStr)] string bstrTimeline);
        
        [DispId(4)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onseek([In()] [MarshalAs(UnmanagedType.BStr)] string bstrTimeline, [In()] double dblSeekTime);
    }
    
    /// <summary>
    /// These delegates mirror the IMMSeqMgrEvents methods, including the BStr marshaling on the
    /// timeline string, so an event call can be handed to a handler without converting arguments.
    /// The oninit handler takes nothing.
    /// </summary>
    [ComVisible(false)]
    public delegate void IMMSeqMgrEvents_oninitEventHandler();
    
    [ComVisible(false)]
    public delegate void IMMSeqMgrEvents_onpauseEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string bstrTimeline);
    
    [ComVisible(false)]
    public delegate void IMMSeqMgrEvents_onplayEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string bstrTimeline);
    
    [ComVisible(false)]
    public delegate void IMMSeqMgrEvents_onseekEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string bstrTimeline, [In()] double dblSeekTime);
    
    [ComVisible(false)]
    public delegate void IMMSeqMgrEvents_onstopEventHandler([In()] [MarshalAs(UnmanagedType.BStr)] string bstrTimeline);
    
    /// <summary>
    /// Members fall into two groups. Playback uses Stop, Pause, Play and Seek; path building uses
    /// Oval, Rect, Polyline, Polygon, KeyFrame and Spline, plus time markers. The DispIds run from
    /// 13 to 24 out of declaration order and must match the object's own type information.
    /// </summary>
    [TypeLibType(((short)(4304)))]
    [Guid("D7A7D7C1-D47F-11D0-89D3-00A0C90833E6")]
    [ComImport()]
    public interface IPathCtl
    {
        
        [DispId(13)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Stop();
        
        [DispId(14)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Pause();
        
        [DispId(15)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Play();
        
        /// <summary>
        /// Seek takes a time as a double. Its id 24 is higher than that of every shape method, so
        /// an id cannot be inferred from a member's position.
        /// </summary>
        [DispId(24)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Seek([In()] double dblTime);
        
        /// <summary>
        /// Oval and Rect share one signature, a start point plus width and height, all doubles.
        /// Only their ids 17 and 18 tell them apart.
        /// </summary>
        [DispId(17)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Oval([In()] double StartX, [In()] double StartY, [In()] double Width, [In()] double Height);
        
        [DispId(18)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Rect([In()] double StartX, [In()] double StartY, [In()] double Width, [In()] double Height);
        
        /// <summary>
        /// Polyline and Polygon take an explicit point count plus the points packed into a single
        /// VARIANT, via MarshalAs Struct. The managed object is converted to a VARIANT at the call.
        /// </summary>
        [DispId(19)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Polyline(int nPoints, [MarshalAs(UnmanagedType.Struct)] object Points);
        
        [DispId(20)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Polygon(int nPoints, [MarshalAs(UnmanagedType.Struct)] object Points);
        
        /// <summary>
        /// bAbsolute is marked Optional, so a caller may leave it out. The interop layer then
        /// passes a missing-value VARIANT in its place.
        /// </summary>
        [DispId(22)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddTimeMarker([In()] double dblTime, [In()] [MarshalAs(UnmanagedType.BStr)] string bstrMarkerName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object bAbsolute);
        
        /// <summary>
        /// KeyFrame passes two VARIANTs, one of points and one of time points, with an unsigned
        /// count. Spline at id 23 takes the count and points only.
        /// </summary>
        [DispId(21)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyFrame([In()] uint iNumPoints, [In()] [MarshalAs(UnmanagedType.Struct)] object varPoints, [In()] [MarshalAs(UnmanagedType.Struct)] object varTimePoints);
        
        [DispId(23)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Spline([In()] uint iNumPoints, [In()] [MarshalAs(UnmanagedType.Struct)] object varPoints);
    }
    
    /// <summary>
    /// Four playback callbacks carry no arguments except onseek's time, and two marker callbacks
    /// pass a marker name as a BSTR.
    /// </summary>
    [TypeLibType(((short)(4096)))]
    [InterfaceType(2)]
    [Guid("D7A7D7C2-D47F-11D0-89D3-00A0C90833E6")]
    [ComImport()]
    public interface IPathCtlEvents
    {
        
        [DispId(1)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onstop();
        
        [DispId(2)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onplay();
        
        [DispId(3)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onpause();
        
        [DispId(4)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onseek(double dblTime);
        
        /// <summary>
        /// onplaymarker and onmarker have identical signatures and differ only in DispId 5 versus
        /// 6. Swapping the ids would send each marker notification to the other method.
        /// </summary>
        [DispId(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onplaymarker([MarshalAs(UnmanagedType.BStr)] string name);
        
        [DispId(6)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmarker([MarshalAs(UnmanagedType.BStr)] string name);
    }
    
    /// <summary>
    /// The IPathCtlEvents delegates are declared alphabetically rather than by DispId. Each keeps
    /// the parameter list of the event method it is named after, including the BStr marker name.
    /// </summary>
    [ComVisible(false)]
    public delegate void IPathCtlEvents_onmarkerEventHandler([MarshalAs(UnmanagedType.BStr)] string name);
    
    [ComVisible(false)]
    public delegate void IPathCtlEvents_onpauseEventHandler();
    
    [ComVisible(false)]
    public delegate void IPathCtlEvents_onplayEventHandler();
    
    [ComVisible(false)]
    public delegate void IPathCtlEvents_onplaymarkerEventHandler([MarshalAs(UnmanagedType.BStr)] string name);
    
    [ComVisible(false)]
    public delegate void IPathCtlEvents_onseekEventHandler(double dblTime);
    
    [ComVisible(false)]
    public delegate void IPathCtlEvents_onstopEventHandler();
    
    /// <summary>
    /// Rotate, Scale and Translate take x, y and z doubles, SetIdentity and Clear take no
    /// arguments, and Transform4x4 takes a whole matrix as one VARIANT.
    /// </summary>
    [TypeLibType(((short)(4304)))]
    [Guid("369303C0-D7AC-11D0-89D5-00A0C90833E6")]
    [ComImport()]
    public interface ISGrfxCtl
    {
        
        [DispId(21)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Clear();
        
        /// <summary>
        /// varReserved is Optional and can be omitted. The three axis values are the only data the
        /// signature requires.
        /// </summary>
        [DispId(22)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Rotate([In()] double dblXRot, [In()] double dblYRot, [In()] double dblZRot, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object varReserved);
        
        [DispId(23)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Scale([In()] double dblXScale, [In()] double dblYScale, [In()] double dblZScale, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object varReserved);
        
        [DispId(24)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetIdentity();
        
        /// <summary>
        /// The matrix goes across as a single VARIANT. Its element layout is whatever the object
        /// expects and is not described by this declaration.
        /// </summary>
        [DispId(25)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Transform4x4([In()] [MarshalAs(UnmanagedType.Struct)] object matrix);
        
        /// <summary>
        /// Translate follows the same pattern as Rotate and Scale: three doubles, then an optional
        /// reserved VARIANT.
        /// </summary>
        [DispId(26)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Translate([In()] double dblXOrigin, [In()] double dblYOrigin, [In()] double dblZOrigin, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object varReserved);
    }
    
    /// <summary>
    /// onmousemove, onmousedown and onmouseup carry Button, Shift, X and Y as ints. onmouseover,
    /// onmouseout, onclick and ondblclick carry nothing.
    /// </summary>
    [TypeLibType(((short)(4096)))]
    [InterfaceType(2)]
    [Guid("369303C1-D7AC-11D0-89D5-00A0C90833E6")]
    [ComImport()]
    public interface ISGrfxCtlEvents
    {
        
        [DispId(1)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmousemove(int Button, int Shift, int X, int Y);
        
        [DispId(2)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmouseover();
        
        [DispId(3)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmouseout();
        
        [DispId(4)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmousedown(int Button, int Shift, int X, int Y);
        
        [DispId(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmouseup(int Button, int Shift, int X, int Y);
        
        [DispId(6)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ondblclick();
        
        [DispId(7)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onclick();
    }
    
    /// <summary>
    /// Each ISGrfxCtlEvents delegate copies its event method's parameters. The four-int mouse
    /// delegates keep the Button, Shift, X, Y order, so a handler can receive the event's arguments
    /// unchanged.
    /// </summary>
    [ComVisible(false)]
    public delegate void ISGrfxCtlEvents_onclickEventHandler();
    
    [ComVisible(false)]
    public delegate void ISGrfxCtlEvents_ondblclickEventHandler();
    
    [ComVisible(false)]
    public delegate void ISGrfxCtlEvents_onmousedownEventHandler(int Button, int Shift, int X, int Y);
    
    [ComVisible(false)]
    public delegate void ISGrfxCtlEvents_onmousemoveEventHandler(int Button, int Shift, int X, int Y);
    
    [ComVisible(false)]
    public delegate void ISGrfxCtlEvents_onmouseoutEventHandler();
    
    [ComVisible(false)]
    public delegate void ISGrfxCtlEvents_onmouseoverEventHandler();
    
    [ComVisible(false)]
    public delegate void ISGrfxCtlEvents_onmouseupEventHandler(int Button, int Shift, int X, int Y);
    
    /// <summary>
    /// Two kinds of position are used here. AddTimeMarker and Seek take a double time, while
    /// AddFrameMarker and FrameSeek take an unsigned frame index, so a negative frame cannot be
    /// passed.
    /// </summary>
    [TypeLibType(((short)(4304)))]
    [Guid("FD179531-D86E-11D0-89D6-00A0C90833E6")]
    [ComImport()]
    public interface ISpriteCtl
    {
        
        /// <summary>
        /// Absolute is Optional on both marker methods, so a marker can be added with only its
        /// position and name.
        /// </summary>
        [DispId(24)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddFrameMarker([In()] uint iFrame, [In()] [MarshalAs(UnmanagedType.BStr)] string MarkerName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Absolute);
        
        [DispId(25)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddTimeMarker([In()] double dblTime, [In()] [MarshalAs(UnmanagedType.BStr)] string MarkerName, [In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object Absolute);
        
        [DispId(26)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Play();
        
        [DispId(27)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Stop();
        
        [DispId(28)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Pause();
        
        /// <summary>
        /// Seek and FrameSeek sit at adjacent ids 29 and 30. Each targets one of the two position
        /// kinds used by the marker methods.
        /// </summary>
        [DispId(29)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Seek([In()] double dblTime);
        
        [DispId(30)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FrameSeek([In()] uint iFrame);
    }
    
    /// <summary>
    /// Sprite callbacks combine marker names, mouse input like the graphics events, a media-loaded
    /// URL, and playback notifications for seek, frame seek, stop, pause and play.
    /// </summary>
    [TypeLibType(((short)(4096)))]
    [InterfaceType(2)]
    [Guid("FD179532-D86E-11D0-89D6-00A0C90833E6")]
    [ComImport()]
    public interface ISpriteCtlEvents
    {
        
        /// <summary>
        /// onplaymarker and onmarker both receive a marker name as a BSTR and are told apart only
        /// by DispId 1 versus 2.
        /// </summary>
        [DispId(1)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onplaymarker([MarshalAs(UnmanagedType.BStr)] string MarkerName);
        
        [DispId(2)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmarker([MarshalAs(UnmanagedType.BStr)] string MarkerName);
        
        [DispId(3)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmousemove(int Button, int Shift, int X, int Y);
        
        [DispId(4)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmouseover();
        
        [DispId(5)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmouseout();
        
        [DispId(6)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmousedown(int Button, int Shift, int X, int Y);
        
        [DispId(7)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmouseup(int Button, int Shift, int X, int Y);
        
        [DispId(8)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ondblclick();
        
        [DispId(9)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onclick();
        
        /// <summary>
        /// onmedialoaded passes the loaded URL as a BSTR marshaled to a managed string.
        /// </summary>
        [DispId(10)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onmedialoaded([MarshalAs(UnmanagedType.BStr)] string URL);
        
        /// <summary>
        /// onseek reports a double time, matching the value Seek accepts on ISpriteCtl.
        /// </summary>
        [DispId(11)]
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onseek(double Time);
        
        /// <summary>
        /// onframeseek reports an unsigned frame, matching the uint that FrameSeek takes.
        /// </summary>
        [DispId(12)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onframeseek(uint Frame);
        
        [DispId(13)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onstop();
        
        [DispId(14)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onpause();
        
        [DispId(15)]
        [MethodImplAttribute(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void onplay();
    }
    
    /// <summary>
    /// Each ISpriteCtlEvents delegate keeps the parameters of the event it is named after. The
    /// click and double-click handlers take nothing.
    /// </summary>
    [ComVisible(false)]
    public delegate void ISpriteCtlEvents_onclickEventHandler();
    
    [ComVisible(false)]
    public delegate void ISpriteCtlEvents_ondblclickEventHandler();
    
    /// <summary>
    /// The frame handler takes a uint, so the frame value reaches the handler with the same range
    /// the event declares.
    /// </summary>
    [ComVisible(false)]
    public delegate void ISpriteCtlEvents_onframeseekEventHandler(uint Frame);
    
    [ComVisible(false)]
    public delegate void ISpriteCtlEvents_onmarkerEventHandler([MarshalAs(UnmanagedType.BStr)] string MarkerName);
    
    [ComVisible(false)]
    public delegate void ISpriteCtlEvents_onmedialoadedEventHandler([MarshalAs(UnmanagedType.BStr)] string URL);
    
    /// <summary>
    /// The mouse-down handler keeps the event's Button, Shift, X, Y ints in order.
    /// </summary>
    [ComVisible(false)]
    public delegate void ISpriteCtlEvents_onmousedownEventHandler(int Button, int Shift, int X, int Y);
}
#pragma warning restore 1591
