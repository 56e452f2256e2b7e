/*
 * Implements the IEasyTEFDiscadoEvents interface by handing each event call to a matching delegate
 * kept in a public field. Code that wants an event assigns a handler to that field. Each interface
 * method then checks the field and, when it is set, invokes the handler with the same arguments.
 * Ref parameters go through by reference, so whatever the handler writes reaches the code that
 * raised the event. When no handler is assigned, the call does nothing and every ref value stays
 * as it arrived.
 */
namespace EasyTEF
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// ClassInterfaceType.None means COM sees no class interface, so the object is reachable only
    /// through the interfaces it implements, here the event interface. FHidden keeps the type out
    /// of type-library browsers.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class IEasyTEFDiscadoEvents_SinkHelper : IEasyTEFDiscadoEvents
    {
        /// <summary>
        /// Each field backs exactly one interface method and starts as null, which means the event
        /// is ignored. The fields are public so other code can attach handlers or replace them
        /// directly.
        /// </summary>
        public IEasyTEFDiscadoEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler m_OnAbrirComprovanteNaoFiscalVinculadoDelegate = null;
        public IEasyTEFDiscadoEvents_OnAbrirRelatorioGerencialEventHandler m_OnAbrirRelatorioGerencialDelegate = null;
        public IEasyTEFDiscadoEvents_OnAposTransacaoNegadaEventHandler m_OnAposTransacaoNegadaDelegate = null;
        public IEasyTEFDiscadoEvents_OnEfetuarFormaPagamentoEventHandler m_OnEfetuarFormaPagamentoDelegate = null;
        public IEasyTEFDiscadoEvents_OnEncerrarCupomFiscalEventHandler m_OnEncerrarCupomFiscalDelegate = null;
        public IEasyTEFDiscadoEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler m_OnFecharComprovanteNaoFiscalVinculadoDelegate = null;
        public IEasyTEFDiscadoEvents_OnFecharRelatorioGerencialEventHandler m_OnFecharRelatorioGerencialDelegate = null;
        public IEasyTEFDiscadoEvents_OnGerarIdentificadorEventHandler m_OnGerarIdentificadorDelegate = null;
        public IEasyTEFDiscadoEvents_OnAposImprimir1aViaCupomTEFEventHandler m_OnAposImprimir1aViaCupomTEFDelegate = null;
        public IEasyTEFDiscadoEvents_OnImpressoraTemPapelEventHandler m_OnImpressoraTemPapelDelegate = null;
        public IEasyTEFDiscadoEvents_OnImprimirRelatorioGerencialEventHandler m_OnImprimirRelatorioGerencialDelegate = null;
        public IEasyTEFDiscadoEvents_OnIniciarFechamentoCupomFiscalEventHandler m_OnIniciarFechamentoCupomFiscalDelegate = null;
        public IEasyTEFDiscadoEvents_OnTerminarFechamentoCupomEventHandler m_OnTerminarFechamentoCupomDelegate = null;
        public IEasyTEFDiscadoEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler m_OnTerminarCancelamentoMultiplosCartoesDelegate = null;
        public IEasyTEFDiscadoEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler m_OnUsarComprovanteNaoFiscalVinculadoDelegate = null;
        public IEasyTEFDiscadoEvents_OnSubTotalizarCupomEventHandler m_OnSubTotalizarCupomDelegate = null;
        public IEasyTEFDiscadoEvents_OnValorPersonalizadoReqEventHandler m_OnValorPersonalizadoReqDelegate = null;
        public IEasyTEFDiscadoEvents_OnImprimirLeituraXEventHandler m_OnImprimirLeituraXDelegate = null;
        public IEasyTEFDiscadoEvents_OnAntesConfirmacaoEventHandler m_OnAntesConfirmacaoDelegate = null;
        public IEasyTEFDiscadoEvents_OnAposConfirmacaoEventHandler m_OnAposConfirmacaoDelegate = null;
        public IEasyTEFDiscadoEvents_OnAntesNaoConfirmacaoEventHandler m_OnAntesNaoConfirmacaoDelegate = null;
        public IEasyTEFDiscadoEvents_OnAposNaoConfirmacaoEventHandler m_OnAposNaoConfirmacaoDelegate = null;
        public IEasyTEFDiscadoEvents_OnAntesEnviarRequisicaoEventHandler m_OnAntesEnviarRequisicaoDelegate = null;
        public IEasyTEFDiscadoEvents_OnAposImpressoraNaoRespondeEventHandler m_OnAposImpressoraNaoRespondeDelegate = null;
        public IEasyTEFDiscadoEvents_OnAntesImprimir1aViaCupomTEFEventHandler m_OnAntesImprimir1aViaCupomTEFDelegate = null;
        public IEasyTEFDiscadoEvents_OnAposLerRespostaRequisicaoEventHandler m_OnAposLerRespostaRequisicaoDelegate = null;
        public IEasyTEFDiscadoEvents_OnInterromperFluxoEventHandler m_OnInterromperFluxoDelegate = null;
        public IEasyTEFDiscadoEvents_OnImpressaoNaoFiscalEventHandler m_OnImpressaoNaoFiscalDelegate = null;
        public int m_dwCookie = 0;

        /// <summary>
        /// The constructor is internal, so only code in this assembly can create the helper.
        /// </summary>
        internal IEasyTEFDiscadoEvents_SinkHelper()
        {
        }

        /// <summary>
        /// If a handler is set, it decides whether the linked non-fiscal receipt was opened by
        /// writing pAbriuComprovanteNaoFiscalVinculado. With no handler, the flag keeps whatever
        /// value the caller passed in.
        /// </summary>
        public void OnAbrirComprovanteNaoFiscalVinculado(ref bool pAbriuComprovanteNaoFiscalVinculado, string CupomFiscal, double ValorTotalCupom)
        {
            if (m_OnAbrirComprovanteNaoFiscalVinculadoDelegate != null)
            {
                // If the delegate has several handlers chained together, C# passes the same ref
                // variable to each one in turn. A later handler therefore sees an earlier
                // handler's write, and the last write is what returns.
                m_OnAbrirComprovanteNaoFiscalVinculadoDelegate(ref pAbriuComprovanteNaoFiscalVinculado, CupomFiscal, ValorTotalCupom);
            }
        }
        public void OnAbrirRelatorioGerencial()
        {
            if (m_OnAbrirRelatorioGerencialDelegate != null)
            {
                m_OnAbrirRelatorioGerencialDelegate();
            }
        }
        /// <summary>
        /// The flag is passed by value, so nothing the handler does to it reaches the caller.
        /// </summary>
        public void OnAposTransacaoNegada(bool aAOperadorCancelou)
        {
            if (m_OnAposTransacaoNegadaDelegate != null)
            {
                m_OnAposTransacaoNegadaDelegate(aAOperadorCancelou);
            }
        }
        /// <summary>
        /// Both pOpcaoUsada and pBufferFormaPagamento are ref parameters, so a handler can report
        /// success and fill the payment buffer in one call. aAModalidades arrives as a plain object
        /// and goes to the handler unchanged.
        /// </summary>
        public void OnEfetuarFormaPagamento(ref bool pOpcaoUsada, object aAModalidades, ref string pBufferFormaPagamento)
        {
            if (m_OnEfetuarFormaPagamentoDelegate != null)
            {
                // Example: the caller passes pOpcaoUsada = false and an empty buffer, and the
                // handler sets it to true and writes a buffer string. Both new values are what the
                // caller reads back after this line.
                m_OnEfetuarFormaPagamentoDelegate(ref pOpcaoUsada, aAModalidades, ref pBufferFormaPagamento);
            }
        }
        public void OnEncerrarCupomFiscal()
        {
            if (m_OnEncerrarCupomFiscalDelegate != null)
            {
                m_OnEncerrarCupomFiscalDelegate();
            }
        }
        public void OnFecharComprovanteNaoFiscalVinculado()
        {
            if (m_OnFecharComprovanteNaoFiscalVinculadoDelegate != null)
            {
                m_OnFecharComprovanteNaoFiscalVinculadoDelegate();
            }
        }
        /// <summary>
        /// The result of closing the report reaches the caller only through
        /// pFechouRelatorioGerencial.
        /// </summary>
        public void OnFecharRelatorioGerencial(ref bool pFechouRelatorioGerencial)
        {
            if (m_OnFecharRelatorioGerencialDelegate != null)
            {
                m_OnFecharRelatorioGerencialDelegate(ref pFechouRelatorioGerencial);
            }
        }
        /// <summary>
        /// The handler returns the generated value by writing the ref int a. With no handler, a
        /// comes back unchanged.
        /// </summary>
        public void OnGerarIdentificador(ref int a)
        {
            if (m_OnGerarIdentificadorDelegate != null)
            {
                m_OnGerarIdentificadorDelegate(ref a);
            }
        }
        public void OnAposImprimir1aViaCupomTEF()
        {
            if (m_OnAposImprimir1aViaCupomTEFDelegate != null)
            {
                m_OnAposImprimir1aViaCupomTEFDelegate();
            }
        }
        /// <summary>
        /// Example: the caller passes pTemPapel = false. If a handler sets it to true, the caller
        /// sees true; with no handler it stays false.
        /// </summary>
        public void OnImpressoraTemPapel(ref bool pTemPapel)
        {
            if (m_OnImpressoraTemPapelDelegate != null)
            {
                m_OnImpressoraTemPapelDelegate(ref pTemPapel);
            }
        }
        /// <summary>
        /// aAComprovantes is passed on as an opaque object, and the handler reports through
        /// pConseguiuImprimirTodos whether everything printed.
        /// </summary>
        public void OnImprimirRelatorioGerencial(object aAComprovantes, ref bool pConseguiuImprimirTodos)
        {
            if (m_OnImprimirRelatorioGerencialDelegate != null)
            {
                m_OnImprimirRelatorioGerencialDelegate(aAComprovantes, ref pConseguiuImprimirTodos);
            }
        }
        /// <summary>
        /// This method and the two other cupom methods below share one shape: a ref bool, a
        /// modalities object and a ref payment-buffer string, all forwarded in the same order.
        /// </summary>
        public void OnIniciarFechamentoCupomFiscal(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento)
        {
            if (m_OnIniciarFechamentoCupomFiscalDelegate != null)
            {
                m_OnIniciarFechamentoCupomFiscalDelegate(ref pCupomAberto, aAModalidades, ref BufferFormaPagamento);
            }
        }
        public void OnTerminarFechamentoCupom(ref bool pDefinicaoFormasPagamento, object aAModalidades, ref string BufferFormaPagamento)
        {
            if (m_OnTerminarFechamentoCupomDelegate != null)
            {
                m_OnTerminarFechamentoCupomDelegate(ref pDefinicaoFormasPagamento, aAModalidades, ref BufferFormaPagamento);
            }
        }
        public void OnTerminarCancelamentoMultiplosCartoes()
        {
            if (m_OnTerminarCancelamentoMultiplosCartoesDelegate != null)
            {
                m_OnTerminarCancelamentoMultiplosCartoesDelegate();
            }
        }
        /// <summary>
        /// Only pUsouComprovanteNaoFiscalVinculado is ref. pEhPreApresentacao is an object passed
        /// by value, so writes to it go nowhere.
        /// </summary>
        public void OnUsarComprovanteNaoFiscalVinculado(object pEhPreApresentacao, ref bool pUsouComprovanteNaoFiscalVinculado)
        {
            if (m_OnUsarComprovanteNaoFiscalVinculadoDelegate != null)
            {
                m_OnUsarComprovanteNaoFiscalVinculadoDelegate(pEhPreApresentacao, ref pUsouComprovanteNaoFiscalVinculado);
            }
        }
        public void OnSubTotalizarCupom(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento)
        {
            if (m_OnSubTotalizarCupomDelegate != null)
            {
                m_OnSubTotalizarCupomDelegate(ref pCupomAberto, aAModalidades, ref BufferFormaPagamento);
            }
        }
        /// <summary>
        /// Both arguments are ref object, so a handler may swap either one for a value of any type,
        /// and the caller receives those replacement values.
        /// </summary>
        public void OnValorPersonalizadoReq(ref object a, ref object b)
        {
            if (m_OnValorPersonalizadoReqDelegate != null)
            {
                m_OnValorPersonalizadoReqDelegate(ref a, ref b);
            }
        }
        public void OnImprimirLeituraX(ref bool pConseguiuImprimirLeituraX)
        {
            if (m_OnImprimirLeituraXDelegate != null)
            {
                m_OnImprimirLeituraXDelegate(ref pConseguiuImprimirLeituraX);
            }
        }
        /// <summary>
        /// The four confirmation events below take no arguments and return nothing, so they can
        /// only notify a handler, not influence the caller.
        /// </summary>
        public void OnAntesConfirmacao()
        {
            if (m_OnAntesConfirmacaoDelegate != null)
            {
                m_OnAntesConfirmacaoDelegate();
            }
        }
        public void OnAposConfirmacao()
        {
            if (m_OnAposConfirmacaoDelegate != null)
            {
                m_OnAposConfirmacaoDelegate();
            }
        }
        public void OnAntesNaoConfirmacao()
        {
            if (m_OnAntesNaoConfirmacaoDelegate != null)
            {
                m_OnAntesNaoConfirmacaoDelegate();
            }
        }
        public void OnAposNaoConfirmacao()
        {
            if (m_OnAposNaoConfirmacaoDelegate != null)
            {
                m_OnAposNaoConfirmacaoDelegate();
            }
        }
        /// <summary>
        /// The object is passed by value. A handler can act on the object it refers to but cannot
        /// make the caller's variable point at a different object.
        /// </summary>
        public void OnAntesEnviarRequisicao(object a)
        {
            if (m_OnAntesEnviarRequisicaoDelegate != null)
            {
                m_OnAntesEnviarRequisicaoDelegate(a);
            }
        }
        /// <summary>
        /// The bool is passed by value, so the handler only reads it.
        /// </summary>
        public void OnAposImpressoraNaoResponde(bool a)
        {
            if (m_OnAposImpressoraNaoRespondeDelegate != null)
            {
                m_OnAposImpressoraNaoRespondeDelegate(a);
            }
        }
        public void OnAntesImprimir1aViaCupomTEF()
        {
            if (m_OnAntesImprimir1aViaCupomTEFDelegate != null)
            {
                m_OnAntesImprimir1aViaCupomTEFDelegate();
            }
        }
        public void OnAposLerRespostaRequisicao(object a)
        {
            if (m_OnAposLerRespostaRequisicaoDelegate != null)
            {
                m_OnAposLerRespostaRequisicaoDelegate(a);
            }
        }
        /// <summary>
        /// A handler asks to stop the flow by writing to the ref bool a. With no handler assigned,
        /// a stays as the caller sent it.
        /// </summary>
        public void OnInterromperFluxo(ref bool a)
        {
            if (m_OnInterromperFluxoDelegate != null)
            {
                m_OnInterromperFluxoDelegate(ref a);
            }
        }
        /// <summary>
        /// The first argument is passed on as an opaque object, and the handler reports its result
        /// through the ref bool b.
        /// </summary>
        public void OnImpressaoNaoFiscal(object a, ref bool b)
        {
            if (m_OnImpressaoNaoFiscalDelegate != null)
            {
                m_OnImpressaoNaoFiscalDelegate(a, ref b);
            }
        }
    }
}
