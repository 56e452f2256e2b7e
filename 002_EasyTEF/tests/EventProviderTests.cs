/*
 * Tests the event provider against a component object that exposes a connection point container.
 * The tests drive callbacks into the advised sinks and read back their ref results. Each test gets
 * a fresh component whose Sinks list holds the sinks currently advised, so its count after add_
 * and remove_ calls shows what the provider connected or disconnected.
 */
using System;
using System.Runtime.InteropServices;
using Stubs;
using Xunit;

namespace EasyTEF.Tests
{
    /// <summary>
    /// Each test makes the provider as the runtime does for a component object, through the
    /// [ComEventInterface] attribute, with the stand-in component in stubs/ as its container.
    /// </summary>
    public class EventProviderTests
    {
        /// <summary>
        /// The component is built with the IID of IEasyTEFDiscadoEvents, so the provider finds its
        /// connection point; a later test builds one with a random Guid to get the refusal.
        /// </summary>
        private readonly ConnectionPointStub component = new ConnectionPointStub(typeof(IEasyTEFDiscadoEvents).GUID);
        private readonly IEasyTEFDiscadoEvents_Event events;

        public EventProviderTests()
        {
            events = component.CreateEventProvider<IEasyTEFDiscadoEvents_Event>();
        }

        [Fact]
        public void SubscribedHandlersGetTheArgumentsAndTheirRefResultsGoBack()
        {
            object seenForms = null;
            events.add_OnEfetuarFormaPagamento((ref bool used, object forms, ref string buffer) =>
            {
                seenForms = forms;
                used = true;
                buffer += ";10,00";
            });
            // Worked value: identifier starts at 4, and the handler writes 4 * 10 + 1 = 41 back
            // through the ref parameter.
            events.add_OnGerarIdentificador((ref int id) => id = id * 10 + 1);
            // Two add_ calls for two different events still give two sinks, one per subscription.
            Assert.Equal(2, component.Sinks.Count);

            bool optionUsed = false;
            string formBuffer = "Dinheiro";
            object modalities = new[] { "Dinheiro", "Cartao" };
            int identifier = 4;
            component.Fire<IEasyTEFDiscadoEvents>(sink => sink.OnEfetuarFormaPagamento(ref optionUsed, modalities, ref formBuffer));
            component.Fire<IEasyTEFDiscadoEvents>(sink => sink.OnGerarIdentificador(ref identifier));

            Assert.Same(modalities, seenForms);
            Assert.True(optionUsed);
            Assert.Equal("Dinheiro;10,00", formBuffer);
            // Both sinks got the event; only the one advised for it ran a handler.
            Assert.Equal(41, identifier);
        }

        [Fact]
        public void EventsWithNoHandlerReturnTheirValuesUnchanged()
        {
            // A subscription for an unrelated event makes a sink exist, so the two calls below
            // reach a sink whose fields for those events are null.
            events.add_OnAntesConfirmacao(() => { });
            bool hasPaper = true;
            object first = "a", second = "b";
            component.Fire<IEasyTEFDiscadoEvents>(sink => sink.OnImpressoraTemPapel(ref hasPaper));
            component.Fire<IEasyTEFDiscadoEvents>(sink => sink.OnValorPersonalizadoReq(ref first, ref second));
            // With no handler, the ref values stay as they were sent: true, "a" and "b".
            Assert.True(hasPaper);
            Assert.Equal("a", first);
            Assert.Equal("b", second);
        }

        [Fact]
        public void RemoveTakesOneSubscriptionPerCallAndLeavesTheOthersConnected()
        {
            IEasyTEFDiscadoEvents_OnImpressoraTemPapelEventHandler paper = (ref bool hasPaper) => hasPaper = true;
            IEasyTEFDiscadoEvents_OnInterromperFluxoEventHandler interrupt = (ref bool stop) => stop = true;
            // Removing before anything has been added is a no-op.
            events.remove_OnImpressoraTemPapel(paper);
            events.add_OnImpressoraTemPapel(paper);
            events.add_OnImpressoraTemPapel(paper);
            events.add_OnInterromperFluxo(interrupt);
            // A new lambda is not the delegate that was added, so this remove leaves the interrupt
            // subscription alone, and the count stays 2 + 1 = 3.
            events.remove_OnInterromperFluxo((ref bool stop) => { });
            Assert.Equal(3, component.Sinks.Count);

            events.remove_OnImpressoraTemPapel(paper);
            Assert.Equal(2, component.Sinks.Count);
            events.remove_OnImpressoraTemPapel(paper);
            // The two removes above already took both paper subscriptions, so this one changes
            // nothing and one sink remains.
            events.remove_OnImpressoraTemPapel(paper);
            Assert.Single(component.Sinks);

            bool hasPaperNow = false, stopNow = false;
            component.Fire<IEasyTEFDiscadoEvents>(sink => sink.OnImpressoraTemPapel(ref hasPaperNow));
            component.Fire<IEasyTEFDiscadoEvents>(sink => sink.OnInterromperFluxo(ref stopNow));
            // No paper handler is left, so hasPaperNow stays false, while the surviving handler
            // sets stopNow to true.
            Assert.False(hasPaperNow);
            Assert.True(stopNow);
        }

        [Fact]
        public void ComponentWithoutTheConnectionPointRefusesTheAdd()
        {
            ConnectionPointStub other = new ConnectionPointStub(Guid.NewGuid());
            IEasyTEFDiscadoEvents_Event otherEvents = other.CreateEventProvider<IEasyTEFDiscadoEvents_Event>();
            // The component has no connection point for the events' IID, so the add fails with
            // CONNECT_E_NOCONNECTION and leaves no sink behind.
            COMException error = Assert.Throws<COMException>(() => otherEvents.add_OnAntesConfirmacao(() => { }));
            Assert.Equal(ConnectionPointStub.CONNECT_E_NOCONNECTION, error.HResult);
            Assert.Empty(other.Sinks);
        }

        [Fact]
        public void DisposeUnadvisesEverySinkStillAdvised()
        {
            events.add_OnAntesConfirmacao(() => { });
            events.add_OnAposConfirmacao(() => { });
            ((IDisposable)events).Dispose();
            Assert.Empty(component.Sinks);
        }

        [Fact]
        public void LastRemoveUnadvisesItsSinkBeforeReleasingTheConnectionPoint()
        {
            IEasyTEFDiscadoEvents_OnAntesConfirmacaoEventHandler handler = () => { };
            events.add_OnAntesConfirmacao(handler);
            // Marshal.ReleaseComObject needs a real COM object; off Windows it throws.
            Assert.Throws<PlatformNotSupportedException>(() => events.remove_OnAntesConfirmacao(handler));
            // Although the release throws, the sink is already gone, because the unadvise comes
            // before the release.
            Assert.Empty(component.Sinks);
        }
    }
}
