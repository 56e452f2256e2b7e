/*
 * Lists the add_ and remove_ methods through which a caller subscribes to, and unsubscribes from,
 * each callback of the terminal component's source interface. The ComEventInterface attribute ties
 * this interface to IEasyTEFDiscadoEvents and to IEasyTEFDiscadoEvents_EventProvider, so the
 * runtime creates that provider for a component object to serve these calls. In
 * EventProviderTests, each add advises one new sink with the component, each remove drops at most
 * one matching subscription, and Dispose on the provider unadvises every sink still connected.
 */
namespace EasyTEF
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// What a caller subscribes through. The attribute names the source interface and the provider
    /// class, so the runtime creates an IEasyTEFDiscadoEvents_EventProvider for a component object.
    /// </summary>
    [ComEventInterface(typeof(IEasyTEFDiscadoEvents), typeof(IEasyTEFDiscadoEvents_EventProvider))]
    public interface IEasyTEFDiscadoEvents_Event
    {
        /// <summary>
        /// Keep the delegate passed to add_ if it is to be removed later. remove_ matches on that
        /// delegate, and a new lambda with the same body does not match: the test's
        /// remove_OnInterromperFluxo with a fresh lambda leaves the original subscribed.
        /// </summary>
        void add_OnAbrirComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler handler);
        /// <summary>
        /// Removing a handler that was never added, or removing it more times than it was added,
        /// changes nothing and does not throw in the tests.
        /// </summary>
        void remove_OnAbrirComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler handler);
        /// <summary>
        /// Each add_ call is a separate subscription with its own sink, even for an event that
        /// already has one, so adding the same handler twice makes it run once per sink.
        /// </summary>
        void add_OnAbrirRelatorioGerencial(IEasyTEFDiscadoEvents_OnAbrirRelatorioGerencialEventHandler handler);
        void remove_OnAbrirRelatorioGerencial(IEasyTEFDiscadoEvents_OnAbrirRelatorioGerencialEventHandler handler);
        void add_OnAposTransacaoNegada(IEasyTEFDiscadoEvents_OnAposTransacaoNegadaEventHandler handler);
        void remove_OnAposTransacaoNegada(IEasyTEFDiscadoEvents_OnAposTransacaoNegadaEventHandler handler);
        /// <summary>
        /// A handler subscribed here can rewrite the ref string buffer; the test appends ";10,00"
        /// and the component reads back "Dinheiro;10,00".
        /// </summary>
        void add_OnEfetuarFormaPagamento(IEasyTEFDiscadoEvents_OnEfetuarFormaPagamentoEventHandler handler);
        void remove_OnEfetuarFormaPagamento(IEasyTEFDiscadoEvents_OnEfetuarFormaPagamentoEventHandler handler);
        void add_OnEncerrarCupomFiscal(IEasyTEFDiscadoEvents_OnEncerrarCupomFiscalEventHandler handler);
        void remove_OnEncerrarCupomFiscal(IEasyTEFDiscadoEvents_OnEncerrarCupomFiscalEventHandler handler);
        void add_OnFecharComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler handler);
        void remove_OnFecharComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler handler);
        void add_OnFecharRelatorioGerencial(IEasyTEFDiscadoEvents_OnFecharRelatorioGerencialEventHandler handler);
        void remove_OnFecharRelatorioGerencial(IEasyTEFDiscadoEvents_OnFecharRelatorioGerencialEventHandler handler);
        /// <summary>
        /// Subscriptions are independent: adding this one after OnEfetuarFormaPagamento leaves two
        /// sinks, and firing OnGerarIdentificador runs only the handler stored on the sink advised
        /// for it.
        /// </summary>
        void add_OnGerarIdentificador(IEasyTEFDiscadoEvents_OnGerarIdentificadorEventHandler handler);
        void remove_OnGerarIdentificador(IEasyTEFDiscadoEvents_OnGerarIdentificadorEventHandler handler);
        void add_OnAposImprimir1aViaCupomTEF(IEasyTEFDiscadoEvents_OnAposImprimir1aViaCupomTEFEventHandler handler);
        void remove_OnAposImprimir1aViaCupomTEF(IEasyTEFDiscadoEvents_OnAposImprimir1aViaCupomTEFEventHandler handler);
        /// <summary>
        /// In the removal test, two adds of one delegate give two sinks, and the removes that
        /// follow take them away one per call without touching the OnInterromperFluxo subscription.
        /// </summary>
        void add_OnImpressoraTemPapel(IEasyTEFDiscadoEvents_OnImpressoraTemPapelEventHandler handler);
        void remove_OnImpressoraTemPapel(IEasyTEFDiscadoEvents_OnImpressoraTemPapelEventHandler handler);
        void add_OnImprimirRelatorioGerencial(IEasyTEFDiscadoEvents_OnImprimirRelatorioGerencialEventHandler handler);
        void remove_OnImprimirRelatorioGerencial(IEasyTEFDiscadoEvents_OnImprimirRelatorioGerencialEventHandler handler);
        void add_OnIniciarFechamentoCupomFiscal(IEasyTEFDiscadoEvents_OnIniciarFechamentoCupomFiscalEventHandler handler);
        void remove_OnIniciarFechamentoCupomFiscal(IEasyTEFDiscadoEvents_OnIniciarFechamentoCupomFiscalEventHandler handler);
        void add_OnTerminarFechamentoCupom(IEasyTEFDiscadoEvents_OnTerminarFechamentoCupomEventHandler handler);
        void remove_OnTerminarFechamentoCupom(IEasyTEFDiscadoEvents_OnTerminarFechamentoCupomEventHandler handler);
        void add_OnTerminarCancelamentoMultiplosCartoes(IEasyTEFDiscadoEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler handler);
        void remove_OnTerminarCancelamentoMultiplosCartoes(IEasyTEFDiscadoEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler handler);
        void add_OnUsarComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler handler);
        void remove_OnUsarComprovanteNaoFiscalVinculado(IEasyTEFDiscadoEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler handler);
        void add_OnSubTotalizarCupom(IEasyTEFDiscadoEvents_OnSubTotalizarCupomEventHandler handler);
        void remove_OnSubTotalizarCupom(IEasyTEFDiscadoEvents_OnSubTotalizarCupomEventHandler handler);
        void add_OnValorPersonalizadoReq(IEasyTEFDiscadoEvents_OnValorPersonalizadoReqEventHandler handler);
        void remove_OnValorPersonalizadoReq(IEasyTEFDiscadoEvents_OnValorPersonalizadoReqEventHandler handler);
        void add_OnImprimirLeituraX(IEasyTEFDiscadoEvents_OnImprimirLeituraXEventHandler handler);
        void remove_OnImprimirLeituraX(IEasyTEFDiscadoEvents_OnImprimirLeituraXEventHandler handler);
        /// <summary>
        /// If the component offers no connection point for IEasyTEFDiscadoEvents, add_ throws a
        /// COMException carrying CONNECT_E_NOCONNECTION, and no sink is left advised.
        /// </summary>
        void add_OnAntesConfirmacao(IEasyTEFDiscadoEvents_OnAntesConfirmacaoEventHandler handler);
        /// <summary>
        /// When a remove_ takes away the last subscription, its sink is unadvised first and the
        /// connection point is released afterwards through Marshal.ReleaseComObject, which needs a
        /// real COM object.
        /// </summary>
        void remove_OnAntesConfirmacao(IEasyTEFDiscadoEvents_OnAntesConfirmacaoEventHandler handler);
        void add_OnAposConfirmacao(IEasyTEFDiscadoEvents_OnAposConfirmacaoEventHandler handler);
        void remove_OnAposConfirmacao(IEasyTEFDiscadoEvents_OnAposConfirmacaoEventHandler handler);
        void add_OnAntesNaoConfirmacao(IEasyTEFDiscadoEvents_OnAntesNaoConfirmacaoEventHandler handler);
        void remove_OnAntesNaoConfirmacao(IEasyTEFDiscadoEvents_OnAntesNaoConfirmacaoEventHandler handler);
        void add_OnAposNaoConfirmacao(IEasyTEFDiscadoEvents_OnAposNaoConfirmacaoEventHandler handler);
        void remove_OnAposNaoConfirmacao(IEasyTEFDiscadoEvents_OnAposNaoConfirmacaoEventHandler handler);
        void add_OnAntesEnviarRequisicao(IEasyTEFDiscadoEvents_OnAntesEnviarRequisicaoEventHandler handler);
        void remove_OnAntesEnviarRequisicao(IEasyTEFDiscadoEvents_OnAntesEnviarRequisicaoEventHandler handler);
        void add_OnAposImpressoraNaoResponde(IEasyTEFDiscadoEvents_OnAposImpressoraNaoRespondeEventHandler handler);
        void remove_OnAposImpressoraNaoResponde(IEasyTEFDiscadoEvents_OnAposImpressoraNaoRespondeEventHandler handler);
        void add_OnAntesImprimir1aViaCupomTEF(IEasyTEFDiscadoEvents_OnAntesImprimir1aViaCupomTEFEventHandler handler);
        void remove_OnAntesImprimir1aViaCupomTEF(IEasyTEFDiscadoEvents_OnAntesImprimir1aViaCupomTEFEventHandler handler);
        void add_OnAposLerRespostaRequisicao(IEasyTEFDiscadoEvents_OnAposLerRespostaRequisicaoEventHandler handler);
        void remove_OnAposLerRespostaRequisicao(IEasyTEFDiscadoEvents_OnAposLerRespostaRequisicaoEventHandler handler);
        void add_OnInterromperFluxo(IEasyTEFDiscadoEvents_OnInterromperFluxoEventHandler handler);
        void remove_OnInterromperFluxo(IEasyTEFDiscadoEvents_OnInterromperFluxoEventHandler handler);
        /// <summary>
        /// The pairs must stay in step with the methods of IEasyTEFDiscadoEvents, because each
        /// pair's handler is reached through the sink method of the same name.
        /// </summary>
        void add_OnImpressaoNaoFiscal(IEasyTEFDiscadoEvents_OnImpressaoNaoFiscalEventHandler handler);
        void remove_OnImpressaoNaoFiscal(IEasyTEFDiscadoEvents_OnImpressaoNaoFiscalEventHandler handler);
    }
}
