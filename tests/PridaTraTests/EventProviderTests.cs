/*
 * Tests an event provider that links .NET handlers to a COM-style connection point, with a
 * hand-built fake standing in for the component. Each test builds the provider over a fresh fake
 * and adds or removes handlers through add_/remove_. It then checks which cookies stay advised and
 * which handlers run when the fake raises both events. Cookies come out as 1, 2, 3 in Advise
 * order, so the expected key lists follow from the order of adds.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices.ComTypes;
using PridaTra;
using Xunit;

namespace PridaTraTests
{
    /// <summary>
    /// The component's connection point, made here: it keeps each advised sink under its cookie.
    /// </summary>
    internal sealed class ConnectionPoint : IConnectionPointContainer, IConnectionPoint
    {
        public readonly Dictionary<int, _IZenderixDV2DVApplicationEvents> Sinks = new Dictionary<int, _IZenderixDV2DVApplicationEvents>();
        public Guid FoundId;
        /// <summary>
        /// Incremented before use, so the first cookie is 1 and one instance never reuses a cookie.
        /// </summary>
        private int lastCookie;

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            // Lets a test check which IID the provider asked for.
            FoundId = riid;
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            pdwCookie = ++lastCookie;
            Sinks.Add(pdwCookie, (_IZenderixDV2DVApplicationEvents)pUnkSink);
        }

        public void Unadvise(int dwCookie)
        {
            Sinks.Remove(dwCookie);
        }

        /// <summary>
        /// The component raising NewGraphState, then NewEmbeddedDataAvailable, on every sink.
        /// </summary>
        public void Raise(int state)
        {
            // Iterating a copy lets a handler unadvise during Raise without breaking the
            // dictionary enumerator. Every sink gets both events, so each must pass on only its
            // own.
            foreach (var sink in new List<_IZenderixDV2DVApplicationEvents>(Sinks.Values))
            {
                sink.NewGraphState(state);
                sink.NewEmbeddedDataAvailable();
            }
        }

        /// <summary>
        /// These tests reach only FindConnectionPoint, Advise and Unadvise, so the rest throw.
        /// </summary>
        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) => throw new NotSupportedException();

        public void GetConnectionInterface(out Guid pIID) => throw new NotSupportedException();

        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) => throw new NotSupportedException();

        public void EnumConnections(out IEnumConnections ppEnum) => throw new NotSupportedException();
    }

    public class EventProviderTests
    {
        private readonly ConnectionPoint point = new ConnectionPoint();
        private readonly _IZenderixDV2DVApplicationEvents_EventProvider provider;
        private readonly List<string> calls = new List<string>();

        /// <summary>
        /// xUnit makes a new instance per test, so each test starts with no sinks and cookies from
        /// 1.
        /// </summary>
        public EventProviderTests()
        {
            provider = new _IZenderixDV2DVApplicationEvents_EventProvider(point);
        }

        private void Data() => calls.Add("data");

        private void Graph(int state) => calls.Add("graph " + state);

        [Fact]
        public void EachHandlerGetsItsOwnSinkOnTheEventInterfacesConnectionPoint()
        {
            provider.add_NewEmbeddedDataAvailable(Data);
            provider.add_NewGraphState(Graph);

            Assert.Equal(typeof(_IZenderixDV2DVApplicationEvents).GUID, point.FoundId);
            // Data was added first, so its sink got cookie 1 and Graph's got 2: one Advise per
            // handler.
            Assert.Equal(new[] { 1, 2 }, point.Sinks.Keys);
            point.Raise(2);
            // Sink 1 passes only NewEmbeddedDataAvailable to Data, then sink 2 passes only
            // NewGraphState(2) to Graph.
            Assert.Equal(new[] { "data", "graph 2" }, calls);
        }

        [Fact]
        public void RemovingAHandlerUnadvisesItsCookie()
        {
            provider.add_NewGraphState(Graph);
            provider.add_NewEmbeddedDataAvailable(Data);
            provider.remove_NewGraphState(Graph);

            Assert.Equal(new[] { 2 }, point.Sinks.Keys);
            point.Raise(1);
            Assert.Equal(new[] { "data" }, calls);
        }

        [Fact]
        public void AHandlerAddedTwiceNeedsTwoRemoves()
        {
            provider.add_NewGraphState(Graph);
            provider.add_NewEmbeddedDataAvailable(Data);
            provider.add_NewEmbeddedDataAvailable(Data);

            provider.remove_NewEmbeddedDataAvailable(Data);
            // The adds got cookies 1, 2, 3, and the first removal drops 2, the earlier of Data's
            // two sinks.
            Assert.Equal(new[] { 1, 3 }, point.Sinks.Keys);
            provider.remove_NewEmbeddedDataAvailable(Data);
            Assert.Equal(new[] { 1 }, point.Sinks.Keys);
        }

        [Fact]
        public void RemovingAnUnknownHandlerChangesNothing()
        {
            provider.remove_NewGraphState(Graph);
            provider.add_NewEmbeddedDataAvailable(Data);
            provider.remove_NewGraphState(Graph);
            // A new lambda is a different delegate from Data, so it matches no sink.
            provider.remove_NewEmbeddedDataAvailable(() => { });

            Assert.Equal(new[] { 1 }, point.Sinks.Keys);
            point.Raise(0);
            Assert.Equal(new[] { "data" }, calls);
        }
    }
}
