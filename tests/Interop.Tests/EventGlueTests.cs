using System;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using System.Runtime.InteropServices;
using Xunit;

namespace Interop.Tests
{
    /// <summary>
    /// The event glue of each interop part, joined as the runtime joins it: the X_Event interface's
    /// ComEventInterface attribute names the source interface X and the provider; handlers added
    /// through X_Event are advised on the connection point, receive the events raised on the sinks,
    /// and a removed handler's sink is unadvised.
    /// </summary>
    public class EventGlueTests
    {
        [Theory]
        [InlineData(typeof(RestoreUILib.DRstrProgressEvents_Event))]
        [InlineData(typeof(iPlotLibrary.IiPlotXEvents_Event), typeof(iPlotLibrary.IiXYPlotXEvents_Event))]
        [InlineData(typeof(MSRTEDITLib._IMSREditcontrolEvents_Event))]
        [InlineData(typeof(NetMeetingLib._INetMeetingEvents_Event))]
        [InlineData(typeof(LDDATETIMELib._DLDDateEvents_Event), typeof(LDDATETIMELib._DLDTimeEvents_Event))]
        [InlineData(typeof(WEBVWLib.DThumbCtlEvents_Event), typeof(WEBVWLib.DWebViewFolderIconEvents_Event))]
        [InlineData(typeof(DAExpressLib.IMMSeqEvents_Event), typeof(DAExpressLib.IMMSeqMgrEvents_Event), typeof(DAExpressLib.IPathCtlEvents_Event), typeof(DAExpressLib.ISGrfxCtlEvents_Event), typeof(DAExpressLib.ISpriteCtlEvents_Event))]
        [InlineData(typeof(RDS.IADCEvents_Event))]
        [InlineData(typeof(VALLAVIKForm.ControlEvents_Event))]
        [InlineData(typeof(MSForms.CommandButtonEvents_Event), typeof(MSForms.FormEvents_Event), typeof(MSForms.ImageEvents_Event), typeof(MSForms.LabelControlEvents_Event), typeof(MSForms.MdcComboEvents_Event), typeof(MSForms.MdcOptionButtonEvents_Event), typeof(MSForms.MdcTextEvents_Event), typeof(MSForms.MdcToggleButtonEvents_Event), typeof(MSForms.MultiPageEvents_Event), typeof(MSForms.OptionFrameEvents_Event), typeof(MSForms.ScrollbarEvents_Event), typeof(MSForms.SpinbuttonEvents_Event), typeof(MSForms.TabStripEvents_Event))]
        [InlineData(typeof(WMPCore._WMPCoreEvents_Event))]
        [InlineData(typeof(MSVidCtlLib._IMSVidCtlEvents_Event), typeof(MSVidCtlLib.IMSVidTunerEvent_Event), typeof(MSVidCtlLib.IMSVidWebDVDEvent_Event), typeof(MSVidCtlLib.IMSVidFilePlaybackEvent_Event), typeof(MSVidCtlLib.IMSVidVideoRendererEvent_Event), typeof(MSVidCtlLib.IMSVidStreamBufferSinkEvent_Event), typeof(MSVidCtlLib.IMSVidStreamBufferSourceEvent_Event))]
        [InlineData(typeof(UPLOADMANAGERLib.DMPCUploadEvents_Event))]
        [InlineData(typeof(IEXTagLib.HTMLPersistEvents_Event), typeof(IEXTagLib.LayoutRectEvents_Event))]
        [InlineData(typeof(HHCTRLLib._HHCtrlEvents_Event))]
        [InlineData(typeof(TVCLib._DTvcEvents_Event))]
        [InlineData(typeof(ComCtl3.__CoolBar_Event))]
        [InlineData(typeof(BrowseUI._mbEvents_Event), typeof(BrowseUI.IMediaHost_Event))]
        [InlineData(typeof(SystemMonitor.DISystemMonitorEvents_Event))]
        [InlineData(typeof(RDCCLIENTHOSTLib._ISAFRemoteDesktopClientEvents_Event), typeof(RDCCLIENTHOSTLib._ISAFRemoteDesktopDataChannelEvents_Event))]
        [InlineData(typeof(WEBSHELLLib._Shelsel2Events_Event))]
        [InlineData(typeof(LDVPDLGSLib._DLDVPListVirusesEvents_Event), typeof(LDVPDLGSLib._DLDVPStorageViewEvents_Event))]
        [InlineData(typeof(LDVPTASKFSLib._DLDVPTaskFSEvents_Event))]
        [InlineData(typeof(CRQUERYENGINE._IQEConnectionEvents_Event), typeof(CRQUERYENGINE._IQERowsetColumnEvents_Event), typeof(CRQUERYENGINE._IQERowsetEvents_Event), typeof(CRQUERYENGINE._IQETableEvents_Event))]
        [InlineData(typeof(CRVIEWER9Lib._ICRViewerEvents_Event))]
        [InlineData(typeof(Access._CommandButtonEvents_Event))]
        [InlineData(typeof(IEScriptObjectModel.IOmFormEvents_Event), typeof(IEScriptObjectModel.IOmLinkEvents_Event), typeof(IEScriptObjectModel.IOmWindowEvents_Event))]
        [InlineData(typeof(CRAXDRT.ICrystalReportExportEvents_Event), typeof(CRAXDRT.ICrystalReportSourceEvents_Event), typeof(CRAXDRT.IReportEvent_Event), typeof(CRAXDRT.ISectionEvent_Event))]
        [InlineData(typeof(SourceView._ISourceViewEvents_Event))]
        [InlineData(typeof(DBNamespaceLib.IDBNamespaceEvents_Event))]
        [InlineData(typeof(MMC20.AppEvents_Event))]
        [InlineData(typeof(HelpServiceTypeLib.DSAFCabinetEvents_Event), typeof(HelpServiceTypeLib.DSAFDataCollectionEvents_Event))]
        [InlineData(typeof(Messenger.DMsgrObjectEvents_Event))]
        [InlineData(typeof(VsHelp.IVsHelpEvents_Event))]
        [InlineData(typeof(DirectAnimation._IDAViewerControlEvents_Event))]
        [InlineData(typeof(MessengerPrivate.DMessengerPrivateEvents_Event), typeof(MessengerPrivate.DMsgrSessionEvents_Event), typeof(MessengerPrivate.DMsgrSessionManagerEvents_Event))]
        [InlineData(typeof(HelpCenterTypeLib.DPCHConnectionCheckEvents_Event), typeof(HelpCenterTypeLib.DPCHToolBarEvents_Event))]
        [InlineData(typeof(STTNGS3A_SLib.IAOCNotify_Event), typeof(STTNGS3A_SLib.INetworkNotify_Event), typeof(STTNGS3A_SLib.IPhoneInfoNotify_Event))]
        [InlineData(typeof(DraraTra.IGarbageNotify_Event), typeof(DraraTra.INetwork4Notify_Event), typeof(DraraTra.IPhoneInfo4Notify_Event), typeof(DraraTra.IProfilesNotify_Event))]
        [InlineData(typeof(AlroTec._IZenvodorIRViewerEvents_Event))]
        [InlineData(typeof(BTWIZARDLib._IBtHtmlListEvents_Event))]
        [InlineData(typeof(PrineTro._OrICAPluginEvents_Event))]
        [InlineData(typeof(APCONCTLLib._DApConCtlEvents_Event))]
        [InlineData(typeof(WinHttp.IWinHttpRequestEvents_Event))]
        [InlineData(typeof(BTSTACKSERVERLib._IBTDUNApiEvents_Event), typeof(BTSTACKSERVERLib._IBTFTPApiEvents_Event), typeof(BTSTACKSERVERLib._IBTFaxApiEvents_Event), typeof(BTSTACKSERVERLib._IBTGAPEvents_Event), typeof(BTSTACKSERVERLib._IBTGNWApiEvents_Event), typeof(BTSTACKSERVERLib._IBTHAGApiEvents_Event), typeof(BTSTACKSERVERLib._IBTHSPApiEvents_Event), typeof(BTSTACKSERVERLib._IBTHidApiEvents_Event), typeof(BTSTACKSERVERLib._IBTLAPApiEvents_Event), typeof(BTSTACKSERVERLib._IBTMApiEvents_Event), typeof(BTSTACKSERVERLib._IBTOPPApiEvents_Event), typeof(BTSTACKSERVERLib._IBTOPPDataCallbackEvents_Event), typeof(BTSTACKSERVERLib._IBTSPPApiEvents_Event), typeof(BTSTACKSERVERLib._IBTSYNCApiEvents_Event), typeof(BTSTACKSERVERLib._IBTSYNCDataCallbackEvents_Event), typeof(BTSTACKSERVERLib._IBTSecurityCallbackEvents_Event))]
        [InlineData(typeof(CALADAPTERLib.IPhoneCalendarNotify_Event), typeof(CALADAPTERLib.IPhoneCalendarNotify2_Event))]
        [InlineData(typeof(SMS3ASuiteLib.ISMSReceiveNotify_Event))]
        [InlineData(typeof(PhonebookAdapterDS3.IPhonebookNotify_Event))]
        [InlineData(typeof(QuabeVo.ICalendarNotify_Event))]
        [InlineData(typeof(CALL3ALib.ICallNotify_Event))]
        [InlineData(typeof(BrasaTor.DApplicationEvents_Event), typeof(BrasaTor.DFolderEvents_Event), typeof(BrasaTor.DSearchEngineEvents_Event), typeof(BrasaTor.DSearchEvents_Event), typeof(BrasaTor.IApplicationEvents_Event), typeof(BrasaTor.IFolderEvents_Event), typeof(BrasaTor.ISearchEngineEvents_Event), typeof(BrasaTor.ISearchEvents_Event))]
        [InlineData(typeof(LDVPCTLSLib._DLDVPResultsEvents_Event), typeof(LDVPCTLSLib._DLDVPVirusDetailsEvents_Event))]
        [InlineData(typeof(DDSLibrary.ICombEvents_Event), typeof(DDSLibrary.IDDSIconEvents_Event), typeof(DDSLibrary.IDDSLabelEvents_Event), typeof(DDSLibrary.IDdsSurfaceEventControl_Event), typeof(DDSLibrary.IDdsSurfaceEventLayout_Event), typeof(DDSLibrary.IPolylineEvents_Event))]
        [InlineData(typeof(DeploymentLib.IVsdDeployableBuildEvent_Event), typeof(DeploymentLib.IVsdDeployableDeployEvent_Event), typeof(DeploymentLib.IVsdDeployableValidateEvent_Event), typeof(DeploymentLib.IVsdManagedCollectionEvent_Event), typeof(DeploymentLib.IVsdObjectChangeEvent_Event))]
        [InlineData(typeof(VALLAVIK._IDdsGenericEvents_Event), typeof(VALLAVIK._IDdsIconEvents_Event), typeof(VALLAVIK._IDdsTextEvents_Event))]
        [InlineData(typeof(BRADELIX._IDdsLayoutManagerEvents_Event))]
        [InlineData(typeof(Oxygen.IMobileEvents_Event))]
        [InlineData(typeof(TSHOOTLib._ITSHOOTCtrlEvents_Event))]
        [InlineData(typeof(POPUPLib._DPopupEvents_Event))]
        [InlineData(typeof(DFRGUILib.IDfrgEvents_Event))]
        [InlineData(typeof(ASControls.DInstallEngineCtlEvents_Event))]
        [InlineData(typeof(NUSRMGRLib.DToolbarEvents_Event))]
        [InlineData(typeof(X3Formula.__X3Formule_Event))]
        [InlineData(typeof(ASFCHOPLib.IASFChopperEvent_Event))]
        [InlineData(typeof(BradeVio.ICallNotifyEx_Event))]
        [InlineData(typeof(AldeTix.IFTNotify_Event))]
        [InlineData(typeof(CalleTro.ISMLNotify_Event), typeof(CalleTro.ISMLServerNotify_Event))]
        [InlineData(typeof(OLEPRNLib._InstallEvent_Event))]
        [InlineData(typeof(DGLOGSLib._IDglogsComEvents_Event))]
        [InlineData(typeof(SnapshotViewerControl.DSnapshotViewerEvents_Event))]
        [InlineData(typeof(SERVICELAYERLib.ISLDeviceListNotify_Event), typeof(SERVICELAYERLib.ISLMediaControlNotify_Event))]
        [InlineData(typeof(COMPATUILib._IProgViewEvents_Event), typeof(COMPATUILib._ISelectFileEvents_Event))]
        [InlineData(typeof(VIActiveXForm.IVIFormEvents_Event))]
        public void HandlersAddedThroughTheEventInterfaceReceiveTheSourceInterfaceEvents(params Type[] eventInterfaces)
        {
            foreach (Type eventInterface in eventInterfaces)
            {
                CheckEventInterface(eventInterface);
            }
        }

        private sealed class Recorder
        {
            public readonly List<object[]> Calls = new List<object[]>();
            public void Record(object[] args) => Calls.Add(args);
        }

        private static void CheckEventInterface(Type eventInterface)
        {
            var attribute = eventInterface.GetCustomAttribute<ComEventInterfaceAttribute>();
            Assert.True(attribute != null, eventInterface + " has no ComEventInterface attribute");
            Type source = attribute.SourceInterface;
            var container = new ConnectionPointStandIn();
            object provider = Activator.CreateInstance(attribute.EventProvider,
                BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { container }, null);

            EventInfo[] events = eventInterface.GetEvents();
            Assert.NotEmpty(events);
            // Removing a handler before any was added changes nothing.
            foreach (EventInfo ev in events)
            {
                ev.RemoveEventHandler(provider, MakeHandler(ev.EventHandlerType, new Recorder()));
            }
            var recorders = new Dictionary<string, Recorder>();
            var handlers = new Dictionary<string, Delegate>();
            foreach (EventInfo ev in events)
            {
                var recorder = new Recorder();
                recorders[ev.Name] = recorder;
                handlers[ev.Name] = MakeHandler(ev.EventHandlerType, recorder);
                ev.AddEventHandler(provider, handlers[ev.Name]);
            }
            EventInfo doubled = events[0];
            var second = new Recorder();
            Delegate secondHandler = MakeHandler(doubled.EventHandlerType, second);
            doubled.AddEventHandler(provider, secondHandler);

            Assert.Equal(source.GUID, Assert.Single(container.GuidsAsked.Distinct()));
            Assert.Equal(events.Length + 1, container.Sinks.Count);
            Assert.All(container.Sinks.Values, sink => Assert.IsAssignableFrom(source, sink));

            RaiseAll(source, events, container, recorders, second);

            // Removing a handler that was never added changes nothing.
            doubled.RemoveEventHandler(provider, MakeHandler(doubled.EventHandlerType, new Recorder()));
            Assert.Empty(container.Unadvised);

            int cookie = container.Sinks.Single(s => IsSinkOf(s.Value, secondHandler)).Key;
            doubled.RemoveEventHandler(provider, secondHandler);
            Assert.Equal(new[] { cookie }, container.Unadvised);
            Assert.Equal(events.Length, container.Sinks.Count);

            foreach (Recorder r in recorders.Values.Concat(new[] { second }))
            {
                r.Calls.Clear();
            }
            RaiseAll(source, events, container, recorders, null);
            Assert.Empty(second.Calls);

            // Dispose ends every advisory connection still open. The stand-in is not a COM object, so
            // Marshal.ReleaseComObject rejects it when the connection point is released.
            try
            {
                ((IDisposable)provider).Dispose();
            }
            catch (Exception e) when ((e as TargetInvocationException)?.InnerException is ArgumentException || e is ArgumentException)
            {
            }
            Assert.Empty(container.Sinks);
        }

        private static void RaiseAll(Type source, EventInfo[] events, ConnectionPointStandIn container,
            Dictionary<string, Recorder> recorders, Recorder second)
        {
            foreach (EventInfo ev in events)
            {
                MethodInfo method = SourceMethod(source, ev);
                object[] args = method.GetParameters().Select(p => SampleValue(p.ParameterType)).ToArray();
                object[] expected = (object[])args.Clone();
                foreach (object sink in container.Sinks.Values.ToList())
                {
                    method.Invoke(sink, (object[])expected.Clone());
                }
                Recorder recorder = recorders[ev.Name];
                Assert.True(recorder.Calls.Count == 1, ev.Name + " was received " + recorder.Calls.Count + " times");
                Assert.Equal(expected, recorder.Calls[0]);
                if (second != null && ev == events[0])
                {
                    Assert.Equal(expected, Assert.Single(second.Calls));
                }
            }
        }

        private static MethodInfo SourceMethod(Type source, EventInfo ev)
        {
            MethodInfo[] methods = source.GetMethods();
            MethodInfo method = methods.FirstOrDefault(m => m.Name == ev.Name)
                ?? methods.FirstOrDefault(m => ev.Name.EndsWith("_" + m.Name, StringComparison.Ordinal));
            Assert.True(method != null, source + " has no method for event " + ev.Name);
            return method;
        }

        private static bool IsSinkOf(object sink, Delegate handler) =>
            sink.GetType().GetFields(BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic)
                .Any(f => typeof(Delegate).IsAssignableFrom(f.FieldType) && Equals(f.GetValue(sink), handler));

        private static Delegate MakeHandler(Type delegateType, Recorder recorder)
        {
            MethodInfo invoke = delegateType.GetMethod("Invoke");
            ParameterExpression[] parameters = invoke.GetParameters()
                .Select(p => Expression.Parameter(p.ParameterType, p.Name)).ToArray();
            Expression record = Expression.Call(Expression.Constant(recorder), typeof(Recorder).GetMethod("Record"),
                Expression.NewArrayInit(typeof(object), parameters.Select(p => Expression.Convert(p, typeof(object)))));
            Expression body = invoke.ReturnType == typeof(void)
                ? record
                : Expression.Block(record, Expression.Default(invoke.ReturnType));
            return Expression.Lambda(delegateType, body, parameters).Compile();
        }

        private static object SampleValue(Type type)
        {
            if (type.IsByRef)
            {
                type = type.GetElementType();
            }
            if (type == typeof(string)) return "value";
            if (type == typeof(object)) return "variant";
            if (type == typeof(bool)) return true;
            if (type == typeof(DateTime)) return new DateTime(2001, 2, 3);
            if (type == typeof(IntPtr)) return new IntPtr(7);
            if (type.IsEnum) return Enum.ToObject(type, 1);
            if (type.IsPrimitive || type == typeof(decimal)) return Convert.ChangeType(7, type);
            if (type.IsValueType) return Activator.CreateInstance(type);
            return null;
        }
    }
}
