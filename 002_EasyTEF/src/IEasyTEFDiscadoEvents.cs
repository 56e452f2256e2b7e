/*
 * Declares the source interface through which the terminal component calls back into managed code,
 * and one delegate type per callback whose signature mirrors the interface method, so the sink
 * helper can forward its arguments untouched. The component finds a sink by the interface's Guid.
 * COM interop derives the interface layout from member order and parameter types, so reordering
 * members, retyping a parameter or changing whether it is ref breaks the binding with the
 * component. Ref parameters are marshaled in and out, which lets a handler answer the component,
 * while by-value ones only carry data in.
 */
namespace EasyTEF
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The component's outgoing event interface. The Guid is the IID that the event provider's Init
    /// asks the component's connection point container for.
    /// </summary>
    [Guid("270685F5-D03F-4BFD-BAF7-425EA8E718EB")]
    public interface IEasyTEFDiscadoEvents
    {
        /// <summary>
        /// ref bool is marshaled both ways, so whatever is in the flag when the call returns is
        /// what the component reads; the string goes as a BSTR and the double by value.
        /// </summary>
        void OnAbrirComprovanteNaoFiscalVinculado(ref bool pAbriuComprovanteNaoFiscalVinculado, string CupomFiscal, double ValorTotalCupom);
        void OnAbrirRelatorioGerencial();
        void OnAposTransacaoNegada(bool aAOperadorCancelou);
        /// <summary>
        /// A parameter typed object is marshaled as a VARIANT; the test passes a string array
        /// through it, and the handler receives that same instance.
        /// </summary>
        void OnEfetuarFormaPagamento(ref bool pOpcaoUsada, object aAModalidades, ref string pBufferFormaPagamento);
        void OnEncerrarCupomFiscal();
        void OnFecharComprovanteNaoFiscalVinculado();
        void OnFecharRelatorioGerencial(ref bool pFechouRelatorioGerencial);
        /// <summary>
        /// The integer arrives with the component's value and leaves with whatever the handler
        /// stores there; in the test, 4 goes in and 41 comes out.
        /// </summary>
        void OnGerarIdentificador(ref int a);
        void OnAposImprimir1aViaCupomTEF();
        void OnImpressoraTemPapel(ref bool pTemPapel);
        void OnImprimirRelatorioGerencial(object aAComprovantes, ref bool pConseguiuImprimirTodos);
        void OnIniciarFechamentoCupomFiscal(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento);
        void OnTerminarFechamentoCupom(ref bool pDefinicaoFormasPagamento, object aAModalidades, ref string BufferFormaPagamento);
        void OnTerminarCancelamentoMultiplosCartoes();
        /// <summary>
        /// The first argument is typed object, not bool, so it arrives as a VARIANT that a handler
        /// must convert itself; only the second argument carries a result back.
        /// </summary>
        void OnUsarComprovanteNaoFiscalVinculado(object pEhPreApresentacao, ref bool pUsouComprovanteNaoFiscalVinculado);
        void OnSubTotalizarCupom(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento);
        /// <summary>
        /// Both are VARIANT pointers, marshaled in both directions, so a handler can hand back a
        /// value of a different type as well as a different value.
        /// </summary>
        void OnValorPersonalizadoReq(ref object a, ref object b);
        void OnImprimirLeituraX(ref bool pConseguiuImprimirLeituraX);
        void OnAntesConfirmacao();
        void OnAposConfirmacao();
        void OnAntesNaoConfirmacao();
        void OnAposNaoConfirmacao();
        void OnAntesEnviarRequisicao(object a);
        void OnAposImpressoraNaoResponde(bool a);
        void OnAntesImprimir1aViaCupomTEF();
        void OnAposLerRespostaRequisicao(object a);
        void OnInterromperFluxo(ref bool a);
        void OnImpressaoNaoFiscal(object a, ref bool b);
    }

    /// <summary>
    /// One delegate per event, with the parameters of the sink helper method that calls it. A ref
    /// parameter written by the handler goes back to the component.
    /// </summary>
    public delegate void IEasyTEFDiscadoEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler(ref bool pAbriuComprovanteNaoFiscalVinculado, string CupomFiscal, double ValorTotalCupom);
    /// <summary>
    /// Delegates for callbacks without arguments carry nothing back, so handlers of these can only
    /// observe that the step happened.
    /// </summary>
    public delegate void IEasyTEFDiscadoEvents_OnAbrirRelatorioGerencialEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAposTransacaoNegadaEventHandler(bool aAOperadorCancelou);
    public delegate void IEasyTEFDiscadoEvents_OnEfetuarFormaPagamentoEventHandler(ref bool pOpcaoUsada, object aAModalidades, ref string pBufferFormaPagamento);
    public delegate void IEasyTEFDiscadoEvents_OnEncerrarCupomFiscalEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnFecharRelatorioGerencialEventHandler(ref bool pFechouRelatorioGerencial);
    public delegate void IEasyTEFDiscadoEvents_OnGerarIdentificadorEventHandler(ref int a);
    public delegate void IEasyTEFDiscadoEvents_OnAposImprimir1aViaCupomTEFEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnImpressoraTemPapelEventHandler(ref bool pTemPapel);
    public delegate void IEasyTEFDiscadoEvents_OnImprimirRelatorioGerencialEventHandler(object aAComprovantes, ref bool pConseguiuImprimirTodos);
    public delegate void IEasyTEFDiscadoEvents_OnIniciarFechamentoCupomFiscalEventHandler(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento);
    public delegate void IEasyTEFDiscadoEvents_OnTerminarFechamentoCupomEventHandler(ref bool pDefinicaoFormasPagamento, object aAModalidades, ref string BufferFormaPagamento);
    public delegate void IEasyTEFDiscadoEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler(object pEhPreApresentacao, ref bool pUsouComprovanteNaoFiscalVinculado);
    public delegate void IEasyTEFDiscadoEvents_OnSubTotalizarCupomEventHandler(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento);
    /// <summary>
    /// The delegate takes ref object, like the interface method, so a lambda for it must declare
    /// both parameters ref; the same holds for every delegate here whose interface parameter is
    /// ref.
    /// </summary>
    public delegate void IEasyTEFDiscadoEvents_OnValorPersonalizadoReqEventHandler(ref object a, ref object b);
    public delegate void IEasyTEFDiscadoEvents_OnImprimirLeituraXEventHandler(ref bool pConseguiuImprimirLeituraX);
    public delegate void IEasyTEFDiscadoEvents_OnAntesConfirmacaoEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAposConfirmacaoEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAntesNaoConfirmacaoEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAposNaoConfirmacaoEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAntesEnviarRequisicaoEventHandler(object a);
    /// <summary>
    /// This is a by-value bool: the handler sees the component's value but cannot report a
    /// different one.
    /// </summary>
    public delegate void IEasyTEFDiscadoEvents_OnAposImpressoraNaoRespondeEventHandler(bool a);
    public delegate void IEasyTEFDiscadoEvents_OnAntesImprimir1aViaCupomTEFEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAposLerRespostaRequisicaoEventHandler(object a);
    public delegate void IEasyTEFDiscadoEvents_OnInterromperFluxoEventHandler(ref bool a);
    public delegate void IEasyTEFDiscadoEvents_OnImpressaoNaoFiscalEventHandler(object a, ref bool b);
}
