Imports Xunit
Imports MeltaNo

''' <summary>One test per job of MeltaNo, each driven through the screen the user reaches it from.</summary>
Public Class JobsTests

    <Fact>
    Public Sub TelaDeVendaBalcaoAbreNoBanco()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Assert.True(tela.Visible)
                   Assert.Equal("LOJA TESTE", tela.lblEmpresa.Caption)
                   Assert.Equal("Caixa: 1", tela.lblNumeroCaixa.Caption)
                   Assert.NotNull(Valor("select id from gw_abertura_caixa where idloja=1 and numero_caixa=1 and fechado=0"))
                   Assert.Equal(NumeroFechamentoCaixa, Valor("select id from gw_abertura_caixa where idloja=1 and numero_caixa=1 and fechado=0").ToString)
               End Sub)
    End Sub

    <Fact>
    Public Sub LancamentoDeItemNoBalcao()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim codigo = NovoProduto(12.5D)
                   LancaItem(tela, codigo, "2")
                   Dim pedido = tela.lblnumeropedido.Caption
                   Assert.True(IsNumeric(pedido))
                   Dim item = Banco("select qtd,total,unitario from gw_balcao_temp where idloja=1 and numero_pedido=@p0 and codigo_produto=@p1 and excluido=0", pedido, codigo).Rows(0)
                   Assert.Equal(2D, CDec(item("qtd")))
                   Assert.Equal(25D, CDec(item("total")))
                   Assert.Equal("25,00", tela.lbltotal.Text)
                   tela.NovaVenda(True)
               End Sub)
    End Sub

    <Fact>
    Public Sub RecebimentoFechaVendaBalcao()
        NaTela(Sub()
                   Dim tela = Balcao()
                   FormaDinheiro()
                   Dim codigo = NovoProduto(10D)
                   LancaItem(tela, codigo, "3")
                   Dim pedido = tela.lblnumeropedido.Caption
                   QuandoAbrir(Of frm_vendas_recebimento)(Sub(r) PagaEmDinheiro(r, "50,00"))
                   Tecla(tela, Keys.F9)
                   Espera()
                   Dim recebido = Banco("select total_produto,dinheiro,troco from gw_recebimento_caixa where idloja=1 and numero_pedido=@p0", pedido)
                   Assert.Equal(1, recebido.Rows.Count)
                   Assert.Equal(30D, CDec(recebido.Rows(0)("total_produto")))
                   Assert.Equal(20D, CDec(recebido.Rows(0)("troco")))
                   Assert.Equal(1, Banco("select id from gw_balcao_temp where numero_pedido=@p0 and baixa=1", pedido).Rows.Count)
                   Assert.Equal("", tela.lblnumeropedido.Caption)
               End Sub)
    End Sub

End Class
