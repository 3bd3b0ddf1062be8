Imports Xunit
Imports MeltaNo

''' <summary>One test per job of MeltaNo, each driven through the screen the user reaches it from.</summary>
Public Class JobsTests

    ''' <summary>
    ''' The start after the licence on the shipped store and register alone: connection and settings, the module chooser
    ''' (F6, counter by keyboard), operator 1 on the keypad, the device check of the fiscal printer, to the sale screen.
    ''' </summary>
    Friend Shared Sub IniciaAteAVenda()
        ' Its steps run from the start screen's timer, which stops first (the licence it checks stays behind).
        Telas.frm_loadsistema.tmrload.Enabled = False
        Licenca()
        CriaConexaoBd()
        ObtemConfiguracaoLoja()
        FormPrincipalVendas = "ABERTURA SISTEMA"
        QuandoAbrir(Of frm_modulo_venda)(Sub(m) Tecla(m, Keys.F6))
        Using chooser As New frm_modulo_venda
            chooser.ShowDialog()
        End Using
        ' The counter chosen, as the start then sets the sale mode for a counter licence.
        If ModuloSelecionadoVendas <> "BALCAO TECLADO(F6)" Then Throw New Exception("o seletor não listou o balcão")
        ModuloVendaGeral = "BALCAO"
        FormPrincipalVendas = "ABERTURA SISTEMA"
        QuandoAbrir(Of frm_miniteclado)(Sub(l)
                                            For Each botao In {l.SimpleButton8, l.SimpleButton7, l.SimpleButton8, l.SimpleButton7}
                                                botao.PerformClick()
                                            Next
                                        End Sub)
        ' A register not open yet opens with a float of 100,00; with the table licence the sale screen asks for a table, left for the counter.
        QuandoAbrir(Of frm_vendas_aberturacx)(Sub(a)
                                                  a.txtvalor.Text = "100,00"
                                                  Respostas.Enqueue("Yes")
                                                  a.BarButtonItem1.PerformClick()
                                              End Sub)
        QuandoAbrir(Of frm_cartaomesa)(Sub(c) Tecla(c, Keys.Escape))
        Telas.frm_miniteclado.ShowDialog()
        Dim limite = Now.AddSeconds(40)
        While Not Telas.frm_vendas_balcao.Visible AndAlso Now < limite
            Espera()
        End While
        If Not Telas.frm_vendas_balcao.Visible Then Throw New Exception("a tela de venda não abriu")
    End Sub

    <Fact>
    Public Sub InicioPassaPeloSeletorEPelaChecagemAteAVenda()
        Assert.Contains(CaixaTests.EmOutroProcesso("inicio").Split(ChrW(10)), Function(linha) linha.StartsWith("MeltaNo não encerrou"))
    End Sub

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
    Public Sub RecebimentoNaLojaDeNomeComApostrofo()
        NaTela(Sub()
                   Dim tela = Balcao()
                   FormaDinheiro()
                   LancaItem(tela, NovoProduto(10D), "1")
                   Dim pedido = tela.lblnumeropedido.Caption
                   NomeFantasia = "BAR D'AVILA"
                   Try
                       QuandoAbrir(Of frm_vendas_recebimento)(Sub(r) PagaEmDinheiro(r, "10,00"))
                       Tecla(tela, Keys.F9)
                       Espera()
                   Finally
                       NomeFantasia = "LOJA TESTE"
                   End Try
                   Assert.Equal("BAR D'AVILA", Valor("select nome_empresa from gw_caixa_detalha where idloja=1 and numero_pedido=@p0 and excluido=0", pedido))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClienteIdentificadoNaVendaPeloF1()
        NaTela(Sub()
                   Dim tela = Balcao()
                   LancaItem(tela, NovoProduto(5D), "1")
                   Dim sobrenome = "SILVA" & Now.Ticks Mod 100000
                   ' Eleven zeros typed as the CPF are refused as invalid: nothing is saved, the form is left with Esc.
                   Dim marca = Mensagens.Count
                   QuandoAbrir(Of frm_cadastro_clientes)(Sub(c)
                                                             c.txtnome.Text = "MARIA"
                                                             c.txtsobrenome.Text = sobrenome
                                                             c.txtcpf.Text = "00000000000"
                                                             c.btngravar.PerformClick()
                                                             If c.Visible Then Tecla(c, Keys.Escape)
                                                         End Sub)
                   Tecla(tela, Keys.F1)
                   Assert.Contains(Mensagens.Skip(marca), Function(m) m.Contains("CPF/CNPJ inválido"))
                   Assert.Null(Valor("select id from gw_clientes where idloja=1 and nome='MARIA' and sobrenome=@p0", sobrenome))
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
                   Dim mesa = (10000 + New Random().Next(999)).ToString, destino = (8000 + New Random().Next(999)).ToString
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
    Public Sub PenduraPagaEmParteNaTelaDePenduraPeloCtrlP()
        NaTela(Sub()
                   Dim tela = Balcao()
                   FormaDinheiro()
                   ' A sale hung on the tab of a customer registered by F1 (found on the payment screen by its identification).
                   Dim marca = (100000 + New Random().Next(899999)).ToString
                   LancaItem(tela, NovoProduto(30D), "1")
                   QuandoAbrir(Of frm_cadastro_clientes)(Sub(c)
                                                             c.txtnome.Text = "PENDURA" & marca
                                                             c.txtidentificacao.Text = marca
                                                             c.btngravar.PerformClick()
                                                         End Sub)
                   Tecla(tela, Keys.F1)
                   Dim cliente = IdClienteCadastro
                   Dim penduraNaVenda = Sub(valor As String)
                                            QuandoAbrir(Of frm_vendas_recebimento)(Sub(r)
                                                                                       Foca(r.gdvFormaPagamento, "Descrição", "PENDURA")
                                                                                       Clique(r.gdcFormaPagamento)
                                                                                       r.txttelefone.Text = marca
                                                                                       r.txtvalor.Text = valor
                                                                                       Tecla(r, Keys.F9)
                                                                                       Tecla(r, Keys.F9)
                                                                                   End Sub)
                                            Tecla(tela, Keys.F9)
                                        End Sub
                   penduraNaVenda("30,00")
                   Assert.Equal(30D, CDec(Valor("select liquido_pendura from gw_penduras where cod_cliente=@p0 and pago=0", cliente)))
                   ' The screen left for the next customer (F3, its table prompt left), then the tab screen: the customer
                   ' searched by name (F2), 25,00 paid in cash (F5).
                   QuandoAbrir(Of frm_cartaomesa)(Sub(c) Tecla(c, Keys.Escape))
                   Tecla(tela, Keys.F3)
                   Dim pagaNaTelaDePendura = Sub(valor As String)
                                                 QuandoAbrir(Of frm_pendura_controle)(Sub(p)
                                                                                          QuandoAbrir(Of frm_procura_geral)(Sub(g)
                                                                                                                                g.txtcriterio.Text = "PENDURA" & marca
                                                                                                                                Tecla(g, Keys.F2)
                                                                                                                            End Sub)
                                                                                          Tecla(p, Keys.F2)
                                                                                          QuandoAbrir(Of frm_vendas_recebimento)(Sub(r) PagaEmDinheiro(r, valor))
                                                                                          Tecla(p, Keys.F5)
                                                                                          Tecla(p, Keys.Escape)
                                                                                      End Sub)
                                                 Tecla(tela, Keys.P Or Keys.Control)
                                             End Sub
                   Dim antes = Fita().Length
                   pagaNaTelaDePendura("25,00")
                   Assert.Equal(-5D, CDec(Valor("select saldo from gw_clientes where id=@p0", cliente)))
                   ' The fiscal printer, which answers, takes the amount paid as a supply.
                   Assert.Contains("SUPRIMENTO DINHEIRO R$ 25,00", Fita(antes))
                   Assert.Equal(5D, CDec(Valor("select liquido_pendura from gw_penduras where cod_cliente=@p0 and pago=0", cliente)))
                   Dim pedido = Valor("select numero_pedido from gw_penduras_credito where cod_cliente=@p0 and credito=25", cliente)
                   Assert.True(pedido IsNot Nothing, String.Join(" | ", Mensagens))
                   Assert.Equal(25D, CDec(Valor("select dinheiro from gw_recebimento_caixa where idloja=1 and numero_pedido=@p0", pedido)))
                   Assert.Equal(25D, CDec(Valor("select valor from gw_caixa_detalha where idloja=1 and excluido=0 and numero_pedido=@p0", pedido)))
                   ' A new tab of 7,70 beside the 5,00 left: 12,70 paid settles both.
                   QuandoAbrir(Of frm_cartaomesa)(Sub(c) Tecla(c, Keys.Escape))
                   Tecla(tela, Keys.F3)
                   LancaItem(tela, NovoProduto(7.7D), "1")
                   penduraNaVenda("7,70")
                   pagaNaTelaDePendura("12,70")
                   Assert.Equal(0D, CDec(Valor("select saldo from gw_clientes where id=@p0", cliente)))
                   Assert.Equal(0, Banco("select id from gw_penduras where cod_cliente=@p0 and pago=0", cliente).Rows.Count)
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

    ''' <summary>On the delivery screen: a new customer's phone, name and address typed, then 3 of the product launched.</summary>
    Private Shared Sub PedidoDelivery(delivery As frm_vendas_delivery, telefone As String, produto As String)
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
    End Sub

    ''' <summary>A delivery finished in cash (F5) keeps its forecast, goes out with its courier (F8) and is listed so on the orders map (F7).</summary>
    <Fact>
    Public Sub DeliveryFinalizadoSaiComEntregadorEApareceNoMapa()
        NaTela(Sub()
                   Balcao()
                   FormaDinheiro()
                   Dim entregador = (990000 + New Random().Next(9999)).ToString
                   Banco("insert into gw_entregadores (idloja,codigo,nome,sobrenome,excluido) values (1,@p0,'MOTOBOY','TESTE',0)", entregador)
                   ' A long-named item: the dispatch slip printed with the courier keeps it within its 40 columns.
                   Dim produto = NovoProduto(22D)
                   Banco("update gw_produto set descricao='REFRIGERANTE GUARANA LATA 350ML' where idloja=1 and codigo=@p0", produto)
                   ModuloVendaGeral = "DELIVERY"
                   Dim delivery = Telas.frm_vendas_delivery
                   delivery.Show()
                   Espera()
                   Try
                       PedidoDelivery(delivery, (30000000 + New Random().Next(9999999)).ToString, produto)
                       Dim pedido = delivery.lblnumeropedido.Caption, previsao = ""
                       ' The payment in cash for the whole order (F9), then "Você confirma este pedido?".
                       QuandoAbrir(Of frm_delivery_finaliza)(Sub(f)
                                                                 previsao = f.lblprevisao.Text
                                                                 Foca(f.grdViewFormas, "Descrição", "DINHEIRO")
                                                                 Respostas.Enqueue("Yes")
                                                                 Tecla(f, Keys.F9)
                                                             End Sub)
                       Tecla(delivery, Keys.F5)
                       Espera()
                       Assert.Equal(previsao, Valor("select previsao_entrega from gw_pagamento_delivery_local where excluido=0 and idloja=1 and numero_pedido=@p0", pedido))
                       ' The order and its courier, F5 and "Você confirma este entregador", then out.
                       QuandoAbrir(Of frm_delivery_expedicao)(Sub(x)
                                                                  Foca(x.grdViewPedidos, "numero_pedido", pedido)
                                                                  Foca(x.grdViewEntregador, "Código", entregador)
                                                                  Respostas.Enqueue("Yes")
                                                                  Tecla(x, Keys.F5)
                                                                  Tecla(x, Keys.Escape)
                                                              End Sub)
                       Dim marca = Fita().Length
                       Tecla(delivery, Keys.F8)
                       Espera()
                       Dim linhaItem = Fita(marca).Split({vbCrLf, vbLf}, StringSplitOptions.None).Single(Function(l) l.StartsWith("REFRIGERANTE GUARANA"))
                       Assert.True(linhaItem.Length <= 40, "linha do item com " & linhaItem.Length & " colunas: " & linhaItem)
                       Dim pedidos As DataTable = Nothing
                       QuandoAbrir(Of frm_delivery_pedidos)(Sub(m)
                                                                pedidos = CType(m.grdControlPedidos.DataSource, DataTable)
                                                                Tecla(m, Keys.Escape)
                                                            End Sub)
                       Tecla(delivery, Keys.F7)
                       Espera()
                       Dim linha = pedidos.Select("[Nº Pedido]=" & pedido).Single()
                       Assert.Equal({"MOTOBOY TESTE", previsao}, {linha("Entregador").ToString, linha("Previsão").ToString})
                   Finally
                       delivery.NovaVenda()
                       delivery.Hide()
                       Banco("delete from gw_entregadores where codigo=@p0", entregador)
                   End Try
               End Sub)
    End Sub

    ''' <summary>A delivery the customer picks up at the counter, confirmed with its fee zeroed, is stored without the fee.</summary>
    <Fact>
    Public Sub DeliveryRetiradoNoBalcaoSemTaxa()
        NaTela(Sub()
                   Balcao()
                   FormaDinheiro()
                   Dim produto = NovoProduto(22D)
                   ModuloVendaGeral = "DELIVERY"
                   Dim delivery = Telas.frm_vendas_delivery
                   delivery.Show()
                   Espera()
                   Try
                       delivery.txttaxa.Text = "5,00"
                       PedidoDelivery(delivery, (30000000 + New Random().Next(9999999)).ToString, produto)
                       Dim pedido = delivery.lblnumeropedido.Caption, mostrado = ""
                       ' "Cliente Retira no Balcão", then F9 in cash: "Você confirma este pedido?" and the fee zeroed, both Yes.
                       QuandoAbrir(Of frm_delivery_finaliza)(Sub(f)
                                                                 f.chkbalcao.Checked = True
                                                                 mostrado = f.lbltotalpedido.Text
                                                                 Foca(f.grdViewFormas, "Descrição", "DINHEIRO")
                                                                 Respostas.Enqueue("Yes")
                                                                 Respostas.Enqueue("Yes")
                                                                 Tecla(f, Keys.F9)
                                                             End Sub)
                       Tecla(delivery, Keys.F5)
                       Espera()
                       Assert.Equal("66,00", mostrado)
                       Dim cabecalho = Banco("select total_pedido,total_geral,taxa_entrega,retira_balcao from gw_pagamento_delivery_local where excluido=0 and idloja=1 and numero_pedido=@p0", pedido).Rows(0)
                       Assert.Equal("1", cabecalho("retira_balcao").ToString)
                       Assert.Equal({66D, 66D, 0D}, {CDec(cabecalho("total_pedido")), CDec(cabecalho("total_geral")), CDec(cabecalho("taxa_entrega"))})
                   Finally
                       delivery.NovaVenda()
                       delivery.Hide()
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' A delivery order for a new customer registers the customer with the order; the next order finds the customer
    ''' from the phone typed (then Enter), filling in the name and address.
    ''' </summary>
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
                       PedidoDelivery(delivery, telefone, produto)
                       Dim cliente = Valor("select id from gw_clientes where idloja=1 and telefone=@p0", telefone)
                       Assert.NotNull(cliente)
                       Dim item = Banco("select qtd,total_produto,codigo_cliente from gw_pedidodelivery_local where idloja=1 and codigo_produto=@p0", produto).Rows(0)
                       Assert.Equal(3D, CDec(item("qtd")))
                       Assert.Equal(66D, CDec(item("total_produto")))
                       Assert.Equal(cliente.ToString, item("codigo_cliente").ToString)
                       delivery.NovaVenda()
                       Toca(delivery.txttelefone)
                       delivery.txttelefone.Text = telefone
                       Tecla(delivery.txttelefone, Keys.Enter)
                       Assert.Equal({"ANA", "ENTREGA", "RUA DAS FLORES", "100"}, {delivery.txtnome.Text, delivery.txtsobrenome.Text, delivery.txtendereco.Text, delivery.txtnumero.Text})
                   Finally
                       ' The order is left the operator's way (its new order drops the pending items), so the screen holds none.
                       delivery.NovaVenda()
                       delivery.Hide()
                   End Try
               End Sub)
    End Sub

End Class
