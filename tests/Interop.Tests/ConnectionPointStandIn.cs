using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using ComTypes = System.Runtime.InteropServices.ComTypes;

namespace Interop.Tests
{
    /// <summary>
    /// Stands in for a COM object's connection-point container and its one connection point:
    /// records the interface Guid asked for, the sinks advised and the cookies unadvised.
    /// </summary>
    public sealed class ConnectionPointStandIn :
        UCOMIConnectionPointContainer, UCOMIConnectionPoint,
        ComTypes.IConnectionPointContainer, ComTypes.IConnectionPoint
    {
        public readonly List<Guid> GuidsAsked = new List<Guid>();
        public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
        public readonly List<int> Unadvised = new List<int>();
        private int nextCookie = 1;

        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP)
        {
            GuidsAsked.Add(riid);
            ppCP = this;
        }

        public void FindConnectionPoint(ref Guid riid, out ComTypes.IConnectionPoint ppCP)
        {
            GuidsAsked.Add(riid);
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = nextCookie++;
            Sinks.Add(pdwCookie, pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            Unadvised.Add(dwCookie);
            Sinks.Remove(dwCookie);
        }

        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) => throw new NotSupportedException();
        public void EnumConnectionPoints(out ComTypes.IEnumConnectionPoints ppEnum) => throw new NotSupportedException();
        public void GetConnectionInterface(out Guid pIID) => throw new NotSupportedException();
        public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) => ppCPC = this;
        public void GetConnectionPointContainer(out ComTypes.IConnectionPointContainer ppCPC) => ppCPC = this;
        public void EnumConnections(out UCOMIEnumConnections ppEnum) => throw new NotSupportedException();
        public void EnumConnections(out ComTypes.IEnumConnections ppEnum) => throw new NotSupportedException();
    }
}
