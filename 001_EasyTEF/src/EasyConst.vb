''' <summary>
''' Public enumerations with explicit integer values, each tagged with a fixed Guid so COM clients
''' see a stable type identity. Callers and saved settings rely on these numbers, so renumbering or
''' reusing a value would break them.
''' </summary>
<Runtime.InteropServices.Guid("D8440D85-BB3C-4EAD-97FF-6347B9F566C6")> _
Public Enum TipoTEF
    ttNone = 0
    ttGpAtivo = 1
    ttAdministrativa = 2
    ttCheque = 3
    ttCartao = 4
    ttCancelamento = 5
    ttConfirmacao = 6
    ttNaoConfirmacao = 7
    ttPagamentos = 8
End Enum

<Runtime.InteropServices.Guid("07C27AFB-8A33-414A-89CE-E8D9BE2C5C7C")> _
Public Enum TipoMoeda
    ''' <summary>
    ''' tmReal is 0, so an unassigned TipoMoeda field defaults to it.
    ''' </summary>
    tmReal = 0
    tmDolar = 1
End Enum

<Runtime.InteropServices.Guid("3B99224B-456E-480F-8B25-3F0F30BDDC6E")> _
Public Enum TipoGerenciador
    ''' <summary>
    ''' Zero is the "none" member, as in TipoTEF and MetodoECF, so an unassigned field of this type
    ''' reads as none.
    ''' </summary>
    tgNone = 0
    tgGerenciadorPadrao = 1
    tgPayGo = 2
    tgTecBan = 3
    tgHipercard = 4
    tgBanrisul = 5
    tgExpansiva = 6
    tgCappta = 7

End Enum

<Runtime.InteropServices.Guid("8AEBD066-C954-4CFE-BBA2-6C2FDED31069")> _
Public Enum MetodoECF
    tmeNone = 0
    tmeSubTotalizarCupom = 1
    tmeIniciarFechamentoCupomFiscal = 2
    tmeEfetuarFormaPagamento = 3
    tmeEfetuarFormaPagamentoDescForma = 4
    tmeTerminarFechamentoCupomFiscal = 5
    tmeFecharRelatorioGerencial = 6
    tmeImpressoraTemPapel = 7
    tmeAbrirComprovanteNaoFiscalVinculado = 8
    tmeUsarComprovanteNaoFiscalVinculado = 9
    tmeImprimirRelatorioGerencial = 10

End Enum

<Runtime.InteropServices.Guid("03EE629E-B11A-489D-91E1-7AD1565D67E3")> _
Public Enum TipoCieloPremia
    tcpNenhuma = 0
    tcpDesconto = 1
    tcpSaque = 2
    tcpAmbas = 3
End Enum
