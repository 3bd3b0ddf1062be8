Imports Xunit
Imports MeltaNo

''' <summary>The register's jobs: closing and its reprint, float, payments, drawer, calculator, receipts, fiscal menu, TEF.</summary>
Public Class CaixaTests

    ''' <summary>Runs a job that ends MeltaNo in a process of its own (Programa.vb); what that process said.</summary>
    Friend Shared Function EmOutroProcesso(job As String) As String
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MeltaNo.Tests.exe")
        Using p = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & job) With {.UseShellExecute = False, .RedirectStandardError = True})
            Dim saida = p.StandardError.ReadToEndAsync()
            If Not p.WaitForExit(120000) Then p.Kill()
            Return saida.Result
        End Using
    End Function

    ''' <summary>Ctrl+F: the cash counted goes in, F5 closes the register and MeltaNo ends.</summary>
    Friend Shared Sub FechaCaixaComDinheiroContado()
        Dim tela = Balcao()
        FormaDinheiro()
        QuandoAbrir(Of frm_fechamento_caixa)(Sub(f)
                                                 Foca(f.grdViewPagamento, "Descrição", "DINHEIRO")
                                                 f.txtvalor.Text = "50,00"
                                                 Tecla(f.txtvalor, Keys.Enter)
                                                 Tecla(f, Keys.F5)
                                             End Sub)
        Tecla(tela, Keys.F Or Keys.Control)
    End Sub

    <Fact>
    Public Sub FechamentoDeCaixaPeloCtrlF()
        Dim abertura As String = Nothing
        NaTela(Sub()
                   Balcao()
                   abertura = NumeroFechamentoCaixa
                   ' A receipt of the shift cancelled before the closing.
                   Banco("insert into gw_recebimento_caixa (idloja,numero_caixa,numero_abertura,modulo,dinheiro,total_recebimento,excluido) values (1,1,@p0,'BALCAO',30,30,1)", abertura)
               End Sub)
        ' The store prints the closing tape.
        Banco("update gw_configuracao set nao_imprimir_fechamento='0' where idloja=1")
        Try
            Assert.Contains("MeltaNo encerrou", EmOutroProcesso("fechamento"))
        Finally
            Banco("update gw_configuracao set nao_imprimir_fechamento='' where idloja=1")
        End Try
        Assert.Equal(1, CInt(Valor("select fechado from gw_abertura_caixa where id=@p0", abertura)))
        Assert.Equal(50D, CDec(Valor("select valor from gw_preconciliacao where numero_abertura=@p0 and descricao_pag='DINHEIRO'", abertura)))
        Assert.Equal(CDec(Valor("select coalesce(sum(dinheiro),0)+coalesce(sum(cheque),0)+coalesce(sum(cartao),0)+coalesce(sum(ticket),0) from gw_recebimento_mov where numero_abertura=@p0 and excluido=0", abertura)),
                     CDec(Valor("select total_sistema from gw_preconciliacao where numero_abertura=@p0 and descricao_pag='DINHEIRO'", abertura)))
        Assert.Null(Valor("select id from gw_prefechamento where numero_fechamento=@p0", abertura))
        Assert.Contains("Fechamento n: " & abertura, Fita())
        ' A payment of another store under the same opening number stays off this store's tape.
        Banco("insert into gw_pagamento_caixa (idloja,numero_abertura,setor,descricao,valor,excluido) values (2,@p0,'PAGAMENTO','PAGO NA LOJA 2',7,0)", abertura)
        Dim marca = Fita().Length
        NaTela(Sub() Reimprime(abertura))
        Assert.DoesNotContain("PAGO NA LOJA 2", Fita(marca))
    End Sub

    ''' <summary>The closing of FechamentoDeCaixaPeloCtrlF, printed again through "REIMPRIMIR FECHAMENTO".</summary>
    Private Shared Sub Reimprime(abertura As String)
        Dim tela = Balcao()
        Dim marca = Fita().Length
        QuandoAbrir(Of frm_fechamento_reimprimir)(Sub(r)
                                                      Foca(r.GridView1, "Nº Fechamento", abertura)
                                                      Tecla(r, Keys.F5)
                                                      Tecla(r, Keys.Escape)
                                                  End Sub)
        tela.BarButtonItem4.PerformClick()
        Assert.Contains("Fechamento n: " & abertura, Fita(marca))
    End Sub

    <Fact>
    Public Sub TrocoExtraIncluidoEExcluido()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim troco = CDec(Valor("select troco from gw_abertura_caixa where id=@p0", NumeroFechamentoCaixa))
                   Dim marca = Fita().Length
                   QuandoAbrir(Of frm_controle_troco)(Sub(t)
                                                          t.txttroco.Text = "25,00"
                                                          Tecla(t, Keys.F5)
                                                          Tecla(t, Keys.Escape)
                                                      End Sub)
                   tela.BarButtonItem13.PerformClick()
                   Dim extra = Valor("select max(id) from gw_troco_extra where numero_abertura=@p0 and valor=25 and excluido=0", NumeroFechamentoCaixa)
                   Assert.NotNull(extra)
                   Assert.Equal(troco + 25D, CDec(Valor("select troco from gw_abertura_caixa where id=@p0", NumeroFechamentoCaixa)))
                   Assert.Contains("SUPRIMENTO DINHEIRO R$ 25,00", Fita(marca))
                   ' F8 on the row takes it back out of the drawer.
                   QuandoAbrir(Of frm_controle_troco)(Sub(t)
                                                          Foca(t.GridView1, "id", extra.ToString)
                                                          Tecla(t, Keys.F8)
                                                          Tecla(t, Keys.Escape)
                                                      End Sub)
                   tela.BarButtonItem13.PerformClick()
                   Assert.Equal(1, CInt(Valor("select excluido from gw_troco_extra where id=@p0", extra)))
                   Assert.Equal(troco, CDec(Valor("select troco from gw_abertura_caixa where id=@p0", NumeroFechamentoCaixa)))
                   Assert.Contains("SANGRIA DINHEIRO R$ 25,00", Fita(marca))
               End Sub)
    End Sub

    <Fact>
    Public Sub RetiradaDoCaixaComMotivo()
        NaTela(Sub()
                   Dim tela = Balcao()
                   VendaEmDinheiro(tela, 30D)
                   Dim marca = Fita().Length
                   QuandoAbrir(Of frm_pagamento_retirada)(Sub(p)
                                                              p.optretirada.Checked = True
                                                              p.txtvalor.Text = "12,00"
                                                              p.txtmotivo.Text = "troco do banco"
                                                              Tecla(p, Keys.F5)
                                                              Tecla(p, Keys.Escape)
                                                          End Sub)
                   tela.BarButtonItem17.PerformClick()
                   Dim retirada = Banco("select valor,setor from gw_pagamento_caixa where numero_abertura=@p0 and descricao='TROCO DO BANCO' and excluido=0", NumeroFechamentoCaixa).Rows(0)
                   Assert.Equal(12D, CDec(retirada("valor")))
                   Assert.Equal("RETIRADA", retirada("setor"))
                   Assert.Contains("SANGRIA DINHEIRO R$ 12,00", Fita(marca))
               End Sub)
    End Sub

    <Fact>
    Public Sub GavetaAbrePeloF2()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim marca = Fita().Length
                   Tecla(tela, Keys.F2)
                   Assert.Equal("[gaveta aberta]", Fita(marca).Trim())
               End Sub)
    End Sub

    <Fact>
    Public Sub CalculadoraImprimeAFita()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim marca = Fita().Length
                   QuandoAbrir(Of frm_calculadora)(Sub(c)
                                                       c.txtvalor.Text = "10"
                                                       Tecla(c.txtvalor, Keys.Enter)
                                                       c.txtvalor.Text = "3"
                                                       Tecla(c, Keys.Multiply)
                                                       Tecla(c, Keys.F5)
                                                       Tecla(c, Keys.Escape)
                                                   End Sub)
                   Tecla(tela, Keys.Add)
                   Dim impresso = Fita(marca)
                   Assert.Contains("CALCULADORA", impresso)
                   Assert.Matches("\*\(3,00\) +30,00", impresso)
               End Sub)
    End Sub

    <Fact>
    Public Sub ZeraSenhaSemVendaNoBalcao()
        NaTela(Sub()
                   Dim tela = Balcao()
                   ' The counter's receipts of earlier tests are set aside, as on a register that never sold.
                   Banco("update gw_recebimento_caixa set modulo='BALCAO_TESTE' where modulo='BALCAO'")
                   Try
                       Banco("insert into gw_balcao_senha (numero_caixa,idloja) values (1,1)")
                       tela.BarButtonItem14.PerformClick()
                       Assert.Equal(0L, CLng(Valor("select count(*) from gw_balcao_senha")))
                       Assert.Equal(1L, CLng(Valor("select auto_increment from information_schema.tables where table_schema='evrafen' and table_name='gw_balcao_senha'")))
                   Finally
                       Banco("update gw_recebimento_caixa set modulo='BALCAO' where modulo='BALCAO_TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub RepiqueManualLancadoEExcluidoPeloCtrlR()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim marca = Fita().Length
                   QuandoAbrir(Of frm_repique_controle)(Sub(r)
                                                            r.txtcodigoatendente.Text = "1"
                                                            r.txtvalor.Text = "8,00"
                                                            Tecla(r, Keys.F5)
                                                            Tecla(r, Keys.Escape)
                                                        End Sub)
                   Tecla(tela, Keys.R Or Keys.Control)
                   Dim repique = Valor("select max(id) from gw_controle_repique where numero_abertura=@p0 and manual=1 and valor=8 and codigo_atendente=1 and nome_atendente='ADMINISTRADOR ' and excluido=0", NumeroFechamentoCaixa)
                   Assert.NotNull(repique)
                   Assert.Contains("REPIQUE", Fita(marca))
                   ' Delete on its row takes it back out.
                   QuandoAbrir(Of frm_repique_controle)(Sub(r)
                                                            Foca(r.GridView1, "id", repique.ToString)
                                                            Tecla(r, Keys.Delete)
                                                            Tecla(r, Keys.Escape)
                                                        End Sub)
                   Tecla(tela, Keys.R Or Keys.Control)
                   Assert.Equal(1, CInt(Valor("select excluido from gw_controle_repique where id=@p0", repique)))
                   Assert.Contains("SANGRIA DINHEIRO R$ 8,00", Fita(marca))
               End Sub)
    End Sub

    ''' <summary>A counter sale of 100,00 paid by a cheque of 110,00 and a card of 50,00: the tip of 60,00 is confirmed and recorded whole.</summary>
    <Fact>
    Public Sub RepiqueDeChequeECartaoGravadoInteiro()
        NaTela(Sub()
                   Dim tela = Balcao()
                   FormaRecebimento("CHEQUE", "CHEQUE", "CHEQUE")
                   FormaRecebimento("CARTAO CREDITO", "CREDITO", "CARTAO")
                   LancaItem(tela, NovoProduto(100D), "1")
                   Dim pedido = tela.lblnumeropedido.Caption
                   QuandoAbrir(Of frm_vendas_recebimento)(Sub(r)
                                                              For Each pago In {"CHEQUE|110,00", "CARTAO CREDITO|50,00"}
                                                                  Foca(r.gdvFormaPagamento, "Descrição", pago.Split("|"c)(0))
                                                                  r.txtvalor.Text = pago.Split("|"c)(1)
                                                                  Tecla(r, Keys.F9)
                                                              Next
                                                              r.txtvalor.Text = ""
                                                              Tecla(r, Keys.F9)
                                                          End Sub)
                   Tecla(tela, Keys.F9)
                   Espera()
                   Assert.Contains(Mensagens, Function(m) m.Contains("R$ 60,00, para repique"))
                   Assert.Equal(60D, CDec(Valor("select sum(valor) from gw_controle_repique where idloja=1 and numero_pedido=@p0 and excluido=0", pedido)))
               End Sub)
    End Sub

    <Fact>
    Public Sub ComissoesDoDiaImpressas()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim garcom = "GARCOM " & New Random().Next(99999)
                   Banco("insert into gw_controle_repique (idloja,numero_caixa,numero_abertura,codigo_atendente,nome_atendente,valor,manual,excluido) values (1,1,@p0,777,@p1,15,1,0)", NumeroFechamentoCaixa, garcom)
                   Dim marca = Fita().Length
                   Dim vistos As New List(Of String)
                   QuandoAbrir(Of frm_comissoescontrole)(Sub(c)
                                                             For i = 0 To c.grdViewRepique.RowCount - 1
                                                                 vistos.Add(c.grdViewRepique.GetRowCellValue(i, "Atendente").ToString & "=" & c.grdViewRepique.GetRowCellValue(i, "Repique").ToString)
                                                             Next
                                                             Tecla(c, Keys.F5)
                                                             Tecla(c, Keys.Escape)
                                                         End Sub)
                   tela.BarButtonItem24.PerformClick()
                   Assert.Contains(garcom & "=15", vistos)
                   Dim impresso = Fita(marca)
                   Assert.Contains("RESUMO COMISSAO", impresso)
                   Assert.Matches(garcom & " +15,00", impresso)
               End Sub)
    End Sub

    ''' <summary>The receipts list from the sale screen: what the test reads on it, then its newest receipt cancelled (F5, a reason typed).</summary>
    Friend Shared Sub CancelaNaListaDeCupons(Optional le As Action(Of frm_visualizar_cupom) = Nothing)
        Dim tela = Balcao()
        ' Filling the register list reloads the grid with the form disabled: the script waits for it.
        Dim roteiro As Action(Of frm_visualizar_cupom) = Nothing
        roteiro = Sub(v)
                      If Not v.Enabled Then QuandoAbrir(roteiro) : Return
                      If le IsNot Nothing Then le(v)
                      QuandoAbrir(Of frm_visualiza_cupom_excluir)(Sub(x)
                                                                      x.txtmotivo.Text = "cliente desistiu"
                                                                      Tecla(x, Keys.F5)
                                                                  End Sub)
                      v.BarButtonItem1.PerformClick()
                      Tecla(v, Keys.Escape)
                  End Sub
        QuandoAbrir(roteiro)
        tela.btnvisualizarcupons.PerformClick()
    End Sub

    <Fact>
    Public Sub CupomVistoECanceladoNaListaDeCupons()
        NaTela(Sub()
                   VendaEmDinheiro(Balcao(), 13D)
                   Dim pedido = Valor("select numero_pedido from gw_recebimento_caixa where numero_abertura=@p0 order by cupom desc limit 1", NumeroFechamentoCaixa).ToString
                   Dim visto As Object = Nothing
                   Dim lido = False
                   CancelaNaListaDeCupons(Sub(v)
                                              visto = v.GridView1.GetRowCellValue(0, "Total Venda")
                                              lido = MostraTexto(v.GridView1, "Nª Pedido", pedido)
                                              Assert.Equal(pedido, v.GridView1.GetRowCellValue(0, "Nª Pedido").ToString)
                                          End Sub)
                   Assert.Equal(13D, CDec(visto))
                   Assert.True(lido)
                   Dim cancelado = Banco("select excluido,motivo from gw_recebimento_caixa where numero_pedido=@p0", pedido).Rows(0)
                   Assert.Equal("1", cancelado("excluido").ToString)
                   Assert.Equal("CLIENTE DESISTIU", cancelado("motivo"))
               End Sub)
    End Sub

    ''' <summary>The summary of the receipts list: a payment of another store under this register and opening stays off this shift's payments.</summary>
    <Fact>
    Public Sub PagamentoDeOutraLojaForaDoResumoDaListaDeCupons()
        NaTela(Sub()
                   Dim tela = Balcao()
                   VendaEmDinheiro(tela, 11D)
                   Dim caixa = Valor("select numero_caixa from gw_recebimento_caixa where numero_abertura=@p0 and excluido=0 limit 1", NumeroFechamentoCaixa)
                   Banco("insert into gw_pagamento_caixa (idloja,numero_caixa,numero_abertura,setor,descricao,valor,excluido) values (2,@p0,@p1,'PAGAMENTO','PAGO NA LOJA 2',7000.13,0)", caixa, NumeroFechamentoCaixa)
                   Dim pagos As New List(Of Decimal)
                   Try
                       Dim roteiro As Action(Of frm_visualizar_cupom) = Nothing
                       roteiro = Sub(v)
                                     If Not v.Enabled Then QuandoAbrir(roteiro) : Return
                                     For i = 0 To v.grdViewResumo.RowCount - 1
                                         pagos.Add(CDec(v.grdViewResumo.GetRowCellValue(i, "Pagamentos(-)")))
                                     Next
                                     Tecla(v, Keys.Escape)
                                 End Sub
                       QuandoAbrir(roteiro)
                       tela.btnvisualizarcupons.PerformClick()
                   Finally
                       Banco("delete from gw_pagamento_caixa where idloja=2 and descricao='PAGO NA LOJA 2' and valor=7000.13")
                   End Try
                   Assert.NotEmpty(pagos)
                   Assert.DoesNotContain(pagos, Function(p) p >= 7000D)
               End Sub)
    End Sub

    ''' <summary>A receipt sold before MeltaNo was closed, cancelled from the list when it is started again (a process of its own): the printer cancels it too.</summary>
    <Fact>
    Public Sub CupomDaExecucaoAnteriorCanceladoNaListaDeCupons()
        Dim pedido As String = Nothing
        NaTela(Sub()
                   VendaEmDinheiro(Balcao(), 17D)
                   pedido = Valor("select numero_pedido from gw_recebimento_caixa where numero_abertura=@p0 order by cupom desc limit 1", NumeroFechamentoCaixa).ToString
               End Sub)
        Dim marca = Fita().Length
        Assert.Contains("MeltaNo não encerrou", EmOutroProcesso("cancelamento"))
        Assert.Equal("1", Valor("select excluido from gw_recebimento_caixa where numero_pedido=@p0", pedido).ToString)
        Assert.Contains("Valor cancelado R$ 17,00", Fita(marca))
    End Sub

    <Fact>
    Public Sub LeituraXPeloMenuFiscal()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim marca = Fita().Length
                   QuandoAbrir(Of frm_menufiscal)(Sub(m)
                                                      m.SimpleButton1.PerformClick()
                                                      m.Close()
                                                  End Sub)
                   tela.btnmenufiscal1.PerformClick()
                   Dim impresso = Fita(marca)
                   Assert.Contains("LEITURA X", impresso)
                   Assert.Contains("Venda bruta diária R$", impresso)
               End Sub)
    End Sub

    <Fact>
    Public Sub LmfsPorReducaoGravadaEmArquivoPeloMenuFiscal()
        NaTela(Sub()
                   Dim tela = Balcao()
                   Dim pasta = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "lmfs" & Now.Ticks)).FullName
                   Dim marca = Mensagens.Count
                   ' By reduction (CRZ 1 to 9999), to a file in the folder chosen, then LMFS.
                   QuandoAbrir(Of frm_menufiscal)(Sub(m)
                                                      m.optreducao.Checked = True
                                                      m.optarquivo.Checked = True
                                                      m.txtinicio.Text = "1"
                                                      m.txtfinal.Text = "9999"
                                                      m.txtlocal.Text = pasta
                                                      m.SimpleButton3.PerformClick()
                                                      m.Close()
                                                  End Sub)
                   tela.btnmenufiscal1.PerformClick()
                   Dim salvo = Text.RegularExpressions.Regex.Match(String.Join(" ", Mensagens.Skip(marca)), "sucesso:\s*(\S*LMFS\d+\.txt)")
                   Assert.True(salvo.Success, String.Join(" | ", Mensagens.Skip(marca)))
                   Assert.Equal("LEITURA DA MEMÓRIA FISCAL SIMPLIFICADA", IO.File.ReadAllLines(salvo.Groups(1).Value)(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub TefAvulsoAprovado()
        NaTela(Sub()
                   Dim tela = Balcao()
                   QuandoAbrir(Of frm_tef_avulso)(Sub(t)
                                                      t.txtvalor.Text = "45,00"
                                                      Tecla(t.txtvalor, Keys.Enter)
                                                      Tecla(t, Keys.F5)
                                                      Tecla(t, Keys.Escape)
                                                  End Sub)
                   tela.BarButtonItem31.PerformClick()
                   Dim tef = Banco("select tef,tef_nsu,excluido from gw_tef_avulso where numero_fechamento=@p0 and valor=45 order by id desc limit 1", NumeroFechamentoCaixa).Rows(0)
                   Assert.Equal("1", tef("tef").ToString)
                   Assert.NotEqual("", tef("tef_nsu").ToString)
               End Sub)
    End Sub

End Class
