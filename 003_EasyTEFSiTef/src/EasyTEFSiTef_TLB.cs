/*
 * Declares the integer-valued enumerations the library exposes. Each enumeration carries a fixed
 * Guid attribute, so COM interop tooling gives the type the same identifier every time it is
 * exported. The types share no state and need no call order. They are plain value sets that cross
 * the interop boundary as int, so a COM client sees and stores each member's number, not its name
 * or its position in the list.
 */
using System.Runtime.InteropServices;
namespace EasyTEFSiTef
{
    /// <summary>
    /// The underlying type is int, which matches the 32-bit integer COM uses for enumerations. A
    /// zero-initialised field or default(IndicadorVenda) is ivNone, because ivNone is the member
    /// with value 0.
    /// </summary>
    [Guid("683394AD-F47A-4FA8-B0C9-5EDA55DBA17F")]
    public enum IndicadorVenda : int
    {
        ivNone = 0,
        ivCartao = 1,
        ivAVista = 2,
    }

    /// <summary>
    /// Member values are explicit integers, so reordering the lines changes nothing. Changing a
    /// number, however, changes what every stored value or COM caller passing that integer means.
    /// </summary>
    [Guid("FD8868CC-A484-47D6-9EB6-AFD40AC1A4FC")]
    public enum MetodoECF : int
    {
        tmeNone = 0,
        tmeSubTotalizarCupom = 1,
        tmeIniciarFechamentoCupom = 2,
        tmeEfetuarFormaPagamento = 3,
        /// <summary>
        /// Numbering jumps from 3 to 5, and no member has the value 4. Casting 4 to MetodoECF still
        /// compiles and runs. It gives an unnamed value whose ToString returns "4", and
        /// Enum.IsDefined reports false for it, so a switch over these members needs a default
        /// branch for such input.
        /// </summary>
        tmeTerminarFechamentoCupom = 5,
        tmeFecharRelatorioGerencial = 6,
        tmeImpressoraTemPapel = 7,
        tmeAbrirComprovanteNaoFiscalVinculado = 8,
        tmeUsarComprovanteNaoFiscalVinculado = 9,
        tmeImprimirRelatorioGerencial = 10,
    }

    /// <summary>
    /// Unlike most of the types here, this one has no None member. The value 0 is tccContinuar, so
    /// an uninitialised value of this type reads as continue rather than as no choice.
    /// </summary>
    [Guid("663DB1F6-2DEF-43DD-9846-C6F27DAE7AEA")]
    public enum TipoContinuacaoColeta : int
    {
        tccContinuar = 0,
        tccInterromper = 1,
        tccMenuAnterior = 2,
    }

    /// <summary>
    /// Values 0 to 2 are contiguous. A zero default is tcNone, so code can test against tcNone to
    /// detect that no credit kind was set.
    /// </summary>
    [Guid("E68B6D4E-A942-4025-A6D0-78D8C8114C7B")]
    public enum TipoCredito : int
    {
        tcNone = 0,
        tcCDCProduto = 1,
        tcCDCServico = 2,
    }

    /// <summary>
    /// Values run from 0 to 3 with no gaps. Any other integer cast to this type passes through
    /// unchecked, because C# does not validate enum casts.
    /// </summary>
    [Guid("A9BC11C8-8E8F-4CFF-8603-2DE5C195DCA9")]
    public enum TipoDadosDiversos : int
    {
        tddNone = 0,
        tddCheque = 1,
        tddMonetario = 2,
        tddCodigoDeBarras = 3,
    }

    /// <summary>
    /// As with the types around it, 0 is the None member and the remaining members count up from 1
    /// without gaps.
    /// </summary>
    [Guid("540973D8-D945-449F-AACB-701F4215436A")]
    public enum TipoDocPagamento : int
    {
        tdpNone = 0,
        tdpArrecadacao = 1,
        tdpTitulo = 2,
        tdpTributo = 3,
    }

    /// <summary>
    /// Three members with values 0 to 2. A zero-initialised value is tdNone rather than either
    /// named document kind.
    /// </summary>
    [Guid("1401628D-7121-4BE5-A338-129BE574E205")]
    public enum TipoDocumento : int
    {
        tdNone = 0,
        tdCPF = 1,
        tdCNPJ = 2,
    }

    /// <summary>
    /// Same layout as TipoDocumento: tdpbmNone at 0, then two named kinds at 1 and 2.
    /// </summary>
    [Guid("7CBC34FA-25C3-462F-85EB-7F89FB962675")]
    public enum TipoDocumentoPBM : int
    {
        tdpbmNone = 0,
        tdpbmCRM = 1,
        tdpbmCRO = 2,
    }

    /// <summary>
    /// Members run contiguously from 0 to 183 with no gaps, 184 in all. Because of this, a range
    /// test of value &gt;= 0 &amp;&amp; value &lt;= 183 agrees with Enum.IsDefined for this type.
    /// C# accepts two members with the same number, and ToString may then return either name, so a
    /// new member needs an unused value such as 184.
    /// </summary>
    [Guid("B369F500-21C6-4988-B1DE-736BAB9ADE4F")]
    public enum TipoFuncaoCliSiTef : int
    {
        /// <summary>
        /// fcsNone is 0, so an unset function field maps here rather than to fcsPadrao at 1.
        /// </summary>
        fcsNone = 0,
        fcsPadrao = 1,
        fcsCheque = 2,
        fcsDebito = 3,
        fcsCredito = 4,
        fcsFininvest = 5,
        fcsCartaoBeneficio = 6,
        fcsCreditoCentralizado = 7,
        fcsCartaoCombustivel = 8,
        fcsParcelaMaisRedecard = 9,
        fcsBeneficioRefeicao = 10,
        fcsBeneficioAlimentacao = 11,
        fcsCartaoInfocard = 12,
        fcsTelemarketing = 13,
        fcsTransacoesGerenciais = 14,
        fcsTesteComunicacaoSiTef = 15,
        fcsMenuReimpressao = 16,
        fcsReimpressaoComprovante = 17,
        fcsReimpressaoUltimoComprovante = 18,
        fcsPreAutorizacao = 19,
        fcsCapturaPreAutorizacao = 20,
        fcsConsultaBonus = 21,
        fcsConsultaSaldoCartaoPresente = 22,
        fcsConsultasCartaoSEM = 23,
        fcsVendasCartaoEMS = 24,
        fcsCancelamentoNormal = 25,
        fcsCancelamentoTelemarketing = 26,
        fcsCancelamentoPreAutorizacao = 27,
        fcsCancelamentoCapturaPreAutorizacao = 28,
        fcsCancelamentoConsultaBonus = 29,
        fcsCancelamentoRecargaCartaoPresente = 30,
        fcsRecargaCartaoBonus = 31,
        fcsRecargaCartaoPresente = 32,
        fcsRecargaPrePago = 33,
        fcsRecargaPrePagoDesvinculadaPagamento = 34,
        fcsCorrespondenteBancario = 35,
        fcsPagamentoContasComSaque = 36,
        fcsConsultaPagamentoDesvinculado = 37,
        fcsPagamentoDesvinculado = 38,
        fcsVendaProdutoSemValor = 39,
        fcsCancelamentoVendaProdutoSemValor = 40,
        fcsValeGas = 41,
        fcsValidacaoValeGas = 42,
        fcsTrocoSurpresa = 43,
        fcsConsultaDetalhadaACSP = 44,
        fcsConsultaDetalhadaSerasa = 45,
        fcsConsultaDetalhadaInfocard = 46,
        fcsConsultaFidelizePBM = 47,
        fcsVendaFidelizePBM = 48,
        fcsCancelamentoParcialFidelizePBM = 49,
        fcsCancelamentoTotalFidelizePBM = 50,
        fcsPreAutorizacaoPharmaSystem = 51,
        fcsRecuperacaoPreAutorizacaoPharmaSystem = 52,
        fcsVendaPharmaSystem = 53,
        fcsCancelamentoPharmaSystem = 54,
        fcsObtemAutorizacaoPBM = 55,
        fcsVendaPBM = 56,
        fcsCancelamentoParcialPBM = 57,
        fcsCancelamentoTotalPBM = 58,
        fcsConsultaTelenetFuncionalCardPBM = 59,
        fcsVendaTelenetFuncionalCardPBM = 60,
        fcsCancelamentoTelenetFuncionalCardPBM = 61,
        fcsPreAutorizacaoTelenetFuncionalCardPBM = 62,
        fcsConsultaClientTelenetFuncionalCardPBM = 63,
        fcsConsultaSaldo = 64,
        fcsConsultaSaldoCartaoCombustivel = 65,
        fcsConsultaRedesCartaoCombustivel = 66,
        fcsConsultaProdutosCartaoCombustivel = 67,
        fcsTransacoesSPTrans = 68,
        fcsConsultaSaldoSPTrans = 69,
        fcsRecargaSPTrans = 70,
        fcsCartaoMarisa = 71,
        fcsPagamentoRecargaSPTrans = 72,
        fcsConsultaSaqueBancoIBI = 73,
        fcsSaqueBancoIBI = 74,
        fcsConsultaSaqueComSaqueBancoIBI = 75,
        fcsVendaOiPaggo = 76,
        fcsCancelamentoOiPaggo = 77,
        fcsPagamentoContas = 78,
        fcsCancelamentoPagamentoCartaoBeneficio = 79,
        fcsPayPass = 80,
        fcsCartaoNPTC = 81,
        fcsDebitoPagamentoCarne = 82,
        fcsVendaBoletoCarrefour = 83,
        fcsVendaAutorizacaoCarrefour = 84,
        fcsRecebimentoCarrefour = 85,
        fcsInclusaoBoletoCarrefour = 86,
        fcsInclusaoVendaCarrefour = 87,
        fcsConsultaRecebimentoCarrefour = 88,
        fcsConsultaLimiteMinPromoFlexCarrefour = 89,
        fcsCancelamentoRecebimentoCarefour = 90,
        fcsCancelamentoVendaCartaoCredito = 91,
        fcsCancelamentoVendaCartaoDebito = 92,
        fcsCancelamentoVendaCartaoCombustivel = 93,
        fcsCancelamentoAcumuloPontosCartaoBonus = 94,
        fcsResgatePontosCartaoBonus = 95,
        fcsCancelamentoResgatePontosCartaoBonus = 96,
        fcsAcumuloPontosCartaoBonus = 97,
        fcsRecargaCartaoGift = 98,
        fcsAtivacaoPagamentoVinculadoCartaoGift = 99,
        fcsConsultaCartaoGift = 100,
        fcsAtivacaoCartaoGiftSemPagamento = 101,
        fcsAtivacaoCartaoGiftComPagamento = 102,
        fcsAtivacaoDesvinculadaCartaoGift = 103,
        fcsRecargaPrePagoSemColetaValor = 104,
        fcsRecargaPrePagoDesvinculadaPagamentoSemColetaValor = 105,
        fcsRecargaPrePagoHSBCMaisSaque = 106,
        fcsSaqueParaPagamento = 107,
        fcsCancelamentoPagamentoDesvinculadoGenerico = 108,
        fcsConsultaLimitesCorrespondenteBancario = 109,
        fcsRecargaPrePagoBradesco = 110,
        fcsRecargaPrePagoBradescoDesvinculadaPagamento = 111,
        fcsRecargaPrePagoHSBC = 112,
        fcsRecargaPrePagoHSBCDesvinculadaPagamento = 113,
        fcsDepositoIdentificado = 114,
        fcsTransferenciaEntreContas = 115,
        fcsPagueFacil = 116,
        fcsRevalidacaoSenhaINSS = 117,
        fcsTrocoPremiado = 118,
        fcsCancelamentoTrocoPremiado = 119,
        fcsConsultaEPharmaPBM = 120,
        fcsVendaEPharmaPBM = 121,
        fcsCancelamentoParcialEPharmaPBM = 122,
        fcsCancelamentoTotalEPharmaPBM = 123,
        fcsConsultaPrevSaudePBM = 124,
        fcsVendaPrevSaudePBM = 125,
        fcsCancelamentoParcialPrevSaudePBM = 126,
        fcsCancelamentoTotalPrevSaudePBM = 127,
        fcsConsultaOperadorasTrnCentrePBM = 128,
        fcsConsultaPreAutorizacaoTrnCentrePBM = 129,
        fcsVendaSemPreAutorizacaoTrnCentrePBM = 130,
        fcsVendaComPreAutorizacaoTrnCentrePBM = 131,
        fcsCancelamentoTrnCentrePBM = 132,
        fcsConsultaSaldoCartaoDebito = 133,
        fcsConsultaSaldoCartaoCredito = 134,
        fcsConsultaProdutosSPTrans = 135,
        fcsRecargaSPTransDesvinculadaPagamento = 136,
        fcsVendaHopiHariConsultaProdutos = 137,
        fcsConsultaProdutosHopiHari = 138,
        fcsVendaHopiHariSemConsultaProdutos = 139,
        fcsCancelamentoHopiHari = 140,
        fcsVendaVoucherComConsultaForncedoresProdutos = 141,
        fcsConsultaForncedoresProdutosVoucher = 142,
        fcsVendaVoucherSemConsultaForncedoresProdutos = 143,
        fcsCancelamentoVendaVoucher = 144,
        fcsOpcoesTransacoesNPTC = 145,
        fcsConsultaSaldoNPTC = 146,
        fcsAtualizacaoCartaoNPTC = 147,
        fcsConsultaProdutosHostNPTC = 148,
        fcsConsultaProdutosPDVNPTC = 149,
        fcsCadastraProdutosNPTC = 150,
        fcsTrocaSenhaNPTC = 151,
        fcsBoletoVendaNPTC = 152,
        fcsVendaNPTC = 153,
        fcsCancelamentoVendaNPTC = 154,
        fcsDesbloqueioCartaoRiachuelo = 155,
        fcsTrocaSenhaCartaoRiachuelo = 156,
        fcsVendaRiachuelo = 157,
        fcsVendaPrivateLabelSoftwayRenner = 158,
        fcsVendaCartaoBandeiraSoftwayRenner = 159,
        fcsPagamentoFaturaSoftway = 160,
        fcsDesbloqueioCartaoSoftwayRenner = 161,
        fcsTrocaSenhaCartaoSoftwayRenner = 162,
        fcsConsultaFaturaCartaoSoftwayRenner = 163,
        fcsVendaPinJogos = 164,
        fcsVendaPinRecarga = 165,
        fcsSaqueCreditoTransferencia = 166,
        fcsMenuSaqueIBI = 167,
        fcsSaqueGetNet = 168,
        fcsCancelamentoSaqueGetNet = 169,
        fcsResgatePontos = 170,
        fcsEmissaoPontos = 171,
        fcsCancelamentoEmissaoPontos = 172,
        fcsCargaPrePago = 173,
        fcsCancelamentoCargaPrePago = 174,
        fcsCancelamentoSaqueBancoIBI = 175,
        fcsVendaDrogaRaia = 176,
        fcsCancelamentoVendaDrogaRaia = 177,
        fcsPrimeiraCompra = 178,
        fcsPagamentoFatura = 179,
        fcsConsultaParcelasCreditoAdm = 180,
        /// <summary>
        /// Values keep rising by one down to the last member. Each member's number equals its
        /// position counting from fcsNone at position zero.
        /// </summary>
        fcsFechamento = 181,
        fcsVoucherPapel = 182,
        fcsConsultaCadastralInfocard = 183,
    }

    /// <summary>
    /// This type has no None member either. Since 0 is tlManual, a default or zero-initialised
    /// value selects manual rather than meaning unset.
    /// </summary>
    [Guid("C98261A5-D850-48C2-9CE5-2F14F26F50FE")]
    public enum TipoLeitura : int
    {
        tlManual = 0,
        tlAutomatica = 1,
    }

    /// <summary>
    /// Values run from 0 to 4 with no gaps, and a zero default is tmNone. Any integer outside 0 to
    /// 4 cast to this type still holds that number and prints as digits, because it has no member
    /// name.
    /// </summary>
    [Guid("F1A5EF05-D627-46C2-9267-15577C4383E2")]
    public enum TipoMedicamento : int
    {
        tmNone = 0,
        tmMedicamento = 1,
        tmManipulacao = 2,
        tmManipulacaoEspecial = 3,
        tmPerfumaria = 4,
    }
}
