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
        void OnAbrirComprovanteNaoFiscalVinculado(ref bool a, string b, double c);
        void OnAbrirRelatorioGerencial();
        void OnAposTransacaoNegada(bool a);
        void OnEfetuarFormaPagamento(ref bool a, object b, ref string c);
        void OnEncerrarCupomFiscal();
        void OnFecharComprovanteNaoFiscalVinculado();
        void OnFecharRelatorioGerencial(ref bool a);
        void OnGerarIdentificador(ref int a);
        void OnAposImprimir1aViaCupomTEF();
        void OnImpressoraTemPapel(ref bool a);
        void OnImprimirRelatorioGerencial(object a, ref bool b);
        void OnIniciarFechamentoCupomFiscal(ref bool a, object b, ref string c);
        void OnTerminarFechamentoCupom(ref bool a, object b, ref string c);
        void OnTerminarCancelamentoMultiplosCartoes();
        void OnUsarComprovanteNaoFiscalVinculado(object a, ref bool b);
        void OnSubTotalizarCupom(ref bool a, object b, ref string c);
        void OnValorPersonalizadoReq(ref object a, ref object b);
        void OnImprimirLeituraX(ref bool a);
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
    public delegate void IEasyTEFDiscadoEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler(ref bool a, string b, double c);
    public delegate void IEasyTEFDiscadoEvents_OnAbrirRelatorioGerencialEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAposTransacaoNegadaEventHandler(bool a);
    public delegate void IEasyTEFDiscadoEvents_OnEfetuarFormaPagamentoEventHandler(ref bool a, object b, ref string c);
    public delegate void IEasyTEFDiscadoEvents_OnEncerrarCupomFiscalEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnFecharRelatorioGerencialEventHandler(ref bool a);
    public delegate void IEasyTEFDiscadoEvents_OnGerarIdentificadorEventHandler(ref int a);
    public delegate void IEasyTEFDiscadoEvents_OnAposImprimir1aViaCupomTEFEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnImpressoraTemPapelEventHandler(ref bool a);
    public delegate void IEasyTEFDiscadoEvents_OnImprimirRelatorioGerencialEventHandler(object a, ref bool b);
    public delegate void IEasyTEFDiscadoEvents_OnIniciarFechamentoCupomFiscalEventHandler(ref bool a, object b, ref string c);
    public delegate void IEasyTEFDiscadoEvents_OnTerminarFechamentoCupomEventHandler(ref bool a, object b, ref string c);
    public delegate void IEasyTEFDiscadoEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler(object a, ref bool b);
    public delegate void IEasyTEFDiscadoEvents_OnSubTotalizarCupomEventHandler(ref bool a, object b, ref string c);
    public delegate void IEasyTEFDiscadoEvents_OnValorPersonalizadoReqEventHandler(ref object a, ref object b);
    public delegate void IEasyTEFDiscadoEvents_OnImprimirLeituraXEventHandler(ref bool a);
    public delegate void IEasyTEFDiscadoEvents_OnAntesConfirmacaoEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAposConfirmacaoEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAntesNaoConfirmacaoEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAposNaoConfirmacaoEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAntesEnviarRequisicaoEventHandler(object a);
    public delegate void IEasyTEFDiscadoEvents_OnAposImpressoraNaoRespondeEventHandler(bool a);
    public delegate void IEasyTEFDiscadoEvents_OnAntesImprimir1aViaCupomTEFEventHandler();
    public delegate void IEasyTEFDiscadoEvents_OnAposLerRespostaRequisicaoEventHandler(object a);
    public delegate void IEasyTEFDiscadoEvents_OnInterromperFluxoEventHandler(ref bool a);
    public delegate void IEasyTEFDiscadoEvents_OnImpressaoNaoFiscalEventHandler(object a, ref bool b);
}
