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

    <Fact>
    Public Sub ClienteIdentificadoNaVendaPeloF1()
        NaTela(Sub()
                   Dim tela = Balcao()
                   LancaItem(tela, NovoProduto(5D), "1")
                   Dim sobrenome = "SILVA" & Now.Ticks Mod 100000
                   QuandoAbrir(Of frm_cadastro_clientes)(Sub(c)
                                                             c.txtnome.Text = "MARIA"
                                                             c.txtsobrenome.Text = sobrenome
                                                             c.txtcpf.Text = "52998224725"
                                                             c.txttelefone.Text = "33334444"
                                                             c.btngravar.PerformClick()
                                                         End Sub)
                   Tecla(tela, Keys.F1)
                   Dim cliente = Banco("select id,cpf,telefone from gw_clientes where idloja=1 and nome='MARIA' and sobrenome=@p0", sobrenome).Rows(0)
                   Assert.Equal("52998224725", cliente("cpf"))
                   Assert.Equal(cliente("id").ToString, IdClienteCadastro)
                   Assert.Equal("MARIA " & sobrenome, ConsumidorNome)
                   Assert.Equal("52998224725", ConsumidorCpfCnpj)
                   tela.NovaVenda(True)
               End Sub)
    End Sub

    <Fact>
    Public Sub DescontoPercentualNaVendaPeloF4()
        NaTela(Sub()
                   Dim tela = Balcao()
                   LancaItem(tela, NovoProduto(10D), "2")
                   Dim pedido = tela.lblnumeropedido.Caption
                   QuandoAbrir(Of frm_desconto)(Sub(d)
                                                    d.cmbopcao.Text = "%"
                                                    d.optdesconto.Checked = True
                                                    d.txtvalor.Text = "10"
                                                    Tecla(d, Keys.F5)
                                                End Sub)
                   Tecla(tela, Keys.F4)
                   Assert.Equal(2D, CDec(Valor("select sum(desconto) from gw_balcao_temp where numero_pedido=@p0 and excluido=0", pedido)))
                   Assert.Equal("18,00", tela.lbltotal.Text)
                   tela.NovaVenda(True)
               End Sub)
    End Sub

    <Fact>
    Public Sub LancamentoEmMesaETransferenciaPeloF6()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim mesa = (7000 + New Random().Next(999)).ToString, destino = (8000 + New Random().Next(999)).ToString
                   Dim codigo = NovoProduto(8D)
                   ModuloBalcaoLicenca = "0"
                   Try
                       QuandoAbrir(Of frm_cartaomesa)(Sub(c)
                                                          c.txtcartao.Text = mesa
                                                          Tecla(c, Keys.F5)
                                                      End Sub)
                       tela.NovaVenda(False, True)
                       Espera()
                       LancaItem(tela, codigo, "2")
                       Assert.Equal(2D, CDec(Valor("select sum(qtd) from gw_mov_mesas where idloja=1 and mesa=@p0 and excluido=0 and baixa=0", mesa)))
                       tela.NovaVenda(True)
                       QuandoAbrir(Of frm_transferencia)(Sub(f)
                                                             f.txtinicio.Text = mesa
                                                             Tecla(f.txtinicio, Keys.Enter)
                                                             f.txtdestino.Text = destino
                                                             Tecla(f, Keys.F5)
                                                             Tecla(f, Keys.Escape)
                                                         End Sub)
                       Tecla(tela, Keys.F6)
                       Assert.Null(Valor("select id from gw_mov_mesas where idloja=1 and mesa=@p0 and excluido=0 and baixa=0", mesa))
                       Assert.Equal(2D, CDec(Valor("select sum(qtd) from gw_mov_mesas where idloja=1 and mesa=@p0 and excluido=0 and baixa=0", destino)))
                       Assert.Equal(2D, CDec(Valor("select sum(qtd) from gw_trans_mesas where mesa_origem=@p0 and mesa_destino=@p1", mesa, destino)))
                   Finally
                       ModuloBalcaoLicenca = "1"
                       tela.NovaVenda(True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CreditoDoClienteQuitaPenduraPeloCtrlP()
        NaTela(Sub()
                   Dim tela = Balcao()
                   FormaDinheiro()
                   Banco("insert into gw_clientes (idloja,nome,sobrenome,telefone,saldo,excluido,desativado) values (1,'JOAO','PENDURA','55550000',-30,0,0)")
                   Dim cliente = Valor("select max(id) from gw_clientes where nome='JOAO' and sobrenome='PENDURA'").ToString
                   Banco("insert into gw_penduras (idloja,cod_cliente,nome_cliente,numero_pedido,cupom,valor_pendura,liquido_pendura,pago,data_base,modulo,periodo,numero_abertura) values (1,@p0,'JOAO PENDURA',1,1,30,30,0,curdate(),'BALCAO','TARDE',1)", cliente)
                   QuandoAbrir(Of frm_pendura_controle)(Sub(p)
                                                            p.lblcodigo.Text = cliente
                                                            p.CarregaDadosExtrato()
                                                            QuandoAbrir(Of frm_vendas_recebimento)(Sub(r) PagaEmDinheiro(r, "40,00"))
                                                            Tecla(p, Keys.F5)
                                                            Tecla(p, Keys.Escape)
                                                        End Sub)
                   Tecla(tela, Keys.P Or Keys.Control)
                   Assert.Equal(40D, CDec(Valor("select sum(credito) from gw_penduras_credito where cod_cliente=@p0", cliente)))
                   Assert.Equal(10D, CDec(Valor("select saldo from gw_clientes where id=@p0", cliente)))
                   Assert.Equal(1, CInt(Valor("select pago from gw_penduras where cod_cliente=@p0", cliente)))
               End Sub)
    End Sub

    <Fact>
    Public Sub ConsultaSatPeloServidorLocalChegaAoArquivoDoObviVik()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim pasta = IO.Path.Combine(IO.Path.GetTempPath(), "meltano_sat_" & Guid.NewGuid().ToString("N"))
                   IO.Directory.CreateDirectory(pasta)
                   Dim porta = 18000 + New Random().Next(2000)
                   Dim servidor = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GwServer.exe") & """ --sat """ & pasta & """ --porta " & porta) With {.UseShellExecute = False})
                   ' ObviVik's side: it reads the request file and writes its answer (28 status fields, state 0).
                   Dim obvivik = Threading.Tasks.Task.Run(Sub()
                                                              Dim pedido = IO.Path.Combine(pasta, "ObviVikReq1.ini")
                                                              For i = 1 To 300
                                                                  If IO.File.Exists(pedido) Then Exit For
                                                                  Threading.Thread.Sleep(100)
                                                              Next
                                                              IO.File.WriteAllText(IO.Path.Combine(pasta, "ObviVikResp1.ini"), "[NumeroCaixa1]" & vbCrLf & "msg=" & String.Join("|", Enumerable.Range(0, 27).Select(Function(n) n.ToString)) & "|0" & vbCrLf)
                                                          End Sub)
                   Try
                       For i = 1 To 50
                           Try
                               Using w As New Net.WebClient
                                   w.DownloadString("http://127.0.0.1:" & porta & "/")
                               End Using
                               Exit For
                           Catch ex As Net.WebException When ex.Response IsNot Nothing
                               Exit For
                           Catch ex As Exception
                               Threading.Thread.Sleep(200)
                           End Try
                       Next
                       ' Register 1 as a SAT register, read as the start reads it.
                       Banco("update gw_config_cx set cupom_eletronico='1',sat_habilitado='1',servidor_sat='127.0.0.1' where numero_caixa=1")
                       ObtemConfiguracaoLoja()
                       ' A SAT register's fiscal menu, as its start shows it (the screen shows the tab of the register's kind as it loads).
                       Telas.frm_menufiscal = Nothing
                       PortaWamp = porta.ToString
                       QuandoAbrir(Of frm_menufiscal)(Sub(m)
                                                          m.XtraTabControl1.SelectedTabPage = m.tabSat
                                                          Application.DoEvents()
                                                          m.SimpleButton10.PerformClick()
                                                          Dim estado = Enumerable.Range(0, m.grdViewLog.RowCount).FirstOrDefault(Function(i) m.grdViewLog.GetRowCellValue(i, "Campo").ToString = "ESTADO_OPERACAO")
                                                          Mensagens.Add("ESTADO " & m.grdViewLog.GetRowCellValue(estado, "Descrição").ToString)
                                                          m.Close()
                                                      End Sub)
                       tela.btnmenufiscal1.PerformClick()
                       Dim requisicao = IO.File.ReadAllText(IO.Path.Combine(pasta, "ObviVikReq1.ini"))
                       Assert.Contains("SOLICITACAO=CONSULTA OPERACIONAL SAT", requisicao)
                       Assert.Contains("ESTADO DESBLOQUEADO", Mensagens)
                   Finally
                       PortaWamp = "80"
                       servidor.Kill()
                       Banco("update gw_config_cx set cupom_eletronico='0',sat_habilitado='0' where numero_caixa=1")
                       ObtemConfiguracaoLoja()
                       Telas.frm_menufiscal = Nothing
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub VendaDeIngressoDoShowNaBilheteria()
        NaTela(Sub()
                   Balcao()
                   Dim show = 500000 + New Random().Next(99999)
                   Dim produto = NovoProduto(35D)
                   Banco("insert into gw_bilheteiro_ingresso (idloja,numero_show,descricao_show,data_show,data_inicio_venda,data_final_venda,data_vencimento_show,modelo_cobranca,numero_ingresso,hora_abertura,hora_final_ingresso,excluido) values (1,@p0,@p1,curdate()+interval 1 day,curdate(),curdate()+interval 1 day,curdate()+interval 1 day,@p1,'1','20:00:00','23:00:00',0)", show, "SHOW " & show)
                   Banco("insert into gw_bilheteiro_cobranca (idloja,titulo,perfil,codigo_produto,excluido) values (1,@p0,'ADMINISTRADOR',@p1,0)", "SHOW " & show, produto)
                   ' Register 1 sells show tickets, read as the start reads it.
                   Banco("update gw_config_cx set bilheteiro_ingresso=1 where numero_caixa=1")
                   ObtemConfiguracaoLoja()
                   ModuloVendaGeral = "BILHETERIA"
                   Dim bilheteria = Telas.frm_bilheteiro_venda
                   bilheteria.Show()
                   Espera()
                   Try
                       Assert.True(MostraTexto(bilheteria.grdViewShow, "Nº Show", show.ToString))
                       Foca(bilheteria.grdViewShow, "Nº Show", show.ToString)
                       Clique(bilheteria.grdControlShow)
                       bilheteria.grdViewDatas.FocusedRowHandle = 0
                       Clique(bilheteria.grdControlDatas)
                       QuandoAbrir(Of frm_bilheteiro_qtd)(Sub(q)
                                                              q.txtqtd.Text = "2"
                                                              Tecla(q, Keys.F5)
                                                          End Sub)
                       Tecla(bilheteria.grdControlCobranca, Keys.Enter)
                       Dim venda = Banco("select qtd,total,numero_show from gw_bilheteiro_venda where idloja=1 and numero_pedido=@p0 and codigo_produto=@p1", bilheteria.lblNumeroPedido.Caption, produto).Rows(0)
                       Assert.Equal(2D, CDec(venda("qtd")))
                       Assert.Equal(70D, CDec(venda("total")))
                       Assert.Equal(show.ToString, venda("numero_show").ToString)
                   Finally
                       bilheteria.Hide()
                       Banco("update gw_config_cx set bilheteiro_ingresso=0 where numero_caixa=1")
                       ObtemConfiguracaoLoja()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AberturaDeCaixaComTrocoPelaTelaDeAbertura()
        NaTela(Sub()
                   Balcao()
                   ' The day before is closed, so the register opens anew through its opening screen.
                   Banco("update gw_abertura_caixa set fechado=1 where idloja=1 and numero_caixa=1 and fechado=0")
                   AbreCaixa()
                   Dim abertura = Banco("select id,troco,codigo_operador from gw_abertura_caixa where idloja=1 and numero_caixa=1 and fechado=0").Rows(0)
                   Assert.Equal(100D, CDec(abertura("troco")))
                   Assert.Equal("1", abertura("codigo_operador").ToString)
                   Assert.Equal(abertura("id").ToString, NumeroFechamentoCaixa)
                   Assert.Equal(100D, CDec(Valor("select valor from gw_troco_extra where numero_abertura=@p0", NumeroFechamentoCaixa)))
                   Assert.True(Telas.frm_vendas_balcao.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub PedidoDeliveryParaClienteNovo()
        NaTela(Sub()
                   Balcao()
                   Dim produto = NovoProduto(22D)
                   Dim telefone = (30000000 + New Random().Next(9999999)).ToString
                   ModuloVendaGeral = "DELIVERY"
                   Dim delivery = Telas.frm_vendas_delivery
                   delivery.Show()
                   Espera()
                   Try
                       delivery.txtddd.Text = "11"
                       delivery.txttelefone.Text = telefone
                       delivery.txtnome.Text = "ANA"
                       delivery.txtsobrenome.Text = "ENTREGA"
                       delivery.txtendereco.Text = "RUA DAS FLORES"
                       delivery.txtnumero.Text = "100"
                       delivery.txtbairro.Text = "CENTRO"
                       delivery.txtCidade.Text = "SAO PAULO"
                       delivery.txtcodigo.Text = produto
                       delivery.txtqtd.Text = "3"
                       Tecla(delivery.txtqtd, Keys.Enter)
                       Dim cliente = Valor("select id from gw_clientes where idloja=1 and telefone=@p0", telefone)
                       Assert.NotNull(cliente)
                       Dim item = Banco("select qtd,total_produto,codigo_cliente from gw_pedidodelivery_local where idloja=1 and codigo_produto=@p0", produto).Rows(0)
                       Assert.Equal(3D, CDec(item("qtd")))
                       Assert.Equal(66D, CDec(item("total_produto")))
                       Assert.Equal(cliente.ToString, item("codigo_cliente").ToString)
                   Finally
                       ' The order is left the operator's way (its new order drops the pending items), so the screen holds none.
                       delivery.NovaVenda()
                       delivery.Hide()
                   End Try
               End Sub)
    End Sub

End Class
