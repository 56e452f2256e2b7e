/*
 * Exposes each of the 25 callbacks of IEasyTEFCliSiTefEvents as a same-named .NET event, so hosts
 * subscribe with += and -= instead of implementing the COM interface. Each subscription advises
 * its own sink with the component's connection point, and each removal unadvises one. Casting the
 * object to IDisposable and disposing it unadvises whatever sinks remain.
 */
using System.Runtime.InteropServices;

namespace EasyTEFSiTef
{
    /// <summary>
    /// What a caller subscribes through. The attribute names the source interface and the provider
    /// class, so the runtime creates an IEasyTEFCliSiTefEvents_EventProvider for a component object.
    /// </summary>
    [ComEventInterface(typeof(IEasyTEFCliSiTefEvents), typeof(IEasyTEFCliSiTefEvents_EventProvider))]
    public interface IEasyTEFCliSiTefEvents_Event
    {
        /// <summary>
        /// Every add advises a new sink, even for a delegate already subscribed, so one handler
        /// added twice holds two sinks.
        /// </summary>
        event IEasyTEFCliSiTefEvents_OnAguardarTeclaOperadorEventHandler OnAguardarTeclaOperador;
        event IEasyTEFCliSiTefEvents_OnAposTransacaoNegadaEventHandler OnAposTransacaoNegada;
        event IEasyTEFCliSiTefEvents_OnExibirMenuOpcoesOperadorEventHandler OnExibirMenuOpcoesOperador;
        event IEasyTEFCliSiTefEvents_OnExibirMensagemEventHandler OnExibirMensagem;
        event IEasyTEFCliSiTefEvents_OnLerDadosDiversosEventHandler OnLerDadosDiversos;
        event IEasyTEFCliSiTefEvents_OnLerRespostaBooleanaEventHandler OnLerRespostaBooleana;
        event IEasyTEFCliSiTefEvents_OnLerValorEventHandler OnLerValor;
        event IEasyTEFCliSiTefEvents_OnLimparMensagemEventHandler OnLimparMensagem;
        event IEasyTEFCliSiTefEvents_OnAbrirComprovanteNaoFiscalVinculadoEventHandler OnAbrirComprovanteNaoFiscalVinculado;
        event IEasyTEFCliSiTefEvents_OnAbrirRelatorioGerencialEventHandler OnAbrirRelatorioGerencial;
        event IEasyTEFCliSiTefEvents_OnEfetuarFormaPagamentoEventHandler OnEfetuarFormaPagamento;
        event IEasyTEFCliSiTefEvents_OnEncerrarCupomFiscalEventHandler OnEncerrarCupomFiscal;
        event IEasyTEFCliSiTefEvents_OnFecharComprovanteNaoFiscalVinculadoEventHandler OnFecharComprovanteNaoFiscalVinculado;
        event IEasyTEFCliSiTefEvents_OnFecharRelatorioGerencialEventHandler OnFecharRelatorioGerencial;
        event IEasyTEFCliSiTefEvents_OnGuilhotinar2aViaCupomTEFEventHandler OnGuilhotinar2aViaCupomTEF;
        /// <summary>
        /// Removing a handler that was never subscribed changes nothing and throws nothing.
        /// Removing the provider's last subscription also releases the connection point.
        /// </summary>
        event IEasyTEFCliSiTefEvents_OnImpressoraTemPapelEventHandler OnImpressoraTemPapel;
        event IEasyTEFCliSiTefEvents_OnImprimirLeituraXEventHandler OnImprimirLeituraX;
        event IEasyTEFCliSiTefEvents_OnImprimirRelatorioGerencialEventHandler OnImprimirRelatorioGerencial;
        event IEasyTEFCliSiTefEvents_OnIniciarFechamentoCupomFiscalEventHandler OnIniciarFechamentoCupomFiscal;
        event IEasyTEFCliSiTefEvents_OnTerminarFechamentoCupomEventHandler OnTerminarFechamentoCupom;
        event IEasyTEFCliSiTefEvents_OnTerminarCancelamentoMultiplosCartoesEventHandler OnTerminarCancelamentoMultiplosCartoes;
        event IEasyTEFCliSiTefEvents_OnUsarComprovanteNaoFiscalVinculadoEventHandler OnUsarComprovanteNaoFiscalVinculado;
        event IEasyTEFCliSiTefEvents_OnSubTotalizarCupomEventHandler OnSubTotalizarCupom;
        event IEasyTEFCliSiTefEvents_OnVerificarCupomFiscalAbertoEventHandler OnVerificarCupomFiscalAberto;
        /// <summary>
        /// Names and delegate types match the source interface method for method, since the
        /// attribute above ties this interface to that one.
        /// </summary>
        event IEasyTEFCliSiTefEvents_OnInterromperColetaDadosEventHandler OnInterromperColetaDados;
    }
}
