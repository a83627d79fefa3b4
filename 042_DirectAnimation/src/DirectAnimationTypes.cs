namespace DirectAnimation
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    // Types the part's files use and declare nowhere. Each coclass interface carries the Guid of
    // its default interface where the code gives it (DABehavior, DABoolean, DABbox2 and
    // DAJoinStyle have no class here and stand for their interfaces). The code gives no Guid or
    // member of its own for IDAColor, IDADashStyle, the viewer control interfaces, the result
    // interfaces, IRunningObjectTable and IEnumString, nor any event of _IDAViewEvents.
    [ComImport]
    [Guid("C46C1BE1-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DACameraClass))]
    public interface DACamera : IDACamera
    {
    }

    [ComImport]
    [Guid("28A4B924-61FE-11D2-A740-00C04F79754C")]
    [CoClass(typeof(DAColorClass))]
    public interface DAColor : IDA2Color
    {
    }

    [CoClass(typeof(DADashStyleClass))]
    public interface DADashStyle : IDADashStyle
    {
    }

    [ComImport]
    [Guid("C46C1BEB-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAEndStyleClass))]
    public interface DAEndStyle : IDAEndStyle
    {
    }

    [ComImport]
    [Guid("C46C1BC3-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAStringClass))]
    public interface DAString : IDAString
    {
    }

    [ComImport]
    [Guid("C46C1BC7-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAPoint2Class))]
    public interface DAPoint2 : IDAPoint2
    {
    }

    [ComImport]
    [Guid("C46C1BD7-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAPoint3Class))]
    public interface DAPoint3 : IDAPoint3
    {
    }

    [ComImport]
    [Guid("C46C1BE3-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DASoundClass))]
    public interface DASound : IDASound
    {
    }

    [ComImport]
    [Guid("C46C1BDB-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DATransform3Class))]
    public interface DATransform3 : IDATransform3
    {
    }

    [ComImport]
    [Guid("D5570790-57E2-11D2-933F-00A0C9B72D4D")]
    [CoClass(typeof(DAViewClass))]
    public interface DAView : IDA3View, _IDAViewEvents_Event
    {
    }

    [ComImport]
    [Guid("09509866-79AA-11D2-8BF5-00C04FC2F51D")]
    [CoClass(typeof(DAViewerControlClass))]
    public interface DAViewerControl : IDA3ViewerControl, _IDAViewerControlEvents_Event
    {
    }

    [ComImport]
    [Guid("09509867-79AA-11D2-8BF5-00C04FC2F51D")]
    [CoClass(typeof(DAViewerControlWindowedClass))]
    public interface DAViewerControlWindowed : IDA3ViewerControlWindowed, _IDAViewerControlEvents_Event
    {
    }

    [ComImport]
    [Guid("6E0B5FC4-4D1E-11D2-AA53-00C04FC2F60F")]
    [CoClass(typeof(DAStaticsClass))]
    public interface DAStatics : IDA3Statics
    {
    }

    [ComImport]
    [Guid("5F00F545-DF18-11D1-AB6F-00C04FD92B6B")]
    [CoClass(typeof(DALineStyleClass))]
    public interface DALineStyle : IDA2LineStyle
    {
    }

    [ComImport]
    [Guid("C46C1BD1-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAMatteClass))]
    public interface DAMatte : IDAMatte
    {
    }

    [ComImport]
    [Guid("C46C1BE5-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAMicrophoneClass))]
    public interface DAMicrophone : IDAMicrophone
    {
    }

    [ComImport]
    [Guid("C46C1BD5-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAMontageClass))]
    public interface DAMontage : IDAMontage
    {
    }

    [ComImport]
    [Guid("9CDE7340-3C20-11D0-A330-00AA00B92C03")]
    [CoClass(typeof(DANumberClass))]
    public interface DANumber : IDANumber
    {
    }

    [ComImport]
    [Guid("C46C1BF3-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAPairClass))]
    public interface DAPair : IDAPair
    {
    }

    [ComImport]
    [Guid("C46C1BCF-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAPath2Class))]
    public interface DAPath2 : IDAPath2
    {
    }

    [ComImport]
    [Guid("C46C1BCB-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DATransform2Class))]
    public interface DATransform2 : IDATransform2
    {
    }

    [ComImport]
    [Guid("B90E525A-574A-11D1-8E7B-00C04FC29D46")]
    [CoClass(typeof(DAEventClass))]
    public interface DAEvent : IDA2Event
    {
    }

    [ComImport]
    [Guid("960D8EFF-E494-11D1-AB75-00C04FD92B6B")]
    [CoClass(typeof(DAFontStyleClass))]
    public interface DAFontStyle : IDA2FontStyle
    {
    }

    [ComImport]
    [Guid("EB5093C7-56F9-11D2-88CE-00C04FA35859")]
    [CoClass(typeof(DAGeometryClass))]
    public interface DAGeometry : IDA3Geometry
    {
    }

    [ComImport]
    [Guid("AF868305-AB0B-11D0-876A-00C04FC29D46")]
    [CoClass(typeof(DAUserDataClass))]
    public interface DAUserData : IDAUserData
    {
    }

    [ComImport]
    [Guid("C46C1BC9-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAVector2Class))]
    public interface DAVector2 : IDAVector2
    {
    }

    [ComImport]
    [Guid("C46C1BD9-3C52-11D0-9200-848C1D000000")]
    [CoClass(typeof(DAVector3Class))]
    public interface DAVector3 : IDAVector3
    {
    }

    [ComImport]
    [Guid("3089D9A0-4CE1-11D2-933E-00A0C9B72D4D")]
    [CoClass(typeof(DAArrayClass))]
    public interface DAArray : IDA3Array
    {
    }

    [ComImport]
    [Guid("5DFB2650-9668-11D0-B17B-00C04FC2A0CA")]
    [CoClass(typeof(DATupleClass))]
    public interface DATuple : IDATuple
    {
    }

    [ComImport]
    [Guid("283807B7-2C60-11D0-A31D-00AA00B92C03")]
    public interface DABehavior : IDABehavior
    {
    }

    [ComImport]
    [Guid("C46C1BC0-3C52-11D0-9200-848C1D000000")]
    public interface DABoolean : IDABoolean
    {
    }

    [ComImport]
    [Guid("C46C1BCD-3C52-11D0-9200-848C1D000000")]
    public interface DABbox2 : IDABbox2
    {
    }

    [ComImport]
    [Guid("C46C1BED-3C52-11D0-9200-848C1D000000")]
    public interface DAJoinStyle : IDAJoinStyle
    {
    }

    public interface IDAColor : IDABehavior
    {
    }

    public interface IDADashStyle : IDABehavior
    {
    }

    public interface IDAViewerControl
    {
    }

    public interface IDAViewerControlWindowed
    {
    }

    public interface IDADXTransformResult
    {
    }

    public interface DAImportationResult
    {
    }

    public interface DAPickableResult
    {
    }

    public interface IRunningObjectTable
    {
    }

    public interface IEnumString
    {
    }

    public interface _IDAViewEvents
    {
    }

    [ComVisible(false)]
    public interface _IDAViewEvents_Event
    {
    }

    [StructLayout(LayoutKind.Sequential, Pack=4)]
    public struct tagPOINT
    {
        public int x;

        public int y;
    }

    [StructLayout(LayoutKind.Sequential, Pack=4)]
    public struct tagRECT
    {
        public int left;

        public int top;

        public int right;

        public int bottom;
    }

    [StructLayout(LayoutKind.Explicit, Pack=4)]
    public struct __MIDL_IWinTypes_0009
    {
        [FieldOffset(0)]
        public int hInproc;

        [FieldOffset(0)]
        public int hRemote;
    }

    [StructLayout(LayoutKind.Sequential, Pack=4)]
    public struct _RemotableHandle
    {
        public int fContext;

        public __MIDL_IWinTypes_0009 u;
    }

    // The bind options in their objidl.h layout.
    [StructLayout(LayoutKind.Sequential, Pack=4)]
    [ComConversionLoss()]
    public struct tagBIND_OPTS2
    {
        public uint cbStruct;

        public uint grfFlags;

        public uint grfMode;

        public uint dwTickCountDeadline;

        public uint dwTrackFlags;

        public uint dwClassContext;

        public uint locale;

        [ComConversionLoss()]
        public IntPtr pServerInfo;
    }

    // The Guid is the one _IDAViewerControlEvents_EventProvider asks the connection point for;
    // the code gives the events' names only, no DispIds or parameters.
    [ComImport]
    [Guid("3584F274-61EA-11D2-8BD9-00C04FC2F51D")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _IDAViewerControlEvents
    {
        void Resume();

        void Pause();

        void Stop();

        void Error();

        void KeyDown();

        void KeyUp();

        void KeyPress();

        void Click();

        void MouseMove();

        void MouseDown();

        void MouseUp();

        void Start();
    }

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_ResumeEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_PauseEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_StopEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_ErrorEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_KeyDownEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_KeyUpEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_KeyPressEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_MouseMoveEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_MouseDownEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_MouseUpEventHandler();

    [ComVisible(false)]
    public delegate void _IDAViewerControlEvents_StartEventHandler();

    [ComEventInterface(typeof(_IDAViewerControlEvents), typeof(_IDAViewerControlEvents_EventProvider))]
    [ComVisible(false)]
    public interface _IDAViewerControlEvents_Event
    {
        event _IDAViewerControlEvents_ResumeEventHandler _IDAViewerControlEvents_Event_Resume;

        event _IDAViewerControlEvents_PauseEventHandler _IDAViewerControlEvents_Event_Pause;

        event _IDAViewerControlEvents_StopEventHandler _IDAViewerControlEvents_Event_Stop;

        event _IDAViewerControlEvents_ErrorEventHandler Error;

        event _IDAViewerControlEvents_KeyDownEventHandler KeyDown;

        event _IDAViewerControlEvents_KeyUpEventHandler KeyUp;

        event _IDAViewerControlEvents_KeyPressEventHandler KeyPress;

        event _IDAViewerControlEvents_ClickEventHandler Click;

        event _IDAViewerControlEvents_MouseMoveEventHandler MouseMove;

        event _IDAViewerControlEvents_MouseDownEventHandler MouseDown;

        event _IDAViewerControlEvents_MouseUpEventHandler MouseUp;

        event _IDAViewerControlEvents_StartEventHandler _IDAViewerControlEvents_Event_Start;
    }

    public partial class DAViewerControlClass
    {

        public virtual extern event _IDAViewerControlEvents_ResumeEventHandler _IDAViewerControlEvents_Event_Resume;

        public virtual extern event _IDAViewerControlEvents_PauseEventHandler _IDAViewerControlEvents_Event_Pause;

        public virtual extern event _IDAViewerControlEvents_StopEventHandler _IDAViewerControlEvents_Event_Stop;

        public virtual extern event _IDAViewerControlEvents_ErrorEventHandler Error;

        public virtual extern event _IDAViewerControlEvents_KeyDownEventHandler KeyDown;

        public virtual extern event _IDAViewerControlEvents_KeyUpEventHandler KeyUp;

        public virtual extern event _IDAViewerControlEvents_KeyPressEventHandler KeyPress;

        public virtual extern event _IDAViewerControlEvents_ClickEventHandler Click;

        public virtual extern event _IDAViewerControlEvents_MouseMoveEventHandler MouseMove;

        public virtual extern event _IDAViewerControlEvents_MouseDownEventHandler MouseDown;

        public virtual extern event _IDAViewerControlEvents_MouseUpEventHandler MouseUp;

        public virtual extern event _IDAViewerControlEvents_StartEventHandler _IDAViewerControlEvents_Event_Start;
    }

    public partial class DAViewerControlWindowedClass
    {

        public virtual extern event _IDAViewerControlEvents_ResumeEventHandler _IDAViewerControlEvents_Event_Resume;

        public virtual extern event _IDAViewerControlEvents_PauseEventHandler _IDAViewerControlEvents_Event_Pause;

        public virtual extern event _IDAViewerControlEvents_StopEventHandler _IDAViewerControlEvents_Event_Stop;

        public virtual extern event _IDAViewerControlEvents_ErrorEventHandler Error;

        public virtual extern event _IDAViewerControlEvents_KeyDownEventHandler KeyDown;

        public virtual extern event _IDAViewerControlEvents_KeyUpEventHandler KeyUp;

        public virtual extern event _IDAViewerControlEvents_KeyPressEventHandler KeyPress;

        public virtual extern event _IDAViewerControlEvents_ClickEventHandler Click;

        public virtual extern event _IDAViewerControlEvents_MouseMoveEventHandler MouseMove;

        public virtual extern event _IDAViewerControlEvents_MouseDownEventHandler MouseDown;

        public virtual extern event _IDAViewerControlEvents_MouseUpEventHandler MouseUp;

        public virtual extern event _IDAViewerControlEvents_StartEventHandler _IDAViewerControlEvents_Event_Start;
    }


    internal sealed partial class _IDAViewerControlEvents_EventProvider
    {
        event _IDAViewerControlEvents_ResumeEventHandler _IDAViewerControlEvents_Event._IDAViewerControlEvents_Event_Resume
        {
            add { this.add_Resume(value); }
            remove { this.remove_Resume(value); }
        }

        event _IDAViewerControlEvents_PauseEventHandler _IDAViewerControlEvents_Event._IDAViewerControlEvents_Event_Pause
        {
            add { this.add_Pause(value); }
            remove { this.remove_Pause(value); }
        }

        event _IDAViewerControlEvents_StopEventHandler _IDAViewerControlEvents_Event._IDAViewerControlEvents_Event_Stop
        {
            add { this.add_Stop(value); }
            remove { this.remove_Stop(value); }
        }

        event _IDAViewerControlEvents_ErrorEventHandler _IDAViewerControlEvents_Event.Error
        {
            add { this.add_Error(value); }
            remove { this.remove_Error(value); }
        }

        event _IDAViewerControlEvents_KeyDownEventHandler _IDAViewerControlEvents_Event.KeyDown
        {
            add { this.add_KeyDown(value); }
            remove { this.remove_KeyDown(value); }
        }

        event _IDAViewerControlEvents_KeyUpEventHandler _IDAViewerControlEvents_Event.KeyUp
        {
            add { this.add_KeyUp(value); }
            remove { this.remove_KeyUp(value); }
        }

        event _IDAViewerControlEvents_KeyPressEventHandler _IDAViewerControlEvents_Event.KeyPress
        {
            add { this.add_KeyPress(value); }
            remove { this.remove_KeyPress(value); }
        }

        event _IDAViewerControlEvents_ClickEventHandler _IDAViewerControlEvents_Event.Click
        {
            add { this.add_Click(value); }
            remove { this.remove_Click(value); }
        }

        event _IDAViewerControlEvents_MouseMoveEventHandler _IDAViewerControlEvents_Event.MouseMove
        {
            add { this.add_MouseMove(value); }
            remove { this.remove_MouseMove(value); }
        }

        event _IDAViewerControlEvents_MouseDownEventHandler _IDAViewerControlEvents_Event.MouseDown
        {
            add { this.add_MouseDown(value); }
            remove { this.remove_MouseDown(value); }
        }

        event _IDAViewerControlEvents_MouseUpEventHandler _IDAViewerControlEvents_Event.MouseUp
        {
            add { this.add_MouseUp(value); }
            remove { this.remove_MouseUp(value); }
        }

        event _IDAViewerControlEvents_StartEventHandler _IDAViewerControlEvents_Event._IDAViewerControlEvents_Event_Start
        {
            add { this.add_Start(value); }
            remove { this.remove_Start(value); }
        }

        // Dispose's cleanup: every sink unadvised and the connection point released.
        private void Finalize()
        {
            Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint != null)
                {
                    foreach (_IDAViewerControlEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                Monitor.Exit(this);
            }
        }
    }
}
