Imports Xunit
Imports MeltaNo

''' <summary>The sale screen's jobs beside item entry: hold, favourites, pizza, combo, complements, observation, quantity, messages.</summary>
Public Class VendaTests

    <Fact>
    Public Sub VendaEmEsperaERetomadaPeloCtrlE()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim codigo = NovoProduto(7D)
                   LancaItem(tela, codigo, "2")
                   Dim pedido = tela.lblnumeropedido.Caption
                   QuandoAbrir(Of frm_controle_espera)(Sub(e)
                                                           e.txtidentificacao.Text = "mesa da janela"
                                                           Tecla(e, Keys.F5)
                                                       End Sub)
                   Tecla(tela, Keys.E Or Keys.Control)
                   Assert.Equal("MESA DA JANELA", Valor("select espera_nome from gw_balcao_temp where numero_pedido=@p0 and espera=1 and excluido=1", pedido))
                   Assert.Equal("", tela.lblnumeropedido.Caption)
                   ' With the screen free the held sale comes back (F9 on its row).
                   QuandoAbrir(Of frm_controle_espera)(Sub(e)
                                                           Foca(e.grdViewEspera, "Nº Pedido", pedido)
                                                           Tecla(e, Keys.F9)
                                                       End Sub)
                   Tecla(tela, Keys.E Or Keys.Control)
                   Assert.Equal(pedido, tela.lblnumeropedido.Caption)
                   Assert.Equal(2D, CDec(Valor("select qtd from gw_balcao_temp where numero_pedido=@p0 and espera=0 and excluido=0", pedido)))
                   Assert.Equal("14,00", tela.lbltotal.Text)
                   tela.NovaVenda(True)
               End Sub)
    End Sub

    <Fact>
    Public Sub FavoritoEscolhidoPelaCategoria()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim codigo = NovoProduto(9D)
                   QuandoAbrir(Of frm_favorito)(Sub(f)
                                                    Foca(f.lytViewCategoria, "SubGrupo", "TESTES")
                                                    Clique(f.grdControlCategoria)
                                                    Foca(f.lytViewProduto, "Código", codigo)
                                                    Clique(f.grdControlProduto)
                                                    Tecla(f, Keys.Escape)
                                                End Sub)
                   tela.BarButtonItem8.PerformClick()
                   Dim favorito = Banco("select id,sequencia,opcao from gw_venda_favorito where codigo_produto=@p0 and excluido=0", codigo).Rows(0)
                   Assert.Equal(favorito("id"), favorito("sequencia"))
                   Assert.Equal("TODOS", favorito("opcao"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PizzaMeiaAMeiaPelaBarra()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim calabresa = NovoProduto(40D), mussarela = NovoProduto(30D)
                   Banco("update gw_produto set pizza=1 where codigo in (@p0,@p1)", calabresa, mussarela)
                   Dim segundo As Decimal
                   QuandoAbrir(Of frm_pizza)(Sub(p)
                                                 For Each sabor In {calabresa, mussarela}
                                                     p.txtcodigo.Text = sabor
                                                     Tecla(p.txtcodigo, Keys.Enter)
                                                 Next
                                                 segundo = CDec(Valor("select qtd from gw_pizzatemp where numero_caixa=1 and codigo=@p0", mussarela))
                                                 Tecla(p, Keys.F5)
                                             End Sub)
                   Tecla(tela, Keys.Divide)
                   ' The second flavour entered is half the pizza.
                   Assert.Equal(0.5D, segundo)
                   Dim sabores = Banco("select codigo_produto,qtd,total from gw_balcao_temp where numero_pedido=@p0 and excluido=0 order by codigo_produto", tela.lblnumeropedido.Caption)
                   Assert.Equal(2, sabores.Rows.Count)
                   Assert.All(sabores.Rows.Cast(Of DataRow), Sub(r) Assert.Equal(0.5D, CDec(r("qtd"))))
                   ' Each half at half its own price (the store does not charge the dearest flavour).
                   Assert.Equal("35,00", tela.lbltotal.Text)
                   tela.NovaVenda(True)
               End Sub)
    End Sub

    <Fact>
    Public Sub TecladoDaProcuraDeProdutosEscreveOCriterio()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim criterio = ""
                   ' A letter typed in the code field opens the product search; its on-screen keyboard adds to the criterion.
                   QuandoAbrir(Of frm_procura_geral)(Sub(g)
                                                         NoTeclado(g.pnlteclado, "AB")
                                                         criterio = g.txtcriterio.Text
                                                         Tecla(g, Keys.Escape)
                                                     End Sub)
                   tela.txtcodigo.Text = "C"
                   Assert.Equal("CAB", criterio)
               End Sub)
    End Sub

    <Fact>
    Public Sub ComboMontadoAoLancarOProduto()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim combo = NovoProduto(25D), bebida = NovoProduto(6D)
                   Dim grupo = "COMBO " & combo
                   Banco("update gw_produto set combo=1 where codigo=@p0", combo)
                   Banco("update gw_produto set subgrupo=@p1 where codigo=@p0", bebida, grupo)
                   Banco("insert into gw_combo (idloja,codigo_master,subgrupo,qtd,excluido) values (1,@p0,@p1,1,0)", combo, grupo)
                   QuandoAbrir(Of frm_combo)(Sub(c)
                                                 c.txtcodigo.Text = bebida
                                                 c.txtqtd.Text = "1"
                                                 Tecla(c.txtqtd, Keys.Enter)
                                                 Tecla(c, Keys.F5)
                                             End Sub)
                   LancaItem(tela, combo, "1")
                   Dim pedido = tela.lblnumeropedido.Caption
                   Dim mestre = Banco("select id,combo from gw_balcao_temp where numero_pedido=@p0 and codigo_produto=@p1 and excluido=0", pedido, combo).Rows(0)
                   Assert.Equal(mestre("combo").ToString, Valor("select id_combo from gw_balcao_temp where numero_pedido=@p0 and codigo_produto=@p1 and excluido=0", pedido, bebida).ToString)
                   Assert.NotEqual("0", mestre("combo").ToString)
                   ' "-" cancels the last item, the drink: a member alone is refused, and no cancellation is logged for it.
                   Tecla(tela, Keys.Subtract)
                   Assert.NotNull(Valor("select id from gw_balcao_temp where numero_pedido=@p0 and codigo_produto=@p1", pedido, bebida))
                   Assert.Null(Valor("select id from gw_balcao_cancelado where numero_pedido=@p0 and codigo_produto=@p1", pedido, bebida))
                   tela.NovaVenda(True)
               End Sub)
    End Sub

    <Fact>
    Public Sub ComboMontadoNaMesa()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim mesa = (11000 + New Random().Next(999)).ToString
                   Dim combo = NovoProduto(25D), bebida = NovoProduto(6D)
                   Dim grupo = "COMBO " & combo
                   Banco("update gw_produto set combo=1 where codigo=@p0", combo)
                   Banco("update gw_produto set subgrupo=@p1 where codigo=@p0", bebida, grupo)
                   Banco("insert into gw_combo (idloja,codigo_master,subgrupo,qtd,excluido) values (1,@p0,@p1,1,0)", combo, grupo)
                   ModuloBalcaoLicenca = "0"
                   Try
                       AbreMesa(tela, mesa)
                       QuandoAbrir(Of frm_combo)(Sub(c)
                                                     c.txtcodigo.Text = bebida
                                                     c.txtqtd.Text = "1"
                                                     Tecla(c.txtqtd, Keys.Enter)
                                                     Tecla(c, Keys.F5)
                                                 End Sub)
                       LancaItem(tela, combo, "1")
                       Dim mestre = Banco("select combo from gw_mov_mesas where idloja=1 and mesa=@p0 and codigo_produto=@p1 and excluido=0", mesa, combo).Rows(0)
                       Assert.NotEqual("0", mestre("combo").ToString)
                       Assert.Equal(mestre("combo").ToString, Valor("select id_combo from gw_mov_mesas where idloja=1 and mesa=@p0 and codigo_produto=@p1 and excluido=0", mesa, bebida).ToString)
                   Finally
                       ModuloBalcaoLicenca = "1"
                       tela.NovaVenda(True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ComplementoDoProdutoMontado()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim lanche = NovoProduto(18D), queijo = NovoProduto(3D)
                   Dim grupo = "EXTRAS " & lanche
                   Banco("update gw_produto set montagem=1 where codigo=@p0", lanche)
                   Banco("update gw_produto set subgrupo=@p1 where codigo=@p0", queijo, grupo)
                   Banco("insert into gw_montagem_produto (idloja,codigo_produto,subgrupo,excluido) values (1,@p0,@p1,0)", lanche, grupo)
                   QuandoAbrir(Of frm_complemento)(Sub(c)
                                                       c.txtcodigo.Text = queijo
                                                       c.txtqtd.Text = "1"
                                                       Tecla(c.txtqtd, Keys.Enter)
                                                       Tecla(c, Keys.F5)
                                                   End Sub)
                   LancaItem(tela, lanche, "1")
                   Dim pedido = tela.lblnumeropedido.Caption
                   Dim mestre = Banco("select id,complemento from gw_balcao_temp where numero_pedido=@p0 and codigo_produto=@p1 and excluido=0", pedido, lanche).Rows(0)
                   Assert.Equal("1", mestre("complemento").ToString)
                   Assert.Equal(mestre("id").ToString, Valor("select id_master from gw_balcao_temp where numero_pedido=@p0 and codigo_produto=@p1 and excluido=0", pedido, queijo).ToString)
                   Assert.Equal("21,00", tela.lbltotal.Text)
                   ' Changing the quantity (".") of the item brings its complements back to the complement screen as they were sold.
                   Dim copiados As DataTable = Nothing
                   QuandoAbrir(Of frm_complemento)(Sub(c)
                                                       copiados = Banco("select codigo_montagem,und,unitario from gw_montagem_pre where excluido=0 and id_master=@p0", IdProdutoMontagem)
                                                       Tecla(c, Keys.F5)
                                                   End Sub)
                   Foca(tela.GridView1, "Código", lanche)
                   Tecla(tela, Keys.OemPeriod)
                   Assert.Equal({queijo & "|UN|3,0000"}, copiados.Rows.Cast(Of DataRow).Select(Function(r) r("codigo_montagem").ToString & "|" & r("und").ToString & "|" & r("unitario").ToString))
                   tela.NovaVenda(True)
               End Sub)
    End Sub

    <Fact>
    Public Sub ObservacaoNoItemPeloAsterisco()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim codigo = NovoProduto(11D)
                   Banco("insert into gw_cadobs (idloja,subgrupo,obs,excluido) values (1,'TESTES','SEM CEBOLA',0)")
                   LancaItem(tela, codigo, "1")
                   QuandoAbrir(Of frm_observacao)(Sub(o)
                                                      Foca(o.GridView1, "Observação", "SEM CEBOLA")
                                                      Clique(o.GridControl1)
                                                      o.txtobs.Text &= " bem passado"
                                                      Tecla(o, Keys.F5)
                                                  End Sub)
                   Tecla(tela, Keys.Multiply)
                   Assert.Equal("SEM CEBOLA BEM PASSADO", Valor("select obs from gw_balcao_temp where numero_pedido=@p0 and codigo_produto=@p1", tela.lblnumeropedido.Caption, codigo))
                   tela.NovaVenda(True)
               End Sub)
    End Sub

    <Fact>
    Public Sub QuantidadeAlteradaNaMesa()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim mesa = (7000 + New Random().Next(999)).ToString
                   Dim codigo = NovoProduto(4D)
                   ModuloBalcaoLicenca = "0"
                   Try
                       AbreMesa(tela, mesa)
                       LancaItem(tela, codigo, "2")
                       Dim marca = Fita().Length
                       QuandoAbrir(Of frm_alterar_qtd)(Sub(q)
                                                           q.txtqtd.Text = "5"
                                                           Tecla(q, Keys.F5)
                                                       End Sub)
                       ' "ALTERAR (.)" on the focused item.
                       tela.BarButtonItem9.PerformClick()
                       Dim item = Banco("select qtd,total from gw_mov_mesas where mesa=@p0 and codigo_produto=@p1 and excluido=0", mesa, codigo).Rows(0)
                       Assert.Equal(5D, CDec(item("qtd")))
                       Assert.Equal(20D, CDec(item("total")))
                       Dim alteracao = Banco("select qtd_anterior,qtd_alterada from gw_produto_alteracao where mesa=@p0 and codigo_produto=@p1", mesa, codigo).Rows(0)
                       Assert.Equal(2D, CDec(alteracao("qtd_anterior")))
                       Assert.Equal(5D, CDec(alteracao("qtd_alterada")))
                       Assert.Contains("Qtd Alterada: 5,000", Fita(marca))
                   Finally
                       ModuloBalcaoLicenca = "1"
                       tela.NovaVenda(True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub QuantidadeAlteradaPeloPontoNoBalcao()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim codigo = NovoProduto(4D)
                   LancaItem(tela, codigo, "1")
                   ' "ALTERAR (.)" by the "." of the main keyboard, then of the keypad.
                   For Each ponto In New Dictionary(Of Keys, String) From {{Keys.OemPeriod, "3"}, {Keys.Decimal, "6"}}
                       QuandoAbrir(Of frm_alterar_qtd)(Sub(q)
                                                           q.txtqtd.Text = ponto.Value
                                                           Tecla(q, Keys.F5)
                                                       End Sub)
                       Tecla(tela, ponto.Key)
                       Assert.Equal(CDec(ponto.Value), CDec(Valor("select qtd from gw_balcao_temp where numero_pedido=@p0 and codigo_produto=@p1 and excluido=0", tela.lblnumeropedido.Caption, codigo)))
                   Next
                   Assert.Equal("24,00", tela.lbltotal.Text)
                   tela.NovaVenda(True)
               End Sub)
    End Sub

    <Fact>
    Public Sub MensagemParaAComandaDoGarcom()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim comanda = 900 + New Random().Next(99)
                   Banco("insert into gw_android_aut (pc,operador,datahora,tipo) values (@p0,'GARCOM TESTE',now(),'COMANDA')", comanda)
                   QuandoAbrir(Of frm_mobile_msg)(Sub(m)
                                                      m.txtmsg.Text = "pedido da mesa 5 pronto"
                                                      Tecla(m, Keys.F9)
                                                      Tecla(m, Keys.Escape)
                                                  End Sub)
                   tela.BarButtonItem26.PerformClick()
                   Assert.Equal("GARCOM TESTE", Valor("select atendente from gw_android_msg where pc=@p0 and msg='PEDIDO DA MESA 5 PRONTO'", comanda))
               End Sub)
    End Sub

End Class
