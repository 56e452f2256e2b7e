/*
 * Declares the callbacks the component makes on its host, plus one matching .NET delegate per
 * callback so each can be handled as an event. The component finds its sinks by this interface's
 * IID and calls the method on every advised sink. After the call it reads back each ref parameter,
 * so a handler answers by assigning them. A sink with no handler for the event leaves those values
 * exactly as they came in. The delegates copy the method signatures one to one, ref modifiers
 * included.
 */
using System.Runtime.InteropServices;

namespace EasyTEFSiTef
{
    /// <summary>
    /// The component's outgoing event interface. The Guid is the IID that the event provider's Init
    /// asks the component's connection point container for.
    /// </summary>
    [Guid("402E27A3-9541-4515-812B-C376CF2A9CBD")]
    public interface IEasyTEFCliSiTefEvents
    {
        /// <summary>
        /// Method order sets the vtable slots a COM caller binds to, so inserting or reordering
        /// members here changes which callback the component reaches; new members belong at the
        /// end.
        /// </summary>
        void OnAguardarTeclaOperador(string aASituacao);
        void OnAposTransacaoNegada(bool aAOperadorCancelou);
        /// <summary>
        /// aAItems arrives as a plain object and reaches the handler as the same reference; the
        /// tests pass a string array. iPressionada and Continuar carry the host's choice back, and
        /// keep their incoming values when nothing assigns them.
        /// </summary>
        void OnExibirMenuOpcoesOperador(string aATitulo, object aAItems, ref string iPressionada, ref TipoContinuacaoColeta Continuar);
        void OnExibirMensagem(bool InicioColeta, bool Terminou, string Mensagem);
        void OnLerDadosDiversos(string aATitulo, TipoDadosDiversos aTipo, ref string pDadosDiversos, ref TipoContinuacaoColeta Continuar);
        void OnLerRespostaBooleana(string aATitulo, ref bool pResposta);
        /// <summary>
        /// The answer goes back as text in pBufferValor, not as a number. In the tests a handler
        /// builds it from aMaximo, so aMaximo 3 gives "999".
        /// </summary>
        void OnLerValor(string aATitulo, int aMinimo, int aMaximo, ref string pBufferValor, ref TipoContinuacaoColeta Continuar);
        void OnLimparMensagem(bool InicioColeta, bool Terminou);
        void OnAbrirComprovanteNaoFiscalVinculado(ref bool pAbriuComprovanteNaoFiscalVinculado, string CupomFiscal, double ValorTotalCupom);
        void OnAbrirRelatorioGerencial();
        /// <summary>
        /// aAModalidades is untyped; the handler sets pOpcaoUsada and writes its reply into
        /// pBufferFormaPagamento.
        /// </summary>
        void OnEfetuarFormaPagamento(ref bool pOpcaoUsada, object aAModalidades, ref string pBufferFormaPagamento);
        void OnEncerrarCupomFiscal();
        void OnFecharComprovanteNaoFiscalVinculado(ref bool pFechouComprovanteNaoFiscalVinculado);
        void OnFecharRelatorioGerencial(ref bool pFechouRelatorioGerencial);
        void OnGuilhotinar2aViaCupomTEF();
        void OnImpressoraTemPapel(ref bool pTemPapel);
        void OnImprimirLeituraX(ref bool pConseguiuImprimirLeituraX);
        void OnImprimirRelatorioGerencial(object aAComprovantes, ref bool pConseguiuImprimirTodos);
        void OnIniciarFechamentoCupomFiscal(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento);
        void OnTerminarFechamentoCupom(ref bool pDefinicaoFormasPagamento, object aAModalidades, ref string BufferFormaPagamento);
        void OnTerminarCancelamentoMultiplosCartoes();
        /// <summary>
        /// pEhPreApresentacao is declared object rather than bool, so a handler has to check its
        /// runtime type before reading it.
        /// </summary>
        void OnUsarComprovanteNaoFiscalVinculado(object pEhPreApresentacao, ref bool pUsouComprovanteNaoFiscalVinculado);
        void OnSubTotalizarCupom(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento);
        void OnVerificarCupomFiscalAberto(ref bool pCupomAberto);
        /// <summary>
        /// Resposta is both input and output: a handler that doesn't assign it hands the component
        /// back its own value.
        /// </summary>
        void OnInterromperColetaDados(ref TipoContinuacaoColeta Resposta);
    }

    /// <summary>
    /// One delegate per event, with the parameters of the sink helper method that calls it. A ref
    /// parameter written by the handler goes back to the component.
    /// </summary>
    public delegate void IEasyTEFCliSiTefEvents_OnAguardarTeclaOperadorEventHandler(string aASituacao);
    public delegate void IEasyTEFCliSiTefEvents_OnAposTransacaoNegadaEventHandler(bool aAOperadorCancelou);
    /// <summary>
    /// Both ref parameters start with the component's values. In the tests a handler sets
    /// iPressionada to "2" and Continuar to tccMenuAnterior, and those are what the caller sees
    /// afterwards.
    /// </summary>
    public delegate void IEasyTEFCliSiTefEvents_OnExibirMenuOpcoesOperadorEventHandler(string aATitulo, object aAItems, ref string iPressionada, ref TipoContinuacaoColeta Continuar);
    public delegate void IEasyTEFCliSiTefEvents_OnExibirMensagemEventHandler(bool InicioColeta, bool Terminou, string Mensagem);
    public delegate void IEasyTEFCliSiTefEvents_OnLerDadosDiversosEventHandler(string aATitulo, TipoDadosDiversos aTipo, ref string pDadosDiversos, ref TipoContinuacaoColeta Continuar);
    public delegate void IEasyTEFCliSiTefEvents_OnLerRespostaBooleanaEventHandler(string aATitulo, ref bool pResposta);
    public delegate void IEasyTEFCliSiTefEvents_OnLerValorEventHandler(string aATitulo, int aMinimo, int aMaximo, ref string pBufferValor, ref TipoContinuacaoColeta Continuar);
    public delegate void IEasyTEFCliSiTefEvents_OnLimparMensagemEventHandler(bool InicioColeta, bool Terminou);
    public delegate void IEasyTEFCliSiTefEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler(ref bool pAbriuComprovanteNaoFiscalVinculado, string CupomFiscal, double ValorTotalCupom);
    public delegate void IEasyTEFCliSiTefEvents_OnAbrirRelatorioGerencialEventHandler();
    public delegate void IEasyTEFCliSiTefEvents_OnEfetuarFormaPagamentoEventHandler(ref bool pOpcaoUsada, object aAModalidades, ref string pBufferFormaPagamento);
    public delegate void IEasyTEFCliSiTefEvents_OnEncerrarCupomFiscalEventHandler();
    public delegate void IEasyTEFCliSiTefEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler(ref bool pFechouComprovanteNaoFiscalVinculado);
    public delegate void IEasyTEFCliSiTefEvents_OnFecharRelatorioGerencialEventHandler(ref bool pFechouRelatorioGerencial);
    public delegate void IEasyTEFCliSiTefEvents_OnGuilhotinar2aViaCupomTEFEventHandler();
    public delegate void IEasyTEFCliSiTefEvents_OnImpressoraTemPapelEventHandler(ref bool pTemPapel);
    public delegate void IEasyTEFCliSiTefEvents_OnImprimirLeituraXEventHandler(ref bool pConseguiuImprimirLeituraX);
    public delegate void IEasyTEFCliSiTefEvents_OnImprimirRelatorioGerencialEventHandler(object aAComprovantes, ref bool pConseguiuImprimirTodos);
    public delegate void IEasyTEFCliSiTefEvents_OnIniciarFechamentoCupomFiscalEventHandler(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento);
    public delegate void IEasyTEFCliSiTefEvents_OnTerminarFechamentoCupomEventHandler(ref bool pDefinicaoFormasPagamento, object aAModalidades, ref string BufferFormaPagamento);
    public delegate void IEasyTEFCliSiTefEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler();
    public delegate void IEasyTEFCliSiTefEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler(object pEhPreApresentacao, ref bool pUsouComprovanteNaoFiscalVinculado);
    public delegate void IEasyTEFCliSiTefEvents_OnSubTotalizarCupomEventHandler(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento);
    public delegate void IEasyTEFCliSiTefEvents_OnVerificarCupomFiscalAbertoEventHandler(ref bool pCupomAberto);
    public delegate void IEasyTEFCliSiTefEvents_OnInterromperColetaDadosEventHandler(ref TipoContinuacaoColeta Resposta);
}
