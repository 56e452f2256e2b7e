/*
 * Turns incoming callbacks of the IEasyTEFCliSiTefEvents interface into .NET delegate calls. A
 * holder of an instance fills any of the public delegate fields. Each interface method then checks
 * its own field and, when it is set, invokes it with the same arguments. Values a handler writes
 * to ref parameters flow back through the method to whoever raised the event, so menu choices,
 * typed data, continuation decisions and printer or receipt status all return this way. A method
 * whose field is null does nothing and leaves every ref argument as it arrived.
 */
namespace EasyTEFSiTef
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// FHidden marks the type as hidden in a type library. ClassInterfaceType.None stops a class
    /// interface from being generated, so COM clients reach the object only through the interfaces
    /// it implements.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
    public sealed class IEasyTEFCliSiTefEvents_SinkHelper : IEasyTEFCliSiTefEvents
    {
        /// <summary>
        /// There is one public field per interface method, and each may hold null, a single handler
        /// or a combined multicast delegate. With a multicast delegate the handlers run in order,
        /// and each sees the ref values left by the one before it.
        /// </summary>
        public IEasyTEFCliSiTefEvents_OnAguardarTeclaOperadorEventHandler m_OnAguardarTeclaOperadorDelegate;
        public IEasyTEFCliSiTefEvents_OnAposTransacaoNegadaEventHandler m_OnAposTransacaoNegadaDelegate;
        public IEasyTEFCliSiTefEvents_OnExibirMenuOpcoesOperadorEventHandler m_OnExibirMenuOpcoesOperadorDelegate;
        public IEasyTEFCliSiTefEvents_OnExibirMensagemEventHandler m_OnExibirMensagemDelegate;
        public IEasyTEFCliSiTefEvents_OnLerDadosDiversosEventHandler m_OnLerDadosDiversosDelegate;
        public IEasyTEFCliSiTefEvents_OnLerRespostaBooleanaEventHandler m_OnLerRespostaBooleanaDelegate;
        public IEasyTEFCliSiTefEvents_OnLerValorEventHandler m_OnLerValorDelegate;
        public IEasyTEFCliSiTefEvents_OnLimparMensagemEventHandler m_OnLimparMensagemDelegate;
        public IEasyTEFCliSiTefEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler m_OnAbrirComprovanteNaoFiscalVinculadoDelegate;
        public IEasyTEFCliSiTefEvents_OnAbrirRelatorioGerencialEventHandler m_OnAbrirRelatorioGerencialDelegate;
        public IEasyTEFCliSiTefEvents_OnEfetuarFormaPagamentoEventHandler m_OnEfetuarFormaPagamentoDelegate;
        public IEasyTEFCliSiTefEvents_OnEncerrarCupomFiscalEventHandler m_OnEncerrarCupomFiscalDelegate;
        public IEasyTEFCliSiTefEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler m_OnFecharComprovanteNaoFiscalVinculadoDelegate;
        public IEasyTEFCliSiTefEvents_OnFecharRelatorioGerencialEventHandler m_OnFecharRelatorioGerencialDelegate;
        public IEasyTEFCliSiTefEvents_OnGuilhotinar2aViaCupomTEFEventHandler m_OnGuilhotinar2aViaCupomTEFDelegate;
        public IEasyTEFCliSiTefEvents_OnImpressoraTemPapelEventHandler m_OnImpressoraTemPapelDelegate;
        public IEasyTEFCliSiTefEvents_OnImprimirLeituraXEventHandler m_OnImprimirLeituraXDelegate;
        public IEasyTEFCliSiTefEvents_OnImprimirRelatorioGerencialEventHandler m_OnImprimirRelatorioGerencialDelegate;
        public IEasyTEFCliSiTefEvents_OnIniciarFechamentoCupomFiscalEventHandler m_OnIniciarFechamentoCupomFiscalDelegate;
        public IEasyTEFCliSiTefEvents_OnTerminarFechamentoCupomEventHandler m_OnTerminarFechamentoCupomDelegate;
        public IEasyTEFCliSiTefEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler m_OnTerminarCancelamentoMultiplosCartoesDelegate;
        public IEasyTEFCliSiTefEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler m_OnUsarComprovanteNaoFiscalVinculadoDelegate;
        public IEasyTEFCliSiTefEvents_OnSubTotalizarCupomEventHandler m_OnSubTotalizarCupomDelegate;
        public IEasyTEFCliSiTefEvents_OnVerificarCupomFiscalAbertoEventHandler m_OnVerificarCupomFiscalAbertoDelegate;
        public IEasyTEFCliSiTefEvents_OnInterromperColetaDadosEventHandler m_OnInterromperColetaDadosDelegate;
        /// <summary>
        /// The constructor sets this to zero, and no method of this class reads or writes it
        /// afterwards; its meaning lies with whatever code assigns it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Every method below follows the same pattern: test the matching field and call it only
        /// when it is non-null, so an event with no subscriber returns silently instead of throwing
        /// NullReferenceException.
        /// </summary>
        public void OnAguardarTeclaOperador(string aASituacao)
        {
            if (this.m_OnAguardarTeclaOperadorDelegate != null)
            {
                this.m_OnAguardarTeclaOperadorDelegate(aASituacao);
            }
        }

        /// <summary>
        /// The flag is passed by value, so this event only informs the handler and returns nothing
        /// to the caller.
        /// </summary>
        public void OnAposTransacaoNegada(bool aAOperadorCancelou)
        {
            if (this.m_OnAposTransacaoNegadaDelegate != null)
            {
                this.m_OnAposTransacaoNegadaDelegate(aAOperadorCancelou);
            }
        }

        /// <summary>
        /// iPressionada and Continuar are ref, so the handler's chosen item and continuation
        /// decision reach the caller. With no handler, both come back exactly as the caller
        /// supplied them. aAItems is passed through as an untyped object.
        /// </summary>
        public void OnExibirMenuOpcoesOperador(string aATitulo, object aAItems, ref string iPressionada, ref TipoContinuacaoColeta Continuar)
        {
            if (this.m_OnExibirMenuOpcoesOperadorDelegate != null)
            {
                this.m_OnExibirMenuOpcoesOperadorDelegate(aATitulo, aAItems, ref iPressionada, ref Continuar);
            }
        }

        /// <summary>
        /// All three arguments are by value, so nothing the handler does is reported back through
        /// this call.
        /// </summary>
        public void OnExibirMensagem(bool InicioColeta, bool Terminou, string Mensagem)
        {
            if (this.m_OnExibirMensagemDelegate != null)
            {
                this.m_OnExibirMensagemDelegate(InicioColeta, Terminou, Mensagem);
            }
        }

        /// <summary>
        /// The same shape as the menu event: aTipo is forwarded unchanged, and the handler answers
        /// through the ref pDadosDiversos and Continuar values.
        /// </summary>
        public void OnLerDadosDiversos(string aATitulo, TipoDadosDiversos aTipo, ref string pDadosDiversos, ref TipoContinuacaoColeta Continuar)
        {
            if (this.m_OnLerDadosDiversosDelegate != null)
            {
                this.m_OnLerDadosDiversosDelegate(aATitulo, aTipo, ref pDadosDiversos, ref Continuar);
            }
        }

        /// <summary>
        /// If no handler is attached, pResposta keeps its incoming value, so the effective default
        /// answer is whatever the caller passed in.
        /// </summary>
        public void OnLerRespostaBooleana(string aATitulo, ref bool pResposta)
        {
            if (this.m_OnLerRespostaBooleanaDelegate != null)
            {
                this.m_OnLerRespostaBooleanaDelegate(aATitulo, ref pResposta);
            }
        }

        /// <summary>
        /// aMinimo and aMaximo are passed on without any check here. Any range enforcement on the
        /// text written into pBufferValor is left to the handler.
        /// </summary>
        public void OnLerValor(string aATitulo, int aMinimo, int aMaximo, ref string pBufferValor, ref TipoContinuacaoColeta Continuar)
        {
            if (this.m_OnLerValorDelegate != null)
            {
                this.m_OnLerValorDelegate(aATitulo, aMinimo, aMaximo, ref pBufferValor, ref Continuar);
            }
        }

        public void OnLimparMensagem(bool InicioColeta, bool Terminou)
        {
            if (this.m_OnLimparMensagemDelegate != null)
            {
                this.m_OnLimparMensagemDelegate(InicioColeta, Terminou);
            }
        }

        /// <summary>
        /// The ref flag comes first and the by-value receipt text and total follow; the argument
        /// order is kept exactly when forwarding.
        /// </summary>
        public void OnAbrirComprovanteNaoFiscalVinculado(ref bool pAbriuComprovanteNaoFiscalVinculado, string CupomFiscal, double ValorTotalCupom)
        {
            if (this.m_OnAbrirComprovanteNaoFiscalVinculadoDelegate != null)
            {
                this.m_OnAbrirComprovanteNaoFiscalVinculadoDelegate(ref pAbriuComprovanteNaoFiscalVinculado, CupomFiscal, ValorTotalCupom);
            }
        }

        /// <summary>
        /// These parameterless notifications send no data either way; the only effect is whatever
        /// the handler does.
        /// </summary>
        public void OnAbrirRelatorioGerencial()
        {
            if (this.m_OnAbrirRelatorioGerencialDelegate != null)
            {
                this.m_OnAbrirRelatorioGerencialDelegate();
            }
        }

        /// <summary>
        /// pOpcaoUsada and pBufferFormaPagamento are both in-out. A handler can report whether it
        /// used the option and also fill the payment text from the aAModalidades object.
        /// </summary>
        public void OnEfetuarFormaPagamento(ref bool pOpcaoUsada, object aAModalidades, ref string pBufferFormaPagamento)
        {
            if (this.m_OnEfetuarFormaPagamentoDelegate != null)
            {
                this.m_OnEfetuarFormaPagamentoDelegate(ref pOpcaoUsada, aAModalidades, ref pBufferFormaPagamento);
            }
        }

        public void OnEncerrarCupomFiscal()
        {
            if (this.m_OnEncerrarCupomFiscalDelegate != null)
            {
                this.m_OnEncerrarCupomFiscalDelegate();
            }
        }

        /// <summary>
        /// The result flag is ref; without a handler it is not set here, so the caller sees its own
        /// initial value.
        /// </summary>
        public void OnFecharComprovanteNaoFiscalVinculado(ref bool pFechouComprovanteNaoFiscalVinculado)
        {
            if (this.m_OnFecharComprovanteNaoFiscalVinculadoDelegate != null)
            {
                this.m_OnFecharComprovanteNaoFiscalVinculadoDelegate(ref pFechouComprovanteNaoFiscalVinculado);
            }
        }

        /// <summary>
        /// This works the same way as the voucher close above: the handler reports success only
        /// through the ref flag.
        /// </summary>
        public void OnFecharRelatorioGerencial(ref bool pFechouRelatorioGerencial)
        {
            if (this.m_OnFecharRelatorioGerencialDelegate != null)
            {
                this.m_OnFecharRelatorioGerencialDelegate(ref pFechouRelatorioGerencial);
            }
        }

        public void OnGuilhotinar2aViaCupomTEF()
        {
            if (this.m_OnGuilhotinar2aViaCupomTEFDelegate != null)
            {
                this.m_OnGuilhotinar2aViaCupomTEFDelegate();
            }
        }

        /// <summary>
        /// pTemPapel is an in-out flag. When no handler is attached, it keeps whatever value the
        /// caller supplied.
        /// </summary>
        public void OnImpressoraTemPapel(ref bool pTemPapel)
        {
            if (this.m_OnImpressoraTemPapelDelegate != null)
            {
                this.m_OnImpressoraTemPapelDelegate(ref pTemPapel);
            }
        }

        /// <summary>
        /// The ref flag carries back whether the handler managed to print; it is unchanged when
        /// nothing is subscribed.
        /// </summary>
        public void OnImprimirLeituraX(ref bool pConseguiuImprimirLeituraX)
        {
            if (this.m_OnImprimirLeituraXDelegate != null)
            {
                this.m_OnImprimirLeituraXDelegate(ref pConseguiuImprimirLeituraX);
            }
        }

        /// <summary>
        /// aAComprovantes is forwarded as an untyped object. The single ref flag reports the
        /// outcome for all of them together.
        /// </summary>
        public void OnImprimirRelatorioGerencial(object aAComprovantes, ref bool pConseguiuImprimirTodos)
        {
            if (this.m_OnImprimirRelatorioGerencialDelegate != null)
            {
                this.m_OnImprimirRelatorioGerencialDelegate(aAComprovantes, ref pConseguiuImprimirTodos);
            }
        }

        /// <summary>
        /// This method, OnTerminarFechamentoCupom and OnSubTotalizarCupom share the signature (ref
        /// bool, object, ref string) but use separate fields, so each event can have its own
        /// handler.
        /// </summary>
        public void OnIniciarFechamentoCupomFiscal(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento)
        {
            if (this.m_OnIniciarFechamentoCupomFiscalDelegate != null)
            {
                this.m_OnIniciarFechamentoCupomFiscalDelegate(ref pCupomAberto, aAModalidades, ref BufferFormaPagamento);
            }
        }

        /// <summary>
        /// The handler reports through pDefinicaoFormasPagamento and may rewrite
        /// BufferFormaPagamento; with no handler, both are left untouched.
        /// </summary>
        public void OnTerminarFechamentoCupom(ref bool pDefinicaoFormasPagamento, object aAModalidades, ref string BufferFormaPagamento)
        {
            if (this.m_OnTerminarFechamentoCupomDelegate != null)
            {
                this.m_OnTerminarFechamentoCupomDelegate(ref pDefinicaoFormasPagamento, aAModalidades, ref BufferFormaPagamento);
            }
        }

        public void OnTerminarCancelamentoMultiplosCartoes()
        {
            if (this.m_OnTerminarCancelamentoMultiplosCartoesDelegate != null)
            {
                this.m_OnTerminarCancelamentoMultiplosCartoesDelegate();
            }
        }

        /// <summary>
        /// pEhPreApresentacao is an object passed by value, so its type is left for the handler to
        /// interpret.
        /// </summary>
        public void OnUsarComprovanteNaoFiscalVinculado(object pEhPreApresentacao, ref bool pUsouComprovanteNaoFiscalVinculado)
        {
            if (this.m_OnUsarComprovanteNaoFiscalVinculadoDelegate != null)
            {
                this.m_OnUsarComprovanteNaoFiscalVinculadoDelegate(pEhPreApresentacao, ref pUsouComprovanteNaoFiscalVinculado);
            }
        }

        /// <summary>
        /// This is forwarded exactly like OnIniciarFechamentoCupomFiscal but through its own
        /// delegate field.
        /// </summary>
        public void OnSubTotalizarCupom(ref bool pCupomAberto, object aAModalidades, ref string BufferFormaPagamento)
        {
            if (this.m_OnSubTotalizarCupomDelegate != null)
            {
                this.m_OnSubTotalizarCupomDelegate(ref pCupomAberto, aAModalidades, ref BufferFormaPagamento);
            }
        }

        /// <summary>
        /// Whether the cupom counts as open is decided only by the handler's write to the ref flag.
        /// </summary>
        public void OnVerificarCupomFiscalAberto(ref bool pCupomAberto)
        {
            if (this.m_OnVerificarCupomFiscalAbertoDelegate != null)
            {
                this.m_OnVerificarCupomFiscalAbertoDelegate(ref pCupomAberto);
            }
        }

        /// <summary>
        /// The entire reply is the ref Resposta value, so without a handler the caller's initial
        /// value stands.
        /// </summary>
        public void OnInterromperColetaDados(ref TipoContinuacaoColeta Resposta)
        {
            if (this.m_OnInterromperColetaDadosDelegate != null)
            {
                this.m_OnInterromperColetaDadosDelegate(ref Resposta);
            }
        }

        /// <summary>
        /// The constructor is internal, so only code in this assembly can create a sink. It sets
        /// every delegate field to null and the cookie to zero, which are also the CLR defaults, so
        /// a new instance forwards nothing until fields are assigned.
        /// </summary>
        internal IEasyTEFCliSiTefEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnAguardarTeclaOperadorDelegate = null;
            this.m_OnAposTransacaoNegadaDelegate = null;
            this.m_OnExibirMenuOpcoesOperadorDelegate = null;
            this.m_OnExibirMensagemDelegate = null;
            this.m_OnLerDadosDiversosDelegate = null;
            this.m_OnLerRespostaBooleanaDelegate = null;
            this.m_OnLerValorDelegate = null;
            this.m_OnLimparMensagemDelegate = null;
            this.m_OnAbrirComprovanteNaoFiscalVinculadoDelegate = null;
            this.m_OnAbrirRelatorioGerencialDelegate = null;
            this.m_OnEfetuarFormaPagamentoDelegate = null;
            this.m_OnEncerrarCupomFiscalDelegate = null;
            this.m_OnFecharComprovanteNaoFiscalVinculadoDelegate = null;
            this.m_OnFecharRelatorioGerencialDelegate = null;
            this.m_OnGuilhotinar2aViaCupomTEFDelegate = null;
            this.m_OnImpressoraTemPapelDelegate = null;
            this.m_OnImprimirLeituraXDelegate = null;
            this.m_OnImprimirRelatorioGerencialDelegate = null;
            this.m_OnIniciarFechamentoCupomFiscalDelegate = null;
            this.m_OnTerminarFechamentoCupomDelegate = null;
            this.m_OnTerminarCancelamentoMultiplosCartoesDelegate = null;
            this.m_OnUsarComprovanteNaoFiscalVinculadoDelegate = null;
            this.m_OnSubTotalizarCupomDelegate = null;
            this.m_OnVerificarCupomFiscalAbertoDelegate = null;
            this.m_OnInterromperColetaDadosDelegate = null;
        }
    }
}
