/*
 * Every assertion reads the stub's Sinks, which grows by one per Advise and shrinks by one per
 * Unadvise. A sink count therefore shows how many subscriptions the provider holds. The tests
 * cover subscribing, firing, ref results flowing back, removal and disposal.
 */
using System;
using Stubs;
using Xunit;

namespace EasyTEFSiTef.Tests
{
    /// <summary>
    /// Each test makes the provider as the runtime does for a component object, through the
    /// [ComEventInterface] attribute, with the stand-in component in stubs/ as its container.
    /// </summary>
    public class EventProviderTests
    {
        /// <summary>
        /// Keyed with the IID from the interface's Guid attribute, the one the provider asks
        /// FindConnectionPoint for; any other IID makes the stub throw COMException.
        /// </summary>
        private readonly ConnectionPointStub component = new ConnectionPointStub(typeof(IEasyTEFCliSiTefEvents).GUID);
        private readonly IEasyTEFCliSiTefEvents_Event events;

        /// <summary>
        /// xUnit builds a new instance for each test, so every test starts with a fresh provider
        /// and zero sinks.
        /// </summary>
        public EventProviderTests()
        {
            events = component.CreateEventProvider<IEasyTEFCliSiTefEvents_Event>();
        }

        [Fact]
        public void EnumNumbersFixedForComClients()
        {
            // Pins numeric enum values; renumbering or reordering these enums would change what an
            // integer from COM maps to.
            Assert.Equal(5, (int)MetodoECF.tmeTerminarFechamentoCupom);
            Assert.Equal(183, (int)TipoFuncaoCliSiTef.fcsConsultaCadastralInfocard);
            // A default TipoContinuacaoColeta equals tccContinuar, so a zeroed value that no
            // handler assigns means continue.
            Assert.Equal(TipoContinuacaoColeta.tccContinuar, default(TipoContinuacaoColeta));
            Assert.Equal(TipoLeitura.tlManual, default(TipoLeitura));
            Assert.Equal(4, (int)TipoMedicamento.tmPerfumaria);
        }

        [Fact]
        public void SubscribedHandlersGetTheArgumentsAndTheirRefResultsGoBack()
        {
            string shownTitle = null;
            object shownItems = null;
            events.OnExibirMenuOpcoesOperador += (string title, object items, ref string pressed, ref TipoContinuacaoColeta go) =>
            {
                shownTitle = title;
                shownItems = items;
                pressed = "2";
                go = TipoContinuacaoColeta.tccMenuAnterior;
            };
            events.OnLerValor += (string title, int min, int max, ref string value, ref TipoContinuacaoColeta go) =>
                value = new string('9', max);
            events.OnLerRespostaBooleana += (string title, ref bool answer) => answer = !answer;
            events.OnInterromperColetaDados += (ref TipoContinuacaoColeta answer) => answer = TipoContinuacaoColeta.tccInterromper;
            // Four subscriptions on four different events give four sinks: the provider advises
            // one sink per subscription.
            Assert.Equal(4, component.Sinks.Count);

            string pressedKey = "", typed = "";
            bool yes = false;
            TipoContinuacaoColeta menuGo = TipoContinuacaoColeta.tccContinuar, valueGo = TipoContinuacaoColeta.tccContinuar;
            TipoContinuacaoColeta interrupt = TipoContinuacaoColeta.tccContinuar;
            object items = new[] { "1:Credito", "2:Debito" };
            // Fire calls this method on all four sinks; the three without a menu handler leave
            // pressedKey and menuGo alone.
            component.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnExibirMenuOpcoesOperador("Forma", items, ref pressedKey, ref menuGo));
            component.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnLerValor("Valor", 1, 3, ref typed, ref valueGo));
            // yes starts false and only one sink flips it, ending true. If all four sinks negated
            // it, four flips would have left it false.
            component.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnLerRespostaBooleana("Confirma?", ref yes));
            component.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnInterromperColetaDados(ref interrupt));

            Assert.Equal("Forma", shownTitle);
            Assert.Same(items, shownItems);
            Assert.Equal("2", pressedKey);
            Assert.Equal(TipoContinuacaoColeta.tccMenuAnterior, menuGo);
            // The handler built the value from max 3: new string('9', 3) is "999".
            Assert.Equal("999", typed);
            // The OnLerValor handler never assigns go, so valueGo keeps the tccContinuar it went
            // in with.
            Assert.Equal(TipoContinuacaoColeta.tccContinuar, valueGo);
            // Every sink got the event; only the one advised for it ran a handler.
            Assert.True(yes);
            Assert.Equal(TipoContinuacaoColeta.tccInterromper, interrupt);
        }

        [Fact]
        public void EventsWithNoHandlerReturnTheirValuesUnchanged()
        {
            // This subscription exists only so that one sink is advised. With none, Fire would
            // call nothing and the checks below would prove nothing.
            events.OnLimparMensagem += (bool start, bool done) => { };
            string typed = "12";
            TipoContinuacaoColeta go = TipoContinuacaoColeta.tccMenuAnterior;
            component.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnLerValor("Valor", 1, 3, ref typed, ref go));
            Assert.Equal("12", typed);
            Assert.Equal(TipoContinuacaoColeta.tccMenuAnterior, go);
        }

        [Fact]
        public void RemoveTakesOneSubscriptionPerCallAndLeavesTheOthersConnected()
        {
            IEasyTEFCliSiTefEvents_OnImpressoraTemPapelEventHandler paper = (ref bool hasPaper) => hasPaper = true;
            IEasyTEFCliSiTefEvents_OnVerificarCupomFiscalAbertoEventHandler open = (ref bool isOpen) => isOpen = true;
            // Removing a handler before it was ever added is a no-op: nothing is unadvised and
            // nothing throws.
            events.OnImpressoraTemPapel -= paper;
            events.OnImpressoraTemPapel += paper;
            // The same delegate added twice yields two sinks.
            events.OnImpressoraTemPapel += paper;
            events.OnVerificarCupomFiscalAberto += open;
            // A new lambda never equals the subscribed one, so this removal changes nothing. The
            // count stays 3: two paper sinks and one open sink.
            events.OnVerificarCupomFiscalAberto -= (ref bool isOpen) => { };
            Assert.Equal(3, component.Sinks.Count);

            events.OnImpressoraTemPapel -= paper;
            Assert.Equal(2, component.Sinks.Count);
            events.OnImpressoraTemPapel -= paper;
            // By now no paper subscription is left, so these removals do nothing and the open sink
            // stays.
            events.OnImpressoraTemPapel -= paper;
            Assert.Single(component.Sinks);

            bool hasPaperNow = false, openNow = false;
            component.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnImpressoraTemPapel(ref hasPaperNow));
            component.Fire<IEasyTEFCliSiTefEvents>(sink => sink.OnVerificarCupomFiscalAberto(ref openNow));
            // No paper handler remains, so hasPaperNow stays false, while the open handler still
            // runs and sets openNow.
            Assert.False(hasPaperNow);
            Assert.True(openNow);
        }

        [Fact]
        public void DisposeUnadvisesEverySinkStillAdvised()
        {
            events.OnExibirMensagem += (bool start, bool done, string message) => { };
            events.OnAguardarTeclaOperador += (string situation) => { };
            ((IDisposable)events).Dispose();
            // One Dispose removed both sinks, though they came from two different events.
            Assert.Empty(component.Sinks);
        }

        [Fact]
        public void LastRemoveUnadvisesItsSinkBeforeReleasingTheConnectionPoint()
        {
            IEasyTEFCliSiTefEvents_OnEncerrarCupomFiscalEventHandler handler = () => { };
            events.OnEncerrarCupomFiscal += handler;
            // Marshal.ReleaseComObject needs a real COM object; off Windows it throws.
            Assert.Throws<PlatformNotSupportedException>(() => events.OnEncerrarCupomFiscal -= handler);
            // Sinks is empty even though the removal threw, which shows Unadvise ran before
            // ReleaseComObject.
            Assert.Empty(component.Sinks);
        }
    }
}
