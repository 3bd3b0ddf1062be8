Imports Xunit
Imports MeltaNo

''' <summary>The table and card jobs: lost card blocking, launch unblocking, grouping, the floor map.</summary>
Public Class MesaTests

    Private Shared Function Numero(base As Integer) As String
        Return (base + New Random().Next(999)).ToString
    End Function

    <Fact>
    Public Sub CartaoPerdidoBloqueadoEDesbloqueado()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim cartao = Numero(5000)
                   QuandoAbrir(Of frm_cartao_bloquear)(Sub(b)
                                                           b.optbloquear.Checked = True
                                                           b.txtcartao.Text = cartao
                                                           Tecla(b, Keys.F5)
                                                           Tecla(b, Keys.Escape)
                                                       End Sub)
                   tela.BarButtonItem22.PerformClick()
                   Assert.Equal("1", Valor("select bloqueio from meltano_bloqueio where numero_cartao=@p0", cartao).ToString)
                   ' Delete on its row in the list unblocks it.
                   QuandoAbrir(Of frm_cartao_bloquear)(Sub(b)
                                                           Foca(b.grdViewCartao, "Nº Cartão", cartao)
                                                           Tecla(b.grdControlCartao, Keys.Delete)
                                                           Tecla(b, Keys.Escape)
                                                       End Sub)
                   tela.BarButtonItem22.PerformClick()
                   Assert.Equal("0", Valor("select bloqueio from meltano_bloqueio where numero_cartao=@p0", cartao).ToString)
               End Sub)
    End Sub

    <Fact>
    Public Sub LancamentoDaMesaDesbloqueado()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim mesa = Numero(6000)
                   ' Another register holds the table open.
                   Banco("insert into gw_mesa_bloqueio (idloja,numero_caixa,mesa,setor_bloqueio,datahora) values (1,2,@p0,'CAIXA',now())", mesa)
                   QuandoAbrir(Of frm_desbloquear_lancamento)(Sub(d)
                                                                  d.txtcartao.Text = mesa
                                                                  Tecla(d, Keys.F5)
                                                              End Sub)
                   tela.BarButtonItem21.PerformClick()
                   Assert.Null(Valor("select id from gw_mesa_bloqueio where mesa=@p0", mesa))
               End Sub)
    End Sub

    <Fact>
    Public Sub MesasAgrupadasPeloCtrlGEDesagrupadasPeloCtrlS()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim mesa1 = Numero(3000), mesa2 = Numero(4000)
                   QuandoAbrir(Of frm_agrupar)(Sub(a)
                                                   For Each m In {mesa1, mesa2}
                                                       a.txtcartao.Text = m
                                                       Tecla(a.txtcartao, Keys.Enter)
                                                   Next
                                                   Tecla(a, Keys.F5)
                                               End Sub)
                   Tecla(tela, Keys.G Or Keys.Control)
                   Dim grupo = Valor("select numero from gw_cartaoagrupado where cartao=@p0", mesa1)
                   Assert.NotNull(grupo)
                   Assert.Equal(grupo, Valor("select numero from gw_cartaoagrupado where cartao=@p0", mesa2))
                   ' On the first table both show; Ctrl+S takes the group apart.
                   ModuloBalcaoLicenca = "0"
                   Try
                       AbreMesa(tela, mesa1)
                       LancaItem(tela, NovoProduto(5D), "1")
                       Assert.Equal(2, tela.lytViewCartao.RowCount)
                       ' Taken apart, the screen starts a new table sale: it asks for the table again.
                       QuandoAbrir(Of frm_cartaomesa)(Sub(c) Tecla(c, Keys.Escape))
                       Tecla(tela, Keys.S Or Keys.Control)
                       Assert.Null(Valor("select id from gw_cartaoagrupado where numero=@p0", grupo))
                   Finally
                       ModuloBalcaoLicenca = "1"
                       tela.NovaVenda(True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub MesaEscolhidaNoMapaPeloCtrlL()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim mesa = Numero(2000)
                   Dim codigo = NovoProduto(6D)
                   ModuloBalcaoLicenca = "0"
                   Try
                       AbreMesa(tela, mesa)
                       LancaItem(tela, codigo, "3")
                       tela.NovaVenda(True)
                       QuandoAbrir(Of frm_mapa)(Sub(m)
                                                    Foca(m.lytViewCartao, "cartao", mesa)
                                                    Tecla(m, Keys.F5)
                                                End Sub)
                       Tecla(tela, Keys.L Or Keys.Control)
                       Assert.Equal(mesa, tela.txtcartao.Text)
                       Assert.Equal("MESA", ModuloVendaGeral)
                       Assert.Equal("18,00", tela.lbltotal.Text)
                   Finally
                       ModuloBalcaoLicenca = "1"
                       tela.NovaVenda(True)
                   End Try
               End Sub)
    End Sub

End Class
