// Stand-in for the COM component's connection points. This machine has no COM and the component
// itself can't be had, so this plain class plays its part: one connection point container holding
// one connection point for one event interface's IID, whose advised sinks a caller fires events to,
// as the component does. It is not the component.
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace Stubs
{
    public sealed class ConnectionPointStub : IConnectionPointContainer, IConnectionPoint
    {
        /// <summary>CONNECT_E_NOCONNECTION: no such connection point, or no such cookie.</summary>
        public const int CONNECT_E_NOCONNECTION = unchecked((int)0x80040200);

        private readonly Guid iid;
        private readonly SortedDictionary<int, object> sinks = new SortedDictionary<int, object>();
        private int lastCookie;

        public ConnectionPointStub(Guid iid)
        {
            this.iid = iid;
        }

        /// <summary>The sinks advised and not yet unadvised, in the order they were advised.</summary>
        public IReadOnlyCollection<object> Sinks => sinks.Values;

        /// <summary>Calls every advised sink of type T in turn, as the component fires an event.</summary>
        public void Fire<T>(Action<T> call)
        {
            foreach (object sink in new List<object>(sinks.Values))
                if (sink is T target)
                    call(target);
        }

        /// <summary>
        /// Does the runtime's part for a component object: creates the event provider that the
        /// [ComEventInterface] attribute of the ..._Event interface T names, with this stand-in as
        /// its connection point container.
        /// </summary>
        public T CreateEventProvider<T>() where T : class
        {
            ComEventInterfaceAttribute attribute = typeof(T).GetCustomAttribute<ComEventInterfaceAttribute>()
                ?? throw new ArgumentException(typeof(T) + " has no ComEventInterface attribute.");
            return (T)Activator.CreateInstance(attribute.EventProvider, this);
        }

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            if (riid != iid)
                throw new COMException("No connection point for " + riid, CONNECT_E_NOCONNECTION);
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = ++lastCookie;
            sinks.Add(pdwCookie, pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            if (!sinks.Remove(dwCookie))
                throw new COMException("No sink advised under cookie " + dwCookie, CONNECT_E_NOCONNECTION);
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) => throw new NotImplementedException();

        public void GetConnectionInterface(out Guid pIID) => throw new NotImplementedException();

        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) => throw new NotImplementedException();

        public void EnumConnections(out IEnumConnections ppEnum) => throw new NotImplementedException();
    }
}
