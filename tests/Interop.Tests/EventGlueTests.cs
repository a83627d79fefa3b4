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
        [InlineData(typeof(RDS.IADCEvents_Event))]
        [InlineData(typeof(UPLOADMANAGERLib.DMPCUploadEvents_Event))]
        [InlineData(typeof(IEXTagLib.HTMLPersistEvents_Event), typeof(IEXTagLib.LayoutRectEvents_Event))]
        [InlineData(typeof(HHCTRLLib._HHCtrlEvents_Event))]
        [InlineData(typeof(TVCLib._DTvcEvents_Event))]
        [InlineData(typeof(Oxygen.IMobileEvents_Event))]
        [InlineData(typeof(TSHOOTLib._ITSHOOTCtrlEvents_Event))]
        [InlineData(typeof(POPUPLib._DPopupEvents_Event))]
        [InlineData(typeof(DFRGUILib.IDfrgEvents_Event))]
        [InlineData(typeof(ASControls.DInstallEngineCtlEvents_Event))]
        [InlineData(typeof(NUSRMGRLib.DToolbarEvents_Event))]
        [InlineData(typeof(X3Formula.__X3Formule_Event))]
        [InlineData(typeof(ASFCHOPLib.IASFChopperEvent_Event))]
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
