Public Class EasyConstTests
    ''' <summary>
    ''' COM callers pass these enums as plain numbers, so the numbers EasyConst.vb fixes must hold.
    ''' </summary>
    <Fact>
    Public Sub NumbersThatComCallersPassStayFixed()
        Assert.Equal(TipoCieloPremia.tcpDesconto Or TipoCieloPremia.tcpSaque, TipoCieloPremia.tcpAmbas)
        Assert.Equal(0, CInt(TipoTEF.ttNone))
        Assert.Equal(0, CInt(TipoMoeda.tmReal))
        Assert.Equal(0, CInt(TipoGerenciador.tgNone))
        Assert.Equal(0, CInt(MetodoECF.tmeNone))
        Assert.Equal(0, CInt(TipoCieloPremia.tcpNenhuma))
        Assert.Equal(8, CInt(TipoTEF.ttPagamentos))
        Assert.Equal(7, CInt(TipoGerenciador.tgCappta))
        Assert.Equal(10, CInt(MetodoECF.tmeImprimirRelatorioGerencial))
    End Sub
End Class
