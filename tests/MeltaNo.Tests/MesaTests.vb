Imports Xunit
Imports MeltaNo

''' <summary>The table and card jobs: lost card blocking, launch unblocking, grouping, the floor map.</summary>
Public Class MesaTests

    Private Shared Function Numero(base As Integer) As String
        Return (base + New Random().Next(999)).ToString
    End Function

    ''' <summary>A table job on the counter screen (table licence alone), the screen left with a new sale.</summary>
    Private Shared Sub NaMesa(tela As frm_vendas_balcao, acao As Action)
        ModuloBalcaoLicenca = "0"
        Try
            acao()
        Finally
            ModuloBalcaoLicenca = "1"
            tela.NovaVenda(True)
        End Try
    End Sub

    ''' <summary>Table sale: one unit of a new product at each price launched on the table, then sent (a new sale finalizes the order).</summary>
    Private Shared Sub MesaComItens(tela As frm_vendas_balcao, mesa As String, ParamArray valores() As Decimal)
        AbreMesa(tela, mesa)
        For Each v In valores
            LancaItem(tela, NovoProduto(v), "1")
        Next
        tela.NovaVenda(True)
    End Sub

    ''' <summary>Ctrl+G: the two tables typed on the grouping screen and grouped with F5.</summary>
    Private Shared Sub Agrupa(tela As frm_vendas_balcao, mesa1 As String, mesa2 As String)
        QuandoAbrir(Of frm_agrupar)(Sub(a)
                                        For Each m In {mesa1, mesa2}
                                            a.txtcartao.Text = m
                                            Tecla(a.txtcartao, Keys.Enter)
                                        Next
                                        Tecla(a, Keys.F5)
                                    End Sub)
        Tecla(tela, Keys.G Or Keys.Control)
    End Sub

    ''' <summary>F7 bills the table on screen (2 people, with service); F9 takes the table typed on the payment screen, pays it in cash and leaves.</summary>
    Private Shared Sub FechaERecebe(tela As frm_vendas_balcao, mesa As String, valor As String)
        QuandoAbrir(Of frm_fechar_conta)(Sub(f)
                                             f.txtpessoas.Text = "2"
                                             Tecla(f, Keys.F7)
                                             Tecla(f, Keys.Escape)
                                         End Sub)
        Tecla(tela, Keys.F7)
        QuandoAbrir(Of frm_vendas_recebimento)(Sub(r)
                                                   r.txtNumeroPedido.Text = mesa
                                                   Tecla(r.txtNumeroPedido, Keys.Enter)
                                                   PagaEmDinheiro(r, valor)
                                                   Tecla(r, Keys.Escape)
                                               End Sub)
        ' Received, the screen starts a new table sale: it asks for the table again.
        QuandoAbrir(Of frm_cartaomesa)(Sub(c) Tecla(c, Keys.Escape))
        Tecla(tela, Keys.F9)
        Espera()
    End Sub

    ''' <summary>The amounts of the receipts that took the two tables' orders.</summary>
    Private Shared Function Recebido(mesa1 As String, mesa2 As String) As Decimal()
        Return Banco("select total_recebimento from gw_recebimento_caixa where idloja=1 and numero_pedido in (select numero_pedido from gw_mov_mesas where idloja=1 and mesa in (@p0,@p1))", mesa1, mesa2).Rows.Cast(Of DataRow).Select(Function(r) CDec(r(0))).ToArray()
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
                   ' Lost again another day, then found: the first block keeps the date it was unblocked.
                   Banco("update meltano_bloqueio set datadesbloqueio='2020-01-02 10:00:00' where numero_cartao=@p0", cartao)
                   QuandoAbrir(Of frm_cartao_bloquear)(Sub(b)
                                                           b.optbloquear.Checked = True
                                                           b.txtcartao.Text = cartao
                                                           Tecla(b, Keys.F5)
                                                           Foca(b.grdViewCartao, "Nº Cartão", cartao)
                                                           Tecla(b.grdControlCartao, Keys.Delete)
                                                           Tecla(b, Keys.Escape)
                                                       End Sub)
                   tela.BarButtonItem22.PerformClick()
                   Assert.Equal("2", Valor("select count(*) from meltano_bloqueio where numero_cartao=@p0 and bloqueio=0", cartao).ToString)
                   Assert.Equal(New Date(2020, 1, 2, 10, 0, 0), Valor("select datadesbloqueio from meltano_bloqueio where numero_cartao=@p0 order by id limit 1", cartao))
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

    ''' <summary>The split of a received table's service among attendants: the same attendant typed again with a leading zero is refused.</summary>
    <Fact>
    Public Sub DivisaoDaComissaoSemAtendenteRepetido()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim pedido = Numero(8000000)
                   Banco("insert into gw_recebimento_caixa (idloja,numero_pedido,mesa,servico,liquido_bruto,modulo,excluido) values (1,@p0,@p1,10,100,'MESA',0)", pedido, Numero(7000))
                   Dim lancados = -1
                   QuandoAbrir(Of frm_comissoescontrole)(Sub(c)
                                                             QuandoAbrir(Of frm_comissao_divisao)(Sub(d)
                                                                                                      Foca(d.grdViewPedidos, "Nº Pedido", pedido)
                                                                                                      Clique(d.grdControlPedidos)
                                                                                                      For Each codigo In {"1", "01"}
                                                                                                          d.txtCodigoAtendente.Text = codigo
                                                                                                          d.txtValor.Text = "1,00"
                                                                                                          Tecla(d.txtValor, Keys.Enter)
                                                                                                      Next
                                                                                                      lancados = d.grdViewAtendente.RowCount
                                                                                                      Tecla(d, Keys.Escape)
                                                                                                  End Sub)
                                                             c.btnDivisaoComissao.PerformClick()
                                                             Tecla(c, Keys.Escape)
                                                         End Sub)
                   tela.BarButtonItem24.PerformClick()
                   Assert.Equal(1, lancados)
               End Sub)
    End Sub

    <Fact>
    Public Sub MesasAgrupadasPeloCtrlGEDesagrupadasPeloCtrlS()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim mesa1 = Numero(3000), mesa2 = Numero(4000)
                   Agrupa(tela, mesa1, mesa2)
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

    ''' <summary>The sale screen made again in the mode chosen on the module chooser (Módulos, then the mode's key).</summary>
    Private Shared Function Modulo(k As Keys) As frm_vendas_balcao
        QuandoAbrir(Of frm_modulo_venda)(Sub(m) Tecla(m, k))
        ' A touch screen with the table licence opens asking for the table, left for the counter (as Balcao()).
        If k <> Keys.F2 Then QuandoAbrir(Of frm_cartaomesa)(Sub(c) Tecla(c, Keys.Escape))
        Telas.frm_vendas_balcao.BarButtonItem29.PerformClick()
        Espera()
        Return Telas.frm_vendas_balcao
    End Function

    ''' <summary>
    ''' Tables by keyboard (the chooser's MESA TECLADO(F2)): F3, the table typed in the sale screen's box, Enter, the
    ''' attendant, Enter: the table is open and takes the item launched.
    ''' </summary>
    <Fact>
    Public Sub MesaDigitadaNoModoTecladoAbertaPeloF3()
        NaTela(Sub()
                   Balcao()
                   Dim mesa = Numero(1000)
                   Dim tela = Modulo(Keys.F2)
                   Try
                       Tecla(tela, Keys.F3)
                       tela.txtcartao.Text = mesa
                       ' Enter's Tab (SendKeys) finds no active window under Xvfb without a window manager: the next box is clicked.
                       Tecla(tela.txtcartao, Keys.Enter)
                       Toca(tela.txtatendente)
                       tela.txtatendente.Text = "1"
                       Tecla(tela.txtatendente, Keys.Enter)
                       LancaItem(tela, NovoProduto(4D), "2")
                       Assert.Equal(2D, CDec(Valor("select sum(qtd) from gw_mov_mesas where idloja=1 and mesa=@p0 and excluido=0 and baixa=0", mesa)))
                       ' The items grid ends above the status bar, the totals panel beside it, not over it.
                       Dim grade = tela.Panel8.RectangleToScreen(tela.Panel8.ClientRectangle)
                       Assert.True(grade.Bottom <= tela.RibbonStatusBar1.PointToScreen(Point.Empty).Y, "grade até " & grade.Bottom & " sob a barra de status")
                       Assert.False(grade.IntersectsWith(tela.Panel9.RectangleToScreen(tela.Panel9.ClientRectangle)), "totais sobre a grade")
                   Finally
                       tela.NovaVenda(True)
                       ModuloBalcaoLicenca = "1"
                       Modulo(Keys.F5)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Tables by touch: the items moved in the transfer dialog (destination and origin boxes tapped in turn, their numbers
    ''' tapped on its keypad), then the destination's bill closed in the bill dialog (table and people alike, its Enter).
    ''' </summary>
    <Fact>
    Public Sub TransferenciaEContaDaMesaPeloToque()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim mesa = Numero(1000), destino = Numero(9000)
                   ModuloBalcaoLicenca = "0"
                   Try
                       AbreMesa(tela, mesa)
                       LancaItem(tela, NovoProduto(8D), "2")
                       tela.NovaVenda(True)
                       QuandoAbrir(Of frm_transferencia)(Sub(f)
                                                             Toca(f.txtdestino) : NoTeclado(f.panteclado, destino)
                                                             Toca(f.txtinicio) : NoTeclado(f.panteclado, mesa) : NoTeclado(f.panteclado, "ENTER")
                                                             f.BarButtonItem1.PerformClick()
                                                             f.BarButtonItem2.PerformClick()
                                                         End Sub)
                       tela.BarButtonItem23.PerformClick()
                       Assert.Equal(2D, CDec(Valor("select sum(qtd) from gw_mov_mesas where idloja=1 and mesa=@p0 and excluido=0 and baixa=0", destino)))
                       QuandoAbrir(Of frm_fechar_conta)(Sub(f)
                                                            Toca(f.txtmesa) : NoTeclado(f.panteclado, destino)
                                                            Toca(f.txtpessoas) : NoTeclado(f.panteclado, "2") : NoTeclado(f.panteclado, "ENTER")
                                                            f.BarButtonItem3.PerformClick()
                                                        End Sub)
                       tela.BarButtonItem18.PerformClick()
                       Assert.Equal("1", Valor("select min(fechada) from gw_mov_mesas where idloja=1 and mesa=@p0 and excluido=0", destino).ToString)
                   Finally
                       ModuloBalcaoLicenca = "1"
                       tela.NovaVenda(True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub MesasAgrupadasPeloCtrlGFechadasERecebidasComoUma()
        NaTela(Sub()
                   Dim tela = Balcao()
                   FormaDinheiro()
                   Dim mesa1 = Numero(3000), mesa2 = Numero(4000)
                   NaMesa(tela, Sub()
                                    MesaComItens(tela, mesa1, 10D)
                                    MesaComItens(tela, mesa2, 6.5D)
                                    Agrupa(tela, mesa1, mesa2)
                                    ' The first table shows both tables' items.
                                    AbreMesa(tela, mesa1)
                                    Assert.Equal(2, tela.GridView1.RowCount)
                                    Assert.Equal("16,50", tela.lbltotal.Text)
                                    ' Its card box shows the two tables' numbers.
                                    Assert.True(MostraNaGrade(tela.grdControlCartao, mesa1), "a mesa não se lê no quadro de cartões")
                                    Assert.True(MostraNaGrade(tela.grdControlCartao, mesa2), "a mesa agrupada não se lê no quadro de cartões")
                                    FechaERecebe(tela, mesa2, "16,50")
                                    Assert.Null(Valor("select id from gw_mov_mesas where idloja=1 and mesa in (@p0,@p1) and excluido=0 and baixa=0", mesa1, mesa2))
                                    Assert.Equal({16.5D}, Recebido(mesa1, mesa2))
                                End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub GwFastCarregaAsMesasDoAtendenteNumaVendaRecebidaDeUmaVez()
        NaTela(Sub()
                   Dim tela = Balcao()
                   FormaDinheiro()
                   Dim garcom = Numero(100)
                   Banco("insert into gw_usuarios (idloja,codigo,senha,nome,sobrenome,perfil,excluido,data_atualizacao) values (1,@p0,@p0,'GARCOM',@p0,'ADMINISTRADOR',0,now())", garcom)
                   ' The store's service product, which a payment with service needs.
                   If Valor("select id from gw_produto where idloja=1 and codigo='9999'") Is Nothing Then Banco("insert into gw_produto (idloja,codigo,descricao,valor_venda,und_venda,grupo,subgrupo,cobrar_servico,excluido,nao_visualizar) values (1,'9999','SERVICO',0,'UN','SERVICO','SERVICO','0',0,1)")
                   Banco("update gw_configuracao set cobrar_servico='1',valor_servico=10 where idloja=1")
                   ObtemConfiguracaoLoja()
                   Try
                       NaMesa(tela, Sub()
                                        ' The waiter logs in and sends his tables 41 and 42; then operator 1 is back at the register.
                                        PerfildoOperadorLogado = ""
                                        Assert.True(VerificaAcessoSistema(garcom, garcom, False))
                                        Try
                                            MesaComItens(tela, "41", 25D, 25.5D, 18.2D)
                                            MesaComItens(tela, "42", 20D, 15.25D)
                                        Finally
                                            PerfildoOperadorLogado = ""
                                            VerificaAcessoSistema("1", "1", False)
                                        End Try
                                        ' The cashier: GW FAST on the Mobile page, the waiter's row, F5 and Yes.
                                        Assert.True(tela.RibbonPage4.Visible)
                                        Respostas.Enqueue("Yes")
                                        QuandoAbrir(Of frm_gw_fast)(Sub(f)
                                                                        Foca(f.grdViewAtendentes, "Código", garcom)
                                                                        Tecla(f, Keys.F5)
                                                                    End Sub)
                                        tela.BarButtonItem28.PerformClick()
                                        Assert.Equal(5, tela.GridView1.RowCount)
                                        Assert.Equal("10,40", tela.lblservico.Text)
                                        Assert.Equal("114,35", tela.lbltotal.Text)
                                        FechaERecebe(tela, "41", "114,35")
                                        Assert.Null(Valor("select id from gw_mov_mesas where idloja=1 and mesa in ('41','42') and excluido=0 and baixa=0"))
                                        Assert.Equal({114.35D}, Recebido("41", "42"))
                                    End Sub)
                   Finally
                       Banco("update gw_configuracao set cobrar_servico='0',valor_servico=0 where idloja=1")
                       ObtemConfiguracaoLoja()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub GwFastExcluiOItemDoAtendentePorGerenteComApostrofoNoNome()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim garcom = Numero(100)
                   Banco("insert into gw_usuarios (idloja,codigo,senha,nome,sobrenome,perfil,excluido,data_atualizacao) values (1,@p0,@p0,'JOANA',@p1,'ADMINISTRADOR',0,now())", garcom, "D'ARC")
                   Dim mesa = Numero(3000)
                   Dim codigo = NovoProduto(9D)
                   NaMesa(tela, Sub()
                                    ' Joana D'Arc logs in, sends a table and cancels its item on GW FAST.
                                    PerfildoOperadorLogado = ""
                                    Assert.True(VerificaAcessoSistema(garcom, garcom, False))
                                    Try
                                        AbreMesa(tela, mesa)
                                        LancaItem(tela, codigo, "1")
                                        tela.NovaVenda(True)
                                        Respostas.Enqueue("Yes")
                                        QuandoAbrir(Of frm_gw_fast)(Sub(f)
                                                                        Foca(f.grdViewAtendentes, "Código", garcom)
                                                                        Clique(f.grdControlAtendentes)
                                                                        Foca(f.grdViewProdutos, "codigo_produto", codigo)
                                                                        Clique(f.grdControlProdutos)
                                                                        f.txtQtd.Text = "1"
                                                                        f.txtMotivo.Text = "ENGANO"
                                                                        f.btnExcluirGrid.PerformClick()
                                                                        Tecla(f, Keys.Escape)
                                                                    End Sub)
                                        tela.BarButtonItem28.PerformClick()
                                    Finally
                                        PerfildoOperadorLogado = ""
                                        VerificaAcessoSistema("1", "1", False)
                                    End Try
                                    Assert.Equal("JOANA D'ARC", Valor("select nome_gerente from gw_mov_mesas where idloja=1 and mesa=@p0 and codigo_produto=@p1 and excluido=1", mesa, codigo))
                                End Sub)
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
