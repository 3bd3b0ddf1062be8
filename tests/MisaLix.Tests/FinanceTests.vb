Imports Xunit
Imports MisaLix

''' <summary>
''' Finance and quotations behind the licence: each screen of the finance and quotation menus opens
''' inside the main screen; the jobs load their data from evrafen and save what they save; then the rules they rest on.
''' </summary>
Public Class FinanceTests

    <Theory>
    <InlineData("btnGerenciamentoConta", "frm_financeiro_contas")>
    <InlineData("btnFinanceiro_Concilia_Caixa", "frm_financeiro_concilia_caixa")>
    <InlineData("btnFaturamento", "frm_financeiro_faturamento")>
    <InlineData("btnFluxoCaixa", "frm_financeiro_fluxo_caixa")>
    <InlineData("btnLivroCaixa", "frm_financeiro_livro_caixa")>
    <InlineData("btnDreConfig", "frm_financeiro_config_dre")>
    <InlineData("BarButtonItem32", "frm_financeiro_dre")>
    <InlineData("btnCarteiraBancaria", "frm_financeiro_carteira_bancaria")>
    <InlineData("btnCadastroFinanceiroDepartamento", "frm_financeiro_departamento")>
    <InlineData("BarButtonItem72", "frm_cadastro_banco")>
    <InlineData("BarButtonItem73", "frm_cadastro_carteira")>
    <InlineData("BarButtonItem74", "frm_cadastro_forma_recebimento_pagamento")>
    <InlineData("BarButtonItem67", "Frm_plano_conta_receita_despesa")>
    <InlineData("BarButtonItem68", "Frm_plano_conta_receita_despesa")>
    <InlineData("BarButtonItem51", "frm_financeiro_reltaxas")>
    <InlineData("BarButtonItem3", "frm_financeiro_conciliacao_caixa")>
    <InlineData("BarButtonItem55", "frm_relatorio_financeiro_transferenciabancaria")>
    <InlineData("BarButtonItem56", "frm_relatorio_financeiro_acerto_bancario")>
    <InlineData("BarButtonItem57", "frm_relatorio_financeiro_descompensacao_contas")>
    <InlineData("BarButtonItem14", "frm_relatorio_formaRecebimento")>
    <InlineData("BarButtonItem19", "frm_relatorio_PlanoReceitaDespesa")>
    <InlineData("btnReceitasDespesas", "frm_relatorio_PlanoReceitaDespesa")>
    <InlineData("BarButtonItem39", "frm_relatorio_fatconciliado")>
    <InlineData("BarButtonItem40", "frm_relatorio_contas")>
    <InlineData("btnGerarOrcamento", "frm_orcamento")>
    <InlineData("btnOrcamentoTransferencia", "frm_orcamento_transferencia")>
    <InlineData("btnLancamentoReceitaDespesa", "frm_orcamento_receita_despesa")>
    <InlineData("btnOrcamentoGestor", "frm_orcamento_gestor")>
    <InlineData("btnCadastroComissaoOrcamento", "frm_orcamento_cadastro_comissao")>
    Public Sub MenuAbreATelaDoFinanceiro(botao As String, tela As String)
        NaTela(Sub() AbreEFechaPeloMenu(botao, tela))
    End Sub


    ''' <summary>The monthly billing report is the one finance screen the menu opens as a dialog.</summary>
    <Fact>
    Public Sub FaturamentoPorMesAbreComoDialogo()
        NaTela(Sub()
                   Dim visto As Boolean = False
                   QuandoAbrir(Of frm_financeiro_fatanomes)(Sub(f)
                                                                visto = True
                                                                f.Close()
                                                            End Sub)
                   Inicia()
                   Dim principal = Entra("1", "1")
                   principal.BarButtonItem52.PerformClick()
                   Assert.True(visto)
               End Sub)
    End Sub

    ''' <summary>Billing by month, reconciled, two companies ticked: each company's quote payments count once billed, unbilled ones in neither.</summary>
    <Fact>
    Public Sub FaturamentoPorMesConciliadoTrataAsEmpresasIgual()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_empresasatende (idloja,fantasia,razao) values (2,'LOJA 2 TESTE','LOJA 2 TESTE')")
                   Banco("insert into gw_financeiro_prelancamento (idloja,id_especie,descricao_especie,valor,liquido,data_base,datahora,finalizado,excluido) values " &
                         "(1,99001,'ESPECIE FAT TESTE',100,100,curdate(),now(),1,0),(1,99001,'ESPECIE FAT TESTE',7,7,curdate(),now(),0,0),(2,99001,'ESPECIE FAT TESTE',50,50,curdate(),now(),1,0),(2,99001,'ESPECIE FAT TESTE',3,3,curdate(),now(),0,0)")
                   Try
                       Dim total As Double = -1
                       QuandoAbrir(Of frm_financeiro_fatanomes)(Sub(f) Depois(f, Sub()
                                                                                     For Each empresa As DataRow In CType(f.grcempresa.DataSource, DataTable).Rows
                                                                                         empresa("Check") = "1"
                                                                                     Next
                                                                                     f.chkconciliado.Checked = True
                                                                                     f.BarLargeButtonItem1.PerformClick()
                                                                                     total = CType(f.PivotGridControl1.DataSource, DataTable).Select("[Espécie]='ESPECIE FAT TESTE'").Sum(Function(r) CDbl(r("Valor")))
                                                                                 End Sub))
                       Entra("1", "1").BarButtonItem52.PerformClick()
                       Espera()
                       Assert.Equal(150.0, total)
                   Finally
                       Banco("delete from gw_financeiro_prelancamento where descricao_especie='ESPECIE FAT TESTE'")
                       Banco("delete from gw_empresasatende where fantasia='LOJA 2 TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>A payment form saved twice with the same description and type ("save more": yes) is refused the second time.</summary>
    <Fact>
    Public Sub FormaDeRecebimentoNaoSeRepeteNoMesmoTipo()
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem74", "frm_cadastro_forma_recebimento_pagamento"), frm_cadastro_forma_recebimento_pagamento)
                       Mensagens.Clear()
                       For i = 1 To 2
                           Digita(tela.txtDescricaoRecebimento, "ticket refeicao")
                           tela.cboTipo.SelectedItem = tela.cboTipo.Properties.Items.Cast(Of Object).First(Function(t) t.ToString.StartsWith("TICKET"))
                           tela.btnGravar.PerformClick()
                           Espera()
                       Next
                       Assert.Contains("Já existe uma carteira: 'TICKET REFEICAO' registrada. Favor verificar, operação cancelada.", Mensagens)
                       Assert.Equal(1, Banco("select id from gw_formas_recebimento where excluido=0 and idloja=1 and descricao='TICKET REFEICAO' and tipo='TICKET'").Rows.Count)
                       tela.Close()
                   Finally
                       Banco("delete from gw_formas_recebimento where descricao='TICKET REFEICAO'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' A payment form saved and then sent to the other companies (as the company selection calls the save for each one
    ''' ticked) is not added again to a company that already has it.
    ''' </summary>
    <Fact>
    Public Sub FormaDeRecebimentoNaoSeRepeteNaOutraEmpresa()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_formas_recebimento (idloja,descricao,tipo,excluido) values (2,'TICKET ALIMENTACAO','TICKET',0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem74", "frm_cadastro_forma_recebimento_pagamento"), frm_cadastro_forma_recebimento_pagamento)
                       Digita(tela.txtDescricaoRecebimento, "ticket alimentacao")
                       tela.cboTipo.SelectedItem = tela.cboTipo.Properties.Items.Cast(Of Object).First(Function(t) t.ToString.StartsWith("TICKET"))
                       Respostas.Enqueue("No") : Respostas.Enqueue("No") : Respostas.Enqueue("No")
                       tela.btnGravar.PerformClick()
                       Espera()
                       Respostas.Clear()
                       Assert.True(IsNumeric(tela.txtCodigo.Text))
                       Idloja = "2"
                       tela.Gravar(True)
                       Idloja = "1"
                       Assert.Equal(1, Banco("select id from gw_formas_recebimento where excluido=0 and idloja=2 and descricao='TICKET ALIMENTACAO' and tipo='TICKET'").Rows.Count)
                       tela.Close()
                   Finally
                       Idloja = "1"
                       Respostas.Clear()
                       Banco("delete from gw_formas_recebimento where descricao='TICKET ALIMENTACAO'")
                   End Try
               End Sub)
    End Sub

    Private Shared Function NovoBanco(nome As String, saldo As Decimal) As Long
        Inicia()
        Banco("insert into gw_banco (idloja,nome_instituicao,saldo,limite,excluido,bloqueado,desativado) values (1,@p0,@p1,0,0,0,'0')", nome, saldo)
        Return CLng(Valor("select max(id) from gw_banco where nome_instituicao=@p0", nome))
    End Function

    Private Shared Function NovaConta(setor As String, fantasia As String, liquido As Decimal, vencimento As Date, Optional referencia As String = "", Optional numero As String = "") As Long
        Inicia()
        Banco("insert into gw_financeiro_contas (idloja,setor_financeiro,setor_cadastro,setor_referencia,numero_referencia,nome_fantasia,plano1,plano2,valor_bruto,liquido,data_emissao,data_vencimento,compensado,excluido) " &
              "values (1,@p0,'FORNECEDORES',@p1,@p2,@p3,'DESPESAS','GERAIS',@p4,@p4,curdate(),@p5,0,0)", setor, referencia, numero, fantasia, liquido, vencimento)
        Return CLng(Valor("select max(id) from gw_financeiro_contas where nome_fantasia=@p0", fantasia))
    End Function

    ''' <summary>
    ''' Accounts: one typed on the screen is saved, found by the search and settled through the settlement dialog on
    ''' a bank: paid, written to the cash book and taken from the bank's balance; a paid one is not settled again.
    ''' </summary>
    <Fact>
    Public Sub ContaGravadaProcuradaEBaixada()
        NaTela(Sub()
                   Dim idBanco = NovoBanco("BANCO TESTE FIN", 100)
                   Banco("delete from gw_financeiro_contas where nome_fantasia='CONTA BAIXA TESTE'")
                   Try
                       Dim tela = DirectCast(PeloMenu("btnGerenciamentoConta", "frm_financeiro_contas"), frm_financeiro_contas)
                       tela.optDebitoContas.Checked = True
                       tela.txtSetorCadastro = SetorCadastro.RECEBIMENTOS
                       ' The store's cash receipt method, as its registration leaves it.
                       If Valor("select id from gw_formas_recebimento where idloja=1 and excluido=0 and descricao='DINHEIRO'") Is Nothing Then Banco("insert into gw_formas_recebimento (idloja,descricao,tipo,excluido) values (1,'DINHEIRO','ESPECIE',0)")
                       tela.txtCodigoCredorDevedor.Text = Valor("select id from gw_formas_recebimento where idloja=1 and excluido=0 and descricao='DINHEIRO'").ToString
                       Assert.Equal("DINHEIRO", tela.lblFantasia.Text)
                       tela.lblFantasia.Text = "CONTA BAIXA TESTE"
                       tela.txtPlano1.Text = "DESPESAS" : tela.lblPlano2.Text = "GERAIS"
                       tela.txtValorBruto.Text = "89,90"
                       tela.dtpEmissao.EditValue = Date.Today : tela.dtpVencimento.EditValue = Date.Today
                       tela.btnGravarConta.PerformClick()
                       Espera()
                       Dim conta = Banco("select id,valor_bruto,liquido,setor_financeiro from gw_financeiro_contas where excluido=0 and nome_fantasia='CONTA BAIXA TESTE'")
                       Assert.Equal(1, conta.Rows.Count)
                       Assert.Equal({89.9D, 89.9D}, {CDec(conta.Rows(0)("valor_bruto")), CDec(conta.Rows(0)("liquido"))})
                       Assert.Equal("DEBITO", conta.Rows(0)("setor_financeiro").ToString)
                       ' The calendar shows the account on its due day alone: a click there lists it, a click on the next day does not.
                       Dim amanha = ClicaNoDia(tela, Date.Today.AddDays(1))
                       Assert.True(amanha Is Nothing OrElse amanha.Select("Fantasia='CONTA BAIXA TESTE'").Length = 0)
                       Assert.Single(ClicaNoDia(tela, Date.Today).Select("Fantasia='CONTA BAIXA TESTE'"))

                       tela.cmbOpcaoProcura.Text = "Fantasia" : tela.txtCriterioProcura.Text = "CONTA BAIXA TESTE"
                       tela.btnProcuraContas.PerformClick()
                       Dim lista = CType(tela.grdControlContas.DataSource, DataTable)
                       Assert.Equal(1, lista.Rows.Count)
                       lista.Rows(0)("Check") = "1"
                       Assert.Equal({"89,90", "BANCO TESTE FIN"}, Baixa(tela, idBanco))
                       Assert.Contains("Operação concluída com sucesso!", Mensagens)
                       Assert.Equal(1, CInt(Valor("select compensado from gw_financeiro_contas where id=@p0", conta.Rows(0)("id"))))
                       Assert.Equal(89.9D, CDec(Valor("select liquido_conta from gw_financeiro_livrocaixa where excluido=0 and numero_conta=@p0", conta.Rows(0)("id"))))
                       Assert.Equal(10.1D, CDec(Valor("select saldo from gw_banco where id=@p0", idBanco)))

                       tela.btnProcuraContas.PerformClick()
                       CType(tela.grdControlContas.DataSource, DataTable).Rows(0)("Check") = "1"
                       Mensagens.Clear()
                       tela.btnBaixarConta.PerformClick()
                       Espera()
                       Assert.Contains("Existe conta já compensada na lista,operação cancelada!", Mensagens)
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_livrocaixa where numero_conta in (select id from gw_financeiro_contas where nome_fantasia='CONTA BAIXA TESTE')")
                       Banco("delete from gw_financeiro_contas where nome_fantasia='CONTA BAIXA TESTE'")
                       Banco("delete from gw_banco where id=@p0", idBanco)
                   End Try
               End Sub)
    End Sub

    ''' <summary>Accounts: one stored with no issue date, picked in the list, is shown whole: its due date and note, no error.</summary>
    <Fact>
    Public Sub ContaSemEmissaoMostradaInteira()
        NaTela(Sub()
                   Dim conta = NovaConta("DEBITO", "CONTA SEM EMISSAO TESTE", 10, Date.Today.AddDays(5))
                   Banco("update gw_financeiro_contas set data_emissao=null,obs='OBS SEM EMISSAO' where id=@p0", conta)
                   Try
                       Dim tela = ContasProcuradas("CONTA SEM EMISSAO TESTE")
                       Mensagens.Clear()
                       tela.CarregaNumeroControle()
                       Espera()
                       Assert.Empty(Mensagens)
                       Assert.Equal({Date.Today.AddDays(5).ToString("dd/MM/yyyy"), "OBS SEM EMISSAO"}, {CDate(tela.dtpVencimento.EditValue).ToString("dd/MM/yyyy"), tela.txtObs.Text})
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_contas where id=@p0", conta)
                   End Try
               End Sub)
    End Sub

    ''' <summary>Clicks the calendar of the accounts screen in the day's cell, under its number, as the operator does; answers the accounts then listed.</summary>
    Private Shared Function ClicaNoDia(tela As frm_financeiro_contas, dia As Date) As DataTable
        Espera()
        Dim primeiro = tela.calendario.Start.Date.AddDays(-CInt(tela.calendario.Start.DayOfWeek))
        Dim i = (dia - primeiro).Days, tamanho = tela.calendario.ClientSize
        Dim ponto As New Point(CInt((i Mod 7 + 0.5) * tamanho.Width / 7), CInt((i \ 7) * tamanho.Height / 6) + tela.calendario.Appearance.HeaderCaptionLine.Font.Height + 6)
        For Each evento In {"OnMouseDown", "OnClick"}
            tela.calendario.GetType().GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tela.calendario, {If(evento = "OnClick", EventArgs.Empty, New MouseEventArgs(MouseButtons.Left, 1, ponto.X, ponto.Y, 0))})
        Next
        Return CType(tela.grdControlContas.DataSource, DataTable)
    End Function

    ''' <summary>Settles the accounts ticked on the screen in cash on the bank, through the settlement dialog; answers its total and bank.</summary>
    Private Shared Function Baixa(tela As frm_financeiro_contas, idBanco As Long) As String()
        Dim lido As String() = Nothing
        QuandoAbrir(Of frm_financeiro_contas_baixa)(Sub(d)
                                                        d.txtCodigoBanco.Text = idBanco.ToString
                                                        lido = {d.lblTotal.Text, d.lblDescricaoBanco.Text}
                                                        d.txtFormaPagamento.Text = "DINHEIRO" : d.lblEspecie.Text = "ESPECIE"
                                                        Depois(d, Sub() d.btnGravar.PerformClick())
                                                    End Sub)
        Mensagens.Clear()
        tela.btnBaixarConta.PerformClick()
        Espera()
        Return lido
    End Function

    ''' <summary>
    ''' Cash book: the settlement of an account is listed movement by movement for its bank; ticked and deleted with a
    ''' reason, the settlement is undone: the account open again, its cash book entry removed.
    ''' </summary>
    <Fact>
    Public Sub LivroCaixaListaABaixaEADesfaz()
        NaTela(Sub()
                   Dim idBanco = NovoBanco("BANCO TESTE LIVRO", 100)
                   Dim conta = NovaConta("DEBITO", "CONTA LIVRO TESTE", 30, Date.Today)
                   Try
                       Dim tela = ContasProcuradas("CONTA LIVRO TESTE")
                       CType(tela.grdControlContas.DataSource, DataTable).Rows(0)("Check") = "1"
                       Baixa(tela, idBanco)
                       tela.Close()
                       Dim livro = DirectCast(PeloMenu("btnLivroCaixa", "frm_financeiro_livro_caixa"), frm_financeiro_livro_caixa)
                       livro.cmbBancos.EditValue = CDbl(idBanco)
                       livro.optLivroCaixa.SelectedIndex = 1
                       ' A balance adjustment of the day, deleted: not listed, the balance runs on without it.
                       Banco("insert into gw_financeiro_saldo (idloja,codigo_banco,data_base,saldo,excluido) values (1,@p0,curdate(),500,1)", idBanco)
                       livro.dtpInicio.EditValue = Date.Today.AddDays(-1)
                       livro.btnPeriodo.PerformClick()
                       Assert.Empty(CType(livro.grdControlContas.DataSource, DataTable).Select("Fantasia='ACERTO DE SALDO'"))
                       Dim movimento = CType(livro.grdControlContas.DataSource, DataTable).Select("[Nº Ctrl]=" & conta)
                       Assert.Equal(30D, CDec(movimento.Single()("Saída")))
                       movimento(0)("Check") = "1"
                       QuandoAbrir(Of Form)(Sub(motivo)
                                                motivo.Controls.OfType(Of TextBox)().Single().Text = "BAIXA ERRADA"
                                                motivo.AcceptButton.PerformClick()
                                            End Sub)
                       Mensagens.Clear()
                       Chama(livro.grdControlContas, "OnKeyDown", New KeyEventArgs(Keys.Delete))
                       Assert.Contains("Operação concluída com sucesso!", Mensagens)
                       Assert.Equal(0, CInt(Valor("select compensado from gw_financeiro_contas where id=@p0", conta)))
                       Assert.Equal(1, CInt(Valor("select excluido from gw_financeiro_livrocaixa where numero_conta=@p0", conta)))
                       livro.Close()
                   Finally
                       Banco("delete from gw_financeiro_livrocaixa where numero_conta=@p0", conta)
                       Banco("delete from gw_financeiro_contas where id=@p0", conta)
                       Banco("delete from gw_financeiro_saldo where codigo_banco=@p0", idBanco)
                       Banco("delete from gw_banco where id=@p0", idBanco)
                   End Try
               End Sub)
    End Sub

    ''' <summary>The cash book opens on the first of the current month on a machine that writes dates month first.</summary>
    <Fact>
    Public Sub LivroCaixaComecaNoPrimeiroDoMesComDataMesPrimeiro()
        NaTela(Sub()
                   Inicia()
                   Try
                       Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                       Dim livro = DirectCast(PeloMenu("btnLivroCaixa", "frm_financeiro_livro_caixa"), frm_financeiro_livro_caixa)
                       Assert.Equal(New Date(Date.Today.Year, Date.Today.Month, 1), CDate(livro.dtpInicio.EditValue))
                       livro.Close()
                   Finally
                       Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The accounts screen from the menu, the debit accounts of the name searched.</summary>
    Private Shared Function ContasProcuradas(fantasia As String) As frm_financeiro_contas
        Dim tela = DirectCast(PeloMenu("btnGerenciamentoConta", "frm_financeiro_contas"), frm_financeiro_contas)
        tela.optDebitoContas.Checked = True
        tela.cmbOpcaoProcura.Text = "Fantasia" : tela.txtCriterioProcura.Text = fantasia
        tela.btnProcuraContas.PerformClick()
        Return tela
    End Function

    ''' <summary>Banks: a balance typed with cents is saved and shown again with them; Novo with the bank on screen clears it.</summary>
    <Fact>
    Public Sub BancoGuardaOsCentavosENovoLimpaATela()
        NaTela(Sub()
                   Inicia()
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem72", "frm_cadastro_banco"), frm_cadastro_banco)
                       tela.btnNovo.PerformClick()
                       tela.txtNome.Text = "BANCO CENTAVOS TESTE" : tela.txtSaldo.Text = "89,90"
                       Mensagens.Clear()
                       tela.btnGravar.PerformClick()
                       Assert.Contains("Operação concluída com sucesso!", Mensagens)
                       Assert.Equal(89.9D, CDec(Valor("select saldo from gw_banco where nome_instituicao='BANCO CENTAVOS TESTE'")))
                       Assert.Equal({"89,90", "89,90"}, {tela.txtSaldo.Text, tela.txtSaldoLimite.Text})
                       tela.btnNovo.PerformClick()
                       Assert.Equal({"", "", ""}, {tela.txtCodigo.Text, tela.txtNome.Text, tela.txtSaldo.Text})
                       tela.Close()
                   Finally
                       Banco("delete from gw_banco where nome_instituicao='BANCO CENTAVOS TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>Banks: Enter on the expense plan the plan dialog shows focused as it opens (a plan with no sub-plan) writes that plan to the bank.</summary>
    <Fact>
    Public Sub PlanoDoBancoEscolhidoComEnterAoAbrirOSeletor()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_planodespesa (idloja,plano1,plano2,plano3,plano4,excluido) values (1,'PLANO SELETOR TESTE','','','',0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem72", "frm_cadastro_banco"), frm_cadastro_banco)
                       tela.btnNovo.PerformClick()
                       QuandoAbrir(Of frm_seleciona_plano_conta)(Sub(d) Chama(d, "grdPlano1_KeyDown", d.grdControlPlano1, New KeyEventArgs(Keys.Enter)))
                       Chama(tela, "txtPlano1Despesas_KeyDown", tela.txtPlano1Despesas, New KeyEventArgs(Keys.F2))
                       Assert.Equal("PLANO SELETOR TESTE", tela.txtPlano1Despesas.Text)
                       tela.Close()
                   Finally
                       Banco("delete from gw_planodespesa where plano1='PLANO SELETOR TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The settlement dialog refuses a missing or unknown bank and settles nothing.</summary>
    <Fact>
    Public Sub BaixaSemBancoNaoCompensa()
        NaTela(Sub()
                   Dim conta = NovaConta("DEBITO", "CONTA SEM BANCO TESTE", 10, Date.Today)
                   Try
                       Dim tela = ContasProcuradas("CONTA SEM BANCO TESTE")
                       CType(tela.grdControlContas.DataSource, DataTable).Rows(0)("Check") = "1"
                       QuandoAbrir(Of frm_financeiro_contas_baixa)(Sub(d) Depois(d, Sub()
                                                                                                        d.btnGravar.PerformClick()
                                                                                                        d.txtCodigoBanco.Text = "999999"
                                                                                                        d.btnGravar.PerformClick()
                                                                                                        d.Close()
                                                                                                    End Sub))
                       Mensagens.Clear()
                       tela.btnBaixarConta.PerformClick()
                       Espera()
                       Assert.Equal(2, Mensagens.Where(Function(m) m = "Banco não informado,operação cancelada!").Count)
                       Assert.Equal(0, CInt(Valor("select compensado from gw_financeiro_contas where id=@p0", conta)))
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_contas where id=@p0", conta)
                   End Try
               End Sub)
    End Sub

    ''' <summary>Bank balance adjustment from the cash book: the balance on a date is kept and the account's balance follows it.</summary>
    <Fact>
    Public Sub AcertoDeSaldoGravaOSaldoDoBanco()
        NaTela(Sub()
                   Dim idBanco = NovoBanco("BANCO TESTE ACERTO", 10)
                   Try
                       Dim livro = DirectCast(PeloMenu("btnLivroCaixa", "frm_financeiro_livro_caixa"), frm_financeiro_livro_caixa)
                       Dim lido As String() = Nothing
                       QuandoAbrir(Of frm_financeiro_acerto_saldo)(Sub(d)
                                                                       d.txtCodigoBanco.Text = idBanco.ToString
                                                                       Dim antes = {d.lblNomeBanco.Text, d.lblSaldoAtual.Text}
                                                                       d.txtSaldo.Text = "250"
                                                                       Depois(d, Sub()
                                                                                     d.btnGravar.PerformClick()
                                                                                     lido = antes.Concat({d.lblSaldoAtual.Text, d.grdViewAcertos.RowCount.ToString}).ToArray
                                                                                 End Sub)
                                                                   End Sub)
                       livro.btnAcertoBancario.PerformClick()
                       Assert.Equal({"BANCO TESTE ACERTO", "10,00", "250,00", "1"}, lido)
                       Assert.Equal(250D, CDec(Valor("select saldo from gw_financeiro_saldo where excluido=0 and codigo_banco=@p0 and data_base=curdate()", idBanco)))
                       Assert.Equal(250D, CDec(Valor("select saldo from gw_banco where id=@p0", idBanco)))
                       livro.Close()
                   Finally
                       Banco("delete from gw_financeiro_saldo where codigo_banco=@p0", idBanco)
                       Banco("delete from gw_banco where id=@p0", idBanco)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Cash flow: the open accounts due in the period by day, the balance carried on from the banks' balance; paid
    ''' accounts are left out; account by account on the detailed option.
    ''' </summary>
    <Fact>
    Public Sub FluxoDeCaixaSomaAsContasAbertasAoSaldoDosBancos()
        NaTela(Sub()
                   Dim dia = Date.Today.AddDays(3)
                   Dim c1 = NovaConta("CREDITO", "FLUXO TESTE A", 100, dia)
                   Dim c2 = NovaConta("DEBITO", "FLUXO TESTE B", 30, dia)
                   Dim c3 = NovaConta("DEBITO", "FLUXO TESTE C", 500, dia)
                   Banco("update gw_financeiro_contas set compensado=1 where id=@p0", c3)
                   Try
                       Dim saldoBancos = CDbl(Valor("select ifnull(sum(saldo),0) from gw_banco where excluido=0 and idloja=1"))
                       Dim tela = DirectCast(PeloMenu("btnFluxoCaixa", "frm_financeiro_fluxo_caixa"), frm_financeiro_fluxo_caixa)
                       tela.dtpInicial.EditValue = dia : tela.dtpFinal.EditValue = dia
                       tela.optOpcao.SelectedIndex = 1
                       tela.btnGerar.PerformClick()
                       Dim fluxo = CType(tela.grdControlFluxo.DataSource, DataTable)
                       Assert.Equal(1, fluxo.Rows.Count)
                       Assert.Equal(1, LinhasVistas(tela.grdControlFluxo))
                       Assert.True(CDec(fluxo.Rows(0)("Receber")) >= 100D)
                       Dim saldoDia = CDbl(fluxo.Rows(0)("Receber")) - CDbl(fluxo.Rows(0)("Pagar"))
                       Assert.Equal(saldoDia, CDbl(fluxo.Rows(0)("Saldo do Dia")), 2)
                       Assert.Equal(saldoBancos + saldoDia, CDbl(fluxo.Rows(0)("Saldo Acumulado")), 2)
                       tela.optOpcao.SelectedIndex = 0
                       tela.btnGerar.PerformClick()
                       Dim contas = CType(tela.grdControlFluxo.DataSource, DataTable).AsEnumerable.Select(Function(r) r("Credor/Devedor").ToString).ToList
                       Assert.Contains("FLUXO TESTE A", contas)
                       Assert.Contains("FLUXO TESTE B", contas)
                       Assert.DoesNotContain("FLUXO TESTE C", contas)
                       Assert.Equal(contas.Count, LinhasVistas(tela.grdControlFluxo))
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_contas where id in (@p0,@p1,@p2)", c1, c2, c3)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The finance reports on the report screen list, for the stores ticked and the period, the bank transfers, the
    ''' balances set by hand and the settlements undone.
    ''' </summary>
    <Fact>
    Public Sub RelatoriosListamTransferenciasAcertosEDescompensacoes()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_financeiro_transferencia (idloja,data,bancodebito,bancocredito,valor,excluido) values (1,curdate(),'BANCO RELATORIO A','BANCO RELATORIO B',75,0)")
                   Dim idBanco = NovoBanco("BANCO RELATORIO C", 0)
                   Banco("insert into gw_financeiro_saldo (idloja,codigo_banco,data_base,saldo,excluido) values (1,@p0,curdate(),33,0)", idBanco)
                   Banco("insert into gw_financeiro_livrocaixa (idloja,numero_conta,banco,setor_financeiro,nome_fantasia,liquido_conta,motivo,datahora_excluido,excluido) values (1,0,'BANCO RELATORIO C','DEBITO','DESCOMPENSADA TESTE',12,'LANCADA ERRADA',now(),1)")
                   Try
                       For Each caso In {({"BarButtonItem55", "frm_relatorio_financeiro_transferenciabancaria", "Banco Débito", "BANCO RELATORIO A"}),
                                         ({"BarButtonItem56", "frm_relatorio_financeiro_acerto_bancario", "Banco", "BANCO RELATORIO C"}),
                                         ({"BarButtonItem57", "frm_relatorio_financeiro_descompensacao_contas", "Credor/Devedor", "DESCOMPENSADA TESTE"})}
                           Dim tela = DirectCast(PeloMenu(caso(0), caso(1)), frm_relatorio_padrao)
                           tela.grdViewEmpresa.SetRowCellValue(0, "Check", "1")
                           tela.btnGerar.PerformClick()
                           Dim linhas = CType(tela.grdControlRelatorio.DataSource, DataTable)
                           Assert.Contains(caso(3), linhas.AsEnumerable.Select(Function(r) r(caso(2)).ToString))
                           tela.Close()
                       Next
                   Finally
                       Banco("delete from gw_financeiro_transferencia where bancodebito='BANCO RELATORIO A'")
                       Banco("delete from gw_financeiro_saldo where codigo_banco=@p0", idBanco)
                       Banco("delete from gw_banco where id=@p0", idBanco)
                       Banco("delete from gw_financeiro_livrocaixa where nome_fantasia='DESCOMPENSADA TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The accounts report (Relatórios, Contas) lists the pending credits due in the period typed and previews them; its
    ''' filters, folded away by Gerar, are opened again by the pane's button for another period.
    ''' </summary>
    <Fact>
    Public Sub RelatorioDeContasMostraAsDoPeriodo()
        NaTela(Sub()
                   NovaConta("CREDITO", "CONTA RELATORIO TESTE", 25.5D, Date.Today.AddDays(-2))
                   NovaConta("CREDITO", "CONTA FORA RELATORIO TESTE", 9, Date.Today.AddDays(-40))
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem40", "frm_relatorio_contas"), frm_relatorio_contas)
                       tela.dtpinicial.Text = Date.Today.AddDays(-7).ToString("dd/MM/yyyy") : tela.dtpfinal.Text = Date.Today.ToString("dd/MM/yyyy")
                       tela.grdViewEmpresas.SetRowCellValue(0, "Check", "1")
                       Mensagens.Clear()
                       tela.btnGeraRelatorio.PerformClick()
                       Assert.Empty(Mensagens)
                       Dim contas = CType(tela.grdControlContas.DataSource, DataTable).AsEnumerable.Where(Function(r) r("Devedor").ToString Like "CONTA*RELATORIO TESTE")
                       Assert.Equal({"CONTA RELATORIO TESTE 25,50"}, contas.Select(Function(r) r("Devedor").ToString & " " & CDec(r("Líquido")).ToString("0.00")).ToArray)
                       Dim paginas = Previa()
                       tela.btnImprimirSemGrafico.PerformClick()
                       Espera()
                       Assert.True(paginas() > 0)
                       tela.nbcFiltro.Controls.OfType(Of Button)().Single(Function(b) b.Visible).PerformClick()
                       Digita(tela.dtpinicial, Date.Today.AddDays(-60).ToString("dd/MM/yyyy"))
                       tela.btnGeraRelatorio.PerformClick()
                       Assert.Equal(2, CType(tela.grdControlContas.DataSource, DataTable).AsEnumerable.Count(Function(r) r("Devedor").ToString Like "CONTA*RELATORIO TESTE"))
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_contas where nome_fantasia like 'CONTA%RELATORIO TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The cash reconciliation report of the day: the detailed receipts of a closing total what was counted, what the system took and their difference.</summary>
    <Fact>
    Public Sub RelatorioDeConciliacaoTotalizaOsRecebimentosDoFechamento()
        NaTela(Sub()
                   Banco("insert into gw_financeiro_conciliacao (idloja,numero_fechamento,data_base) values (1,990401,curdate())")
                   Banco("insert into gw_caixa_detalhatemp (idloja,numero_fechamento,recebimento,tipo,setor,valor) values (1,990401,'DINHEIRO','ESPECIE','BORDERO',30),(1,990401,'DINHEIRO','ESPECIE','SISTEMA',29.9),(1,990401,'CARTAO','CARTAO','BORDERO',59.9),(1,990401,'CARTAO','CARTAO','SISTEMA',59.9)")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem3", "frm_financeiro_conciliacao_caixa"), frm_financeiro_conciliacao_caixa)
                       tela.GridView2.SetRowCellValue(0, "Check", "1")
                       Dim paginas = Previa()
                       Mensagens.Clear()
                       tela.Gerar.PerformClick()
                       Espera()
                       Assert.Empty(Mensagens)
                       Assert.True(paginas() > 0)
                       Dim relatorio = CType(tela.GetType().GetField("RelatorioFinanceiroConciliacao", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(tela), relatorio_financeiro_conciliacao_caixa)
                       Dim detalhe = CType(relatorio.subReport_recebimentos_detalhados.ReportSource, relatorio_financeiro_recebimentos_detalhados)
                       Assert.Equal("89,90 89,80 0,10", String.Join(" ", {detalhe.txtTotalCaixaValor, detalhe.txtTotalSistemaValor, detalhe.txtTotalCxSistemaValor}.Select(Function(l) CDec(l.Text).ToString("0.00"))))
                       ' Each method's row shows its own values: the card's as well as the cash's.
                       Dim pdf As New IO.MemoryStream
                       relatorio.ExportToPdf(pdf)
                       Dim texto = Text.Encoding.GetEncoding(1252).GetString(pdf.ToArray)
                       For Each esperado In {"(59,9000) Tj", "(30,0000) Tj", "(29,9000) Tj"}
                           Assert.Contains(esperado, texto)
                       Next
                       tela.Close()
                   Finally
                       Banco("delete from gw_caixa_detalhatemp where numero_fechamento=990401")
                       Banco("delete from gw_financeiro_conciliacao where numero_fechamento=990401")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The cash reconciliation report of two closings of the day: each closing's page shows its own detailed receipts.</summary>
    <Fact>
    Public Sub RelatorioDeConciliacaoDetalhaCadaFechamento()
        NaTela(Sub()
                   Banco("insert into gw_financeiro_conciliacao (idloja,numero_fechamento,data_base) values (1,990411,curdate()),(1,990412,curdate())")
                   Banco("insert into gw_caixa_detalhatemp (idloja,numero_fechamento,recebimento,tipo,setor,valor) values (1,990411,'DINHEIRO','ESPECIE','BORDERO',31.5),(1,990412,'DINHEIRO','ESPECIE','BORDERO',46.5)")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem3", "frm_financeiro_conciliacao_caixa"), frm_financeiro_conciliacao_caixa)
                       tela.GridView2.SetRowCellValue(0, "Check", "1")
                       Previa()
                       tela.Gerar.PerformClick()
                       Espera()
                       Dim relatorio = CType(tela.GetType().GetField("RelatorioFinanceiroConciliacao", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(tela), relatorio_financeiro_conciliacao_caixa)
                       Dim pdf As New IO.MemoryStream
                       relatorio.ExportToPdf(pdf)
                       Dim texto = Text.Encoding.GetEncoding(1252).GetString(pdf.ToArray)
                       ' The first closing's page shows its own receipts, before the second's.
                       Assert.True(texto.IndexOf("(31,5000) Tj") >= 0 AndAlso texto.IndexOf("(31,5000) Tj") < texto.IndexOf("(46,5000) Tj"), "31,50 antes de 46,50")
                       tela.Close()
                   Finally
                       Banco("delete from gw_caixa_detalhatemp where numero_fechamento in (990411,990412)")
                       Banco("delete from gw_financeiro_conciliacao where numero_fechamento in (990411,990412)")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The detailed receipts of a cash closing, from the reconciliation (its summary inside the screen as it opens): the closing, as MeltaNo's sale and register
    ''' close leave it, opened by a double click with its entry, receipts and withdrawal; the receipts grouped by method, each of them written to the
    ''' reconciliation's finance entries under the method's plan, beside the method's total the opening wrote. Finishing (F5) stops at an entry with no
    ''' account plan; once the total is given in detail, it is confirmed: record, accounts and cash book written, the session gone from the pending list.
    ''' </summary>
    <Fact>
    Public Sub RecebimentoDetalhadoLancaCadaRecebimentoDoFechamento()
        NaTela(Sub()
                   Dim idBanco = NovoBanco("BANCO CONC TESTE", 0)
                   ' The card registered with no account plan yet, cash with its own; one row a method, each repeating the system total, as MeltaNo's close writes them.
                   Banco("insert into gw_formas_recebimento (idloja,descricao,tipo,plano1,plano2,idbanco,banco,excluido) values (1,'CARTAO CONC TESTE','CARTAO','','',@p0,'BANCO CONC TESTE',0),(1,'DINHEIRO CONC TESTE','ESPECIE','RECEITAS','DINHEIRO',@p0,'BANCO CONC TESTE',0)", idBanco)
                   Banco("insert into gw_preconciliacao (idloja,numero_abertura,numero_caixa,data_abertura,data_fechamento,data_base,periodo,id_pag,descricao_pag,tipo_pag,valor,total_sistema,troco,troco_proximo,conciliado) " &
                         "select 1,990301,1,curdate(),curdate(),curdate(),'DIA',id,descricao,tipo,if(tipo='CARTAO',89.9,10),99.9,100,50,0 from gw_formas_recebimento where descricao like '% CONC TESTE' order by id")
                   Banco("insert into gw_caixa_detalha (idloja,numero_fechamento,numero_caixa,descricao,tipo,valor,fechado,baixa,excluido) values (1,990301,1,'CARTAO CONC TESTE','CARTAO',30,1,1,0),(1,990301,1,'CARTAO CONC TESTE','CARTAO',59.9,1,1,0)")
                   ' The sale as MeltaNo's counter and register close leave it: no customer, previsao_entrega '' as the sale wrote it; a withdrawal.
                   Banco("insert into gw_recebimento_mov (idloja,numero_abertura,numero_caixa,numero_pedido,cupom,modulo,mesa,cartao,cartao_bruto,total_recebimento_bruto,liquido,liquido_bruto,previsao_entrega,datahora,data_base,periodo) values (1,990301,1,990302,'990302','BALCAO','0',89.9,89.9,89.9,89.9,89.9,'',now(),curdate(),'DIA')")
                   Banco("insert into gw_produto_mov (idloja,numero_abertura,numero_caixa,numero_pedido,codigo_produto,descricao,qtd,unitario,total_produto,datahora_pedido,data_base,modulo) values (1,990301,1,990302,1,'PRODUTO CONC TESTE',1,89.9,89.9,now(),curdate(),'BALCAO')")
                   Banco("insert into gw_pagamento_caixa (idloja,numero_abertura,numero_caixa,valor,tipo,descricao,setor,nome_operador,datahora,data_base) values (1,990301,1,10,'1','RETIRADA CONC TESTE','RETIRADA','CAIXA TESTE',now(),curdate())")
                   ' Tips (manual, on card), a sale hung on a tab and an older tab paid in the session, as MeltaNo writes them.
                   Banco("insert into gw_controle_repique (idloja,numero_abertura,numero_caixa,numero_pedido,valor,cheque,manual,datahora,data_base) values (1,990301,1,990302,5,0,1,now(),curdate()),(1,990301,1,990302,2.5,2,0,now(),curdate())")
                   Banco("insert into gw_recebimento_mov (idloja,numero_abertura,numero_caixa,numero_pedido,cupom,modulo,mesa,pendura,pendura_bruto,total_recebimento_bruto,liquido,liquido_bruto,codigo_cliente,nome_cliente,previsao_entrega,datahora,data_base,periodo) values (1,990301,1,990303,'990303','BALCAO','0',20,20,20,20,20,1,'CLIENTE CONC TESTE','',now(),curdate(),'DIA')")
                   Banco("insert into gw_penduras_pagas (idloja,numero_caixa,numero_fechamento_pendurado,numero_fechamento_pago,numero_pedido_pendurado,codigo_cliente,valor_pago,datahora,data_base) values (1,1,990201,990301,990202,1,15,now(),curdate())")
                   Try
                       Dim tela = DirectCast(PeloMenu("btnFinanceiro_Concilia_Caixa", "frm_financeiro_concilia_caixa"), frm_financeiro_concilia_caixa)
                       ' The summary (system values, slip, final result, tips) is inside the screen as it opens.
                       For Each rotulo In {tela.lblSistemaValorLiquido, tela.lblBorderoTotal, tela.lblResultadoFinal, tela.lblRepiqueTotal}
                           Assert.True(Visto(rotulo) AndAlso tela.RectangleToScreen(tela.ClientRectangle).Contains(rotulo.RectangleToScreen(rotulo.ClientRectangle)), rotulo.Name & " fora da tela")
                       Next
                       ' The layout ends at the status bar, and scrolls to what lies below (hanging bills, change).
                       Assert.True(tela.LayoutControl1.Bottom <= tela.RibbonStatusBar1.Top, "layout até " & tela.LayoutControl1.Bottom & " sob a barra em " & tela.RibbonStatusBar1.Top)
                       Dim fechamentos = CType(tela.grdControlFechamentos.DataSource, DataTable)
                       ' Counted as the system took, over two methods: no difference flagged.
                       Assert.Equal("", fechamentos.Select("[Nº Fechamento]=990301")(0)("Ocorrência").ToString)
                       tela.grdViewFechamentos.FocusedRowHandle = fechamentos.Rows.IndexOf(fechamentos.Select("[Nº Fechamento]=990301")(0))
                       ' A double click on the closing opens it for reconciliation.
                       Dim grade = tela.grdControlFechamentos.Controls.OfType(Of DataGridView)().Single()
                       Mensagens.Clear()
                       Chama(grade, "OnDoubleClick", EventArgs.Empty)
                       Assert.True(Mensagens.Count = 0, String.Join(" | ", Mensagens))
                       Assert.Same(tela.Aba_Conciliacao, tela.tabGeral.SelectedTabPage)
                       ' The summary: system (gross with the tab hung, less it and the courtesy, plus the manual tip), slip (counted, payments, withdrawal),
                       ' slip less system, tips by kind, tabs paid, change.
                       Dim rotulos = {tela.lblSistemaValorBruto, tela.lblPendurasPenduradas, tela.lblCortesia, tela.lblSistemaRepiqueManual, tela.lblSistemaValorLiquido, tela.lblBorderoValor, tela.lblBorderoPagamentos,
                                      tela.lblBorderoRetiradas, tela.lblBorderoTotal, tela.lblResultadoTotalBordero, tela.lblResultadoTotalSistema, tela.lblResultadoFinal, tela.lblRepiqueManual,
                                      tela.lblRepiqueCheque, tela.lblRepiqueCartao, tela.lblRepiqueTotal, tela.lblPendurasPagas, tela.lblTrocoAbertura, tela.lblTrocoFechamento, tela.lblTrocoResultado}
                       Assert.Equal("119,90 20,00 0,00 5,00 104,90 99,90 0,00 10,00 109,90 109,90 104,90 5,00 5,00 0,00 2,50 7,50 15,00 100,00 50,00 50,00", String.Join(" ", rotulos.Select(Function(l) l.Text)))
                       ' The card: counted, taken by its receipts, no difference.
                       Assert.Equal("89,90 89,90 0,00", String.Join(" ", {"Caixa", "Sistema", "Caixa (-) Sistema"}.Select(Function(c) CDec(CType(tela.grdControlResumo.DataSource, DataTable).Select("Pagamentos='CARTAO CONC TESTE'").Single()(c)).ToString("0.00"))))
                       Assert.Equal(2, tela.grdViewLancamento.RowCount)
                       ' The card's entry has no account plan: finishing stops at it; the plan is then given in the method's registration.
                       Mensagens.Clear()
                       tela.btnFinalizarConciliacao.PerformClick()
                       Assert.Equal({"Plano de conta não informado,operação cancelada!"}, Mensagens)
                       Banco("update gw_formas_recebimento set plano1='RECEITAS',plano2='CARTOES' where descricao='CARTAO CONC TESTE'")
                       Assert.Equal("990302 89,90;990303 20,00", String.Join(";", CType(tela.grdControlCupons.DataSource, DataTable).AsEnumerable.Select(Function(r) r("N° Pedido").ToString & " " & CDec(r("Total Recebimento")).ToString("0.00"))))
                       Assert.Equal("RETIRADA CONC TESTE 10,00", String.Join(";", CType(tela.grdControlRetiradas.DataSource, DataTable).AsEnumerable.Select(Function(r) r("Descrição").ToString & " " & CDec(r("Valor")).ToString("0.00"))))
                       Dim lido As String = Nothing
                       QuandoAbrir(Of frm_financeiro_Recebimento_Detalhado)(Sub(d)
                                                                                d.grdViewRecebimentos.FocusedRowHandle = 0
                                                                                d.CarregaRecebimentoDetalhados()
                                                                                lido = d.grdViewRecebimentos.RowCount & "|" & CDec(d.grdViewRecebimentos.GetRowCellValue(0, "valor")).ToString("0.00") & "|" & d.grdViewDetalhados.RowCount
                                                                                Depois(d, Sub()
                                                                                              Respostas.Enqueue("Yes")
                                                                                              d.btnGravar.PerformClick()
                                                                                          End Sub)
                                                                            End Sub)
                       Mensagens.Clear()
                       tela.btnRecebimentoDetalhado.PerformClick()
                       Assert.Equal("1|89,90|2", lido)
                       Assert.Contains("Operação concluída com sucesso!", Mensagens)
                       Dim lancados = Banco("select liquido,plano2 from gw_financeiro_preconciliacao where excluido=0 and idloja=1 and numero_fechamento=990301 and plano2='CARTOES' order by liquido")
                       Assert.Equal({"30,00 CARTOES", "59,90 CARTOES"}, lancados.AsEnumerable.Select(Function(r) CDec(r(0)).ToString("0.00") & " " & r(1).ToString).ToArray)
                       ' The card's total, now in detail, is removed and the reconciliation finished: the screen blank, the record, an account
                       ' an entry (cash paid through the cash book into the bank).
                       Dim lancamentos = CType(tela.grdControlLancamento.DataSource, DataTable)
                       tela.grdViewLancamento.FocusedRowHandle = lancamentos.Rows.IndexOf(lancamentos.Select("[Plano 1]=''").Single())
                       Mensagens.Clear()
                       tela.btnLancamentoExcluir.PerformClick()
                       tela.btnFinalizarConciliacao.PerformClick()
                       Assert.Equal({"Você confirma a exclusão deste lançamento?", "Você confirma a conciliação do fechamento nº 990301?", "Operação concluída com sucesso!"}, Mensagens)
                       Assert.Empty(CType(tela.grdControlFechamentos.DataSource, DataTable).Select("[Nº Fechamento]=990301"))
                       Assert.All(rotulos, Sub(l) Assert.Equal("0,00", l.Text))
                       Assert.Equal("109,90 104,90 99,90", String.Join(" ", Banco("select bordero_total,sistema_resultadofinal,lancamento_receitas from gw_financeiro_conciliacao where numero_fechamento=990301").Rows(0).ItemArray.Select(Function(v) CDec(v).ToString("0.00"))))
                       Assert.Equal({"10,00 1", "30,00 0", "59,90 0"}, Banco("select liquido,compensado from gw_financeiro_contas where excluido=0 and numero_referencia='990301' order by liquido").AsEnumerable.Select(Function(r) CDec(r(0)).ToString("0.00") & " " & r(1).ToString).ToArray)
                       Assert.Equal(10D, CDec(Valor("select saldo from gw_banco where id=@p0", idBanco)))
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_preconciliacao where numero_fechamento=990301")
                       Banco("delete from gw_caixa_detalha where numero_fechamento=990301")
                       Banco("delete from gw_recebimento_mov where numero_abertura=990301")
                       Banco("delete from gw_produto_mov where numero_abertura=990301")
                       Banco("delete from gw_pagamento_caixa where numero_abertura=990301")
                       Banco("delete from gw_controle_repique where numero_abertura=990301")
                       Banco("delete from gw_penduras_pagas where numero_fechamento_pago=990301")
                       Banco("delete from gw_preconciliacao where numero_abertura=990301")
                       Banco("delete from gw_financeiro_livrocaixa where nome_fantasia='DINHEIRO CONC TESTE'")
                       Banco("delete from gw_financeiro_contas where numero_referencia='990301'")
                       Banco("delete from gw_financeiro_conciliacao where numero_fechamento=990301")
                       Banco("delete from gw_formas_recebimento where descricao like '% CONC TESTE'")
                       Banco("delete from gw_banco where id=@p0", idBanco)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The trial balance of the stores checked: the year's accounts by plan, revenues at gross plus surcharge, expenses at
    ''' net, and the accounts left out of it not shown.
    ''' </summary>
    <Fact>
    Public Sub BalanceteSomaReceitasEDespesasDoAno()
        NaTela(Sub()
                   Dim receita = NovaConta("CREDITO", "BALANCETE TESTE", 100, Date.Today)
                   Dim despesa = NovaConta("DEBITO", "BALANCETE TESTE", 40, Date.Today)
                   Dim fora = NovaConta("DEBITO", "BALANCETE TESTE", 7, Date.Today)
                   Banco("update gw_financeiro_contas set plano1='PLANO BALANCETE',acrescimo=10 where id=@p0", receita)
                   Banco("update gw_financeiro_contas set plano1='PLANO BALANCETE' where id in (@p0,@p1)", despesa, fora)
                   Banco("update gw_financeiro_contas set nao_incluir=1 where id=@p0", fora)
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem31", "frm_relatorio_balancete"), frm_relatorio_balancete)
                       CType(tela.grcempresa.DataSource, DataTable).Select("Id=1")(0)("Check") = "1"
                       tela.optanocorrente.Checked = True : tela.optvencimento.Checked = True : tela.optbruto.Checked = True
                       tela.BarLargeButtonItem1.PerformClick()
                       Dim linhas = CType(tela.PivotGridControl1.DataSource, DataTable).AsEnumerable.Where(Function(r) r("Plano1").ToString = "PLANO BALANCETE")
                       Assert.Equal({"Despesas 40", "Receitas 110"}, linhas.Select(Function(r) r("Tipo").ToString & " " & CDbl(r("Valor")).ToString("0")).OrderBy(Function(t) t).ToArray)
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_contas where nome_fantasia='BALANCETE TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The DRE screen builds the statement of the months chosen: every fixed line a month, in the statement's order, and the period's totals.</summary>
    <Fact>
    Public Sub DreMontaAsLinhasDoMes()
        NaTela(Sub()
                   Dim tela = DirectCast(PeloMenu("BarButtonItem32", "frm_financeiro_dre"), frm_financeiro_dre)
                   tela.cboAno.Text = "2001"
                   tela.cboMesInicial.SelectedIndex = 0
                   tela.cboMesFinal.SelectedIndex = 1
                   Mensagens.Clear()
                   tela.btnGerar.PerformClick()
                   Assert.True(tela.pgcDre.DataSource IsNot Nothing, String.Join(" | ", Mensagens))
                   Dim dre = CType(tela.pgcDre.DataSource, DataTable)
                   Assert.Equal({"Janeiro", "Fevereiro", "Total"}, dre.AsEnumerable.Select(Function(r) r("Mês").ToString).Distinct.ToArray)
                   Dim linhas = dre.AsEnumerable.Where(Function(r) r("Mês").ToString = "Janeiro").OrderBy(Function(r) CDbl(r("Contador"))).Select(Function(r) r("Descrição").ToString).ToList
                   Assert.Equal("RECEITA OPERACIONAL BRUTA", linhas.First)
                   Assert.Equal("(=) RESULTADO LÍQUIDO DO EXERCÍCIO", linhas.Last)
                   Assert.Equal(32, linhas.Count)
                   Assert.True(linhas.IndexOf("   (-)Impostos Sobre a Venda") < linhas.IndexOf("(=) RECEITA OPERACIONAL LÍQUIDA"))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>The DRE of two months: each line's Total is the sum of its months (a cash difference in each).</summary>
    <Fact>
    Public Sub DreSomaOsMesesNoTotal()
        NaTela(Sub()
                   Inicia()
                   Banco("insert into gw_financeiro_conciliacao (idloja,data_base,lancamento_resultadofinal,excluido) values (1,'2002-01-10',10,0),(1,'2002-02-10',5,0)")
                   Try
                       Dim tela = DirectCast(PeloMenu("BarButtonItem32", "frm_financeiro_dre"), frm_financeiro_dre)
                       tela.cboAno.Text = "2002" : tela.cboMesInicial.SelectedIndex = 0 : tela.cboMesFinal.SelectedIndex = 1
                       tela.btnGerar.PerformClick()
                       Dim totais = CType(tela.pgcDre.DataSource, DataTable).AsEnumerable.Where(Function(r) r("Mês").ToString = "Total" AndAlso r("Descrição").ToString = "   Diferença de Caixa")
                       Assert.Equal({"15,00"}, totais.Select(Function(r) CDec(r("Valor")).ToString("0.00")).ToArray)
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_conciliacao where idloja=1 and data_base in ('2002-01-10','2002-02-10')")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Bank transfer from the cash book, by an operator whose name holds an apostrophe (JOAO D'AVILA): the amount leaves one bank
    ''' and enters the other, both written to the cash book under the transfer; removing it from the list cancels the transfer and
    ''' its cash book entries.
    ''' </summary>
    <Fact>
    Public Sub TransferenciaEntreBancosGravadaEExcluida()
        NaTela(Sub()
                   Dim idA = NovoBanco("BANCO TRANSF A", 89.9D)
                   Dim idB = NovoBanco("BANCO TRANSF B", 0)
                   Banco("update gw_banco set limite=500 where id=@p0", idA)
                   Dim nome = NomeUsuarioAbertura
                   Try
                       Dim livro = DirectCast(PeloMenu("btnLivroCaixa", "frm_financeiro_livro_caixa"), frm_financeiro_livro_caixa)
                       NomeUsuarioAbertura = "JOAO D'AVILA"
                       Dim lido As String = Nothing, saldoA As Decimal
                       QuandoAbrir(Of frm_financeiro_transferencia)(Sub(d)
                                                                        d.cmbBancoDebito.EditValue = CDbl(idA)
                                                                        d.cmbBancoCredito.EditValue = CDbl(idB)
                                                                        d.txtValor.Text = "40,50"
                                                                        Depois(d, Sub()
                                                                                      Respostas.Enqueue("Yes")
                                                                                      d.btnGravar.PerformClick()
                                                                                      saldoA = CDec(Valor("select saldo from gw_banco where id=@p0", idA))
                                                                                      Dim lista = CType(d.grdControlTransferencia.DataSource, DataTable)
                                                                                      Dim linha = lista.Select("id=" & Valor("select max(id) from gw_financeiro_transferencia where idbancodebito=@p0", idA).ToString)
                                                                                      lido = If(linha.Length = 0, "", linha(0)("Banco Crédito").ToString)
                                                                                      d.grdViewTransferencia.FocusedRowHandle = lista.Rows.IndexOf(linha(0))
                                                                                      Respostas.Enqueue("Yes")
                                                                                      d.btnExcluir.PerformClick()
                                                                                  End Sub)
                                                                    End Sub)
                       Mensagens.Clear()
                       livro.btnTransferencia.PerformClick()
                       Assert.Equal("BANCO TRANSF B", lido)
                       Assert.Equal(2, Mensagens.Where(Function(m) m = "Operação concluída com sucesso!").Count)
                       Dim transf = Banco("select id,valor,saldoatual_debito,excluido from gw_financeiro_transferencia where idbancodebito=@p0", idA)
                       Assert.Equal(1, transf.Rows.Count)
                       Assert.Equal(40.5D, CDec(transf.Rows(0)("valor")))
                       Assert.Equal(459.5D, CDec(transf.Rows(0)("saldoatual_debito")))
                       Assert.Equal(49.4D, saldoA)
                       Assert.Equal(1, CInt(transf.Rows(0)("excluido")))
                       Dim caixa = Banco("select setor_financeiro,id_banco,liquido_conta,excluido,nome_operador from gw_financeiro_livrocaixa where setor_referencia='TRANSFERENCIA' and numero_conta=@p0 order by setor_financeiro", transf.Rows(0)("id"))
                       Assert.Equal({"CREDITO " & idB & " 40,50", "DEBITO " & idA & " 40,50"}, caixa.AsEnumerable.Select(Function(r) r(0).ToString & " " & r(1).ToString & " " & CDec(r(2)).ToString("0.00")).ToArray)
                       Assert.All(caixa.AsEnumerable, Sub(r) Assert.Equal("1 JOAO D'AVILA", r("excluido").ToString & " " & r("nome_operador").ToString))
                       livro.Close()
                   Finally
                       NomeUsuarioAbertura = nome
                       Banco("delete from gw_financeiro_livrocaixa where setor_referencia='TRANSFERENCIA' and numero_conta in (select id from gw_financeiro_transferencia where idbancodebito=@p0)", idA)
                       Banco("delete from gw_financeiro_transferencia where idbancodebito=@p0", idA)
                       Banco("delete from gw_banco where id in (@p0,@p1)", idA, idB)
                   End Try
               End Sub)
    End Sub

    ''' <summary>A transfer to a bank of another company of the owner, removed from the list: the cash book entries of both companies are cancelled.</summary>
    <Fact>
    Public Sub TransferenciaEntreEmpresasExcluidaNasDuas()
        NaTela(Sub()
                   Dim idA = NovoBanco("BANCO TRANSF EMP A", 89.9D)
                   Banco("update gw_banco set limite=500 where id=@p0", idA)
                   Banco("insert into gw_banco (idloja,nome_instituicao,saldo,limite,excluido,bloqueado,desativado) values (2,'BANCO TRANSF EMP B',0,0,0,0,'0')")
                   Dim idB = CLng(Valor("select max(id) from gw_banco where nome_instituicao='BANCO TRANSF EMP B'"))
                   Dim loja2 = LojasEmpresa.Rows.Add()
                   loja2("id") = 2 : loja2("fantasia") = "LOJA TESTE 2"
                   Try
                       Dim livro = DirectCast(PeloMenu("btnLivroCaixa", "frm_financeiro_livro_caixa"), frm_financeiro_livro_caixa)
                       QuandoAbrir(Of frm_financeiro_transferencia)(Sub(d)
                                                                        d.cmbEmpresaCredito.EditValue = 2D
                                                                        d.CarregaBancos(False)
                                                                        d.cmbBancoDebito.EditValue = CDbl(idA)
                                                                        d.cmbBancoCredito.EditValue = CDbl(idB)
                                                                        d.txtValor.Text = "40,50"
                                                                        Depois(d, Sub()
                                                                                      Respostas.Enqueue("Yes")
                                                                                      d.btnGravar.PerformClick()
                                                                                      Dim lista = CType(d.grdControlTransferencia.DataSource, DataTable)
                                                                                      d.grdViewTransferencia.FocusedRowHandle = lista.Rows.IndexOf(lista.Select("id=" & Valor("select max(id) from gw_financeiro_transferencia where idbancodebito=@p0", idA).ToString)(0))
                                                                                      Respostas.Enqueue("Yes")
                                                                                      d.btnExcluir.PerformClick()
                                                                                  End Sub)
                                                                    End Sub)
                       Mensagens.Clear()
                       livro.btnTransferencia.PerformClick()
                       Assert.Equal(2, Mensagens.Where(Function(m) m = "Operação concluída com sucesso!").Count)
                       Dim caixa = Banco("select idloja,excluido from gw_financeiro_livrocaixa where setor_referencia='TRANSFERENCIA' and numero_conta in (select id from gw_financeiro_transferencia where idbancodebito=@p0) order by idloja", idA)
                       Assert.Equal({"1 1", "2 1"}, caixa.AsEnumerable.Select(Function(r) r(0).ToString & " " & r(1).ToString).ToArray)
                       livro.Close()
                   Finally
                       LojasEmpresa.Rows.Remove(loja2)
                       Banco("delete from gw_financeiro_livrocaixa where setor_referencia='TRANSFERENCIA' and numero_conta in (select id from gw_financeiro_transferencia where idbancodebito=@p0)", idA)
                       Banco("delete from gw_financeiro_transferencia where idbancodebito=@p0", idA)
                       Banco("delete from gw_banco where id in (@p0,@p1)", idA, idB)
                   End Try
               End Sub)
    End Sub

    ''' <summary>Editing the accounts checked on the list: the values and due date typed are written to each of them.</summary>
    <Fact>
    Public Sub AlteracaoDeContasGravaValorEVencimento()
        NaTela(Sub()
                   Dim conta = NovaConta("DEBITO", "CONTA EDITA TESTE", 10, Date.Today)
                   Try
                       Dim tela = ContasProcuradas("CONTA EDITA TESTE")
                       CType(tela.grdControlContas.DataSource, DataTable).Rows(0)("Check") = "1"
                       QuandoAbrir(Of frm_financeiro_edita_contas)(Sub(d)
                                                                       d.txtValorBruto.Text = "30"
                                                                       d.txtDesconto.Text = "5"
                                                                       d.txtDataVencimento.Text = Date.Today.AddDays(9).ToString("dd/MM/yyyy")
                                                                       Depois(d, Sub() d.btnGravar.PerformClick())
                                                                   End Sub)
                       Mensagens.Clear()
                       tela.btnAlterarContas.PerformClick()
                       Assert.Contains("Operação concluída com sucesso!", Mensagens)
                       Dim linha = Banco("select valor_bruto,liquido,data_vencimento from gw_financeiro_contas where id=@p0", conta).Rows(0)
                       Assert.Equal({30D, 25D}, {CDec(linha("valor_bruto")), CDec(linha("liquido"))})
                       Assert.Equal(Date.Today.AddDays(9), CDate(linha("data_vencimento")))
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_contas where id=@p0", conta)
                   End Try
               End Sub)
    End Sub

    ''' <summary>Scheduled accounts: the account shown is repeated for the months asked, each due a month after the last.</summary>
    <Fact>
    Public Sub ContasProgramadasGeramUmaContaPorMes()
        NaTela(Sub()
                   Dim conta = NovaConta("DEBITO", "CONTA PROGRAMADA TESTE", 20, Date.Today)
                   Try
                       Dim tela = ContasProcuradas("CONTA PROGRAMADA TESTE")
                       tela.grdViewContas.FocusedRowHandle = 0
                       tela.CarregaNumeroControle()
                       Assert.Equal(conta.ToString, tela.lblNumeroControle.Text)
                       Dim linhas = 0
                       QuandoAbrir(Of frm_financeiro_contas_programadas)(Sub(d)
                                                                             d.txtQtd.Text = "3"
                                                                             Depois(d, Sub()
                                                                                           d.btnGerarConta.PerformClick()
                                                                                           linhas = d.grdViewContas.RowCount
                                                                                           Respostas.Enqueue("Yes")
                                                                                           d.btnGerar.PerformClick()
                                                                                       End Sub)
                                                                         End Sub)
                       tela.btnContaProgramada.PerformClick()
                       Assert.Equal(3, linhas)
                       Dim geradas = Banco("select liquido,data_vencimento from gw_financeiro_contas where excluido=0 and nome_fantasia='CONTA PROGRAMADA TESTE' and id<>@p0 order by data_vencimento", conta)
                       Assert.Equal({1, 2, 3}.Select(Function(m) Date.Today.AddMonths(m)).ToArray, geradas.AsEnumerable.Select(Function(r) CDate(r("data_vencimento"))).ToArray)
                       Assert.All(geradas.AsEnumerable, Sub(r) Assert.Equal(20D, CDec(r("liquido"))))
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_contas where nome_fantasia='CONTA PROGRAMADA TESTE'")
                   End Try
               End Sub)
    End Sub

    ''' <summary>A customer and a stock product of the quotations' tests.</summary>
    Private Shared Sub ClienteEProduto()
        Inicia()
        Banco("delete from gw_clientes where id=990101")
        Banco("delete from gw_produto where codigo=990102")
        Banco("insert into gw_clientes (id,idloja,nome,sobrenome,consumidor_final,aceitar_negativo,desativado,excluido) values (990101,1,'CLIENTE TESTE ORC','CLIENTE TESTE ORC LTDA',1,'0','0',0)")
        Banco("insert into gw_produto (idloja,codigo,descricao,und_venda,und_compra,valor_venda,preco_compra,fator_conversao,gw_bilheteiro,gw_checkout,gw_ecommerce,gw_modulo_gerencial,gw_nfe,produto_motado,excluido) " &
              "values (1,990102,'PRODUTO TESTE ORC','UN','UN',10,6,1,'0','0','0','0','0','0',0)")
    End Sub

    ''' <summary>
    ''' Quotation: the first product line saved gives the quotation its number, with the line's values, and locks the
    ''' customer; the same product saved again rewrites its line.
    ''' </summary>
    <Fact>
    Public Sub OrcamentoGravaALinhaENumera()
        NaTela(Sub()
                   ClienteEProduto()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnGerarOrcamento", "frm_orcamento"), frm_orcamento)
                       tela.txtCodigoCliente.Text = "990101"
                       Assert.Equal("CLIENTE TESTE ORC", tela.lblFantasia.Text)
                       tela.txtCodigoProduto.Text = "990102"
                       tela.ConsultaProduto()
                       Assert.Equal("PRODUTO TESTE ORC", tela.lblDescricao.Text)
                       tela.txtQtd.Text = "3"
                       tela.btnSalvaProdutoLista.PerformClick()
                       Dim numero = tela.lblNumeroOrcamento.Text
                       Assert.True(IsNumeric(numero), String.Join(" | ", Mensagens))
                       Assert.False(tela.txtCodigoCliente.Enabled)
                       Dim linha = Banco("select qtd,subtotal,total_produto,codigo_cliente,fantasia from gw_orcamento where excluido=0 and numero_orcamento=@p0", numero)
                       Assert.Equal(1, linha.Rows.Count)
                       Assert.Equal(30D, CDec(linha.Rows(0)("subtotal")))
                       Assert.Equal("CLIENTE TESTE ORC", linha.Rows(0)("fantasia").ToString)
                       Assert.Equal(1, tela.grdViewProdutos.RowCount)
                       tela.txtCodigoProduto.Text = "990102"
                       tela.ConsultaProduto()
                       tela.txtQtd.Text = "5"
                       tela.btnSalvaProdutoLista.PerformClick()
                       Assert.Equal(5D, CDec(Valor("select sum(qtd) from gw_orcamento where excluido=0 and numero_orcamento=@p0", numero)))
                       tela.Close()
                   Finally
                       Banco("delete from gw_orcamento where codigo_cliente=990101")
                       Banco("delete from gw_clientes where id=990101")
                       Banco("delete from gw_produto where codigo=990102")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Quotation of a product with IPI whose fiscal group has no rule for the customer's state: the line is quoted
    ''' without IPI, its total the subtotal.
    ''' </summary>
    <Fact>
    Public Sub OrcamentoSemGrupoFiscalDoEstadoNaoCobraIpi()
        NaTela(Sub()
                   ClienteEProduto()
                   Banco("update gw_clientes set uf='SP' where id=990101")
                   Banco("update gw_produto set grupo_fiscal_nfe='GRUPO TESTE SEM REGRA',aliquota_ipi=10 where codigo=990102")
                   Try
                       Dim tela = DirectCast(PeloMenu("btnGerarOrcamento", "frm_orcamento"), frm_orcamento)
                       tela.txtCodigoCliente.Text = "990101"
                       Assert.Equal("SP", tela.lblUfCliente.Text)
                       tela.txtCodigoProduto.Text = "990102"
                       tela.ConsultaProduto()
                       tela.txtQtd.Text = "3"
                       Assert.Equal("30,00", tela.lblSubtotal.Text)
                       Assert.Equal("0,00", tela.lblValorIpi.Text)
                       Assert.Equal("30,00", tela.lblTotal.Text)
                       tela.Close()
                   Finally
                       Banco("delete from gw_orcamento where codigo_cliente=990101")
                       Banco("delete from gw_clientes where id=990101")
                       Banco("delete from gw_produto where codigo=990102")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Quotation finished with a later competence date, confirmed in the prompt: the quotation keeps that date.
    ''' </summary>
    <Fact>
    Public Sub OrcamentoFinalizadoComDataDeCompetenciaConfirmada()
        NaTela(Sub()
                   ClienteEProduto()
                   Dim dia = Date.Today.AddDays(3)
                   Try
                       Dim tela = DirectCast(PeloMenu("btnGerarOrcamento", "frm_orcamento"), frm_orcamento)
                       tela.txtCodigoCliente.Text = "990101"
                       tela.txtCodigoProduto.Text = "990102"
                       tela.ConsultaProduto()
                       tela.txtQtd.Text = "3"
                       tela.btnSalvaProdutoLista.PerformClick()
                       Dim numero = tela.lblNumeroOrcamento.Text
                       Banco("insert into gw_financeiro_prelancamento (idloja,numero_orcamento,descricao_especie,tipo_especie,liquido,vencimento) select 1,@p0,'DINHEIRO','ESPECIE',sum(total_geral),curdate() from gw_orcamento where excluido=0 and numero_orcamento=@p0", numero)
                       tela.dtpDataCompetencia.EditValue = dia
                       tela.dtpEntrega.EditValue = dia
                       Mensagens.Clear()
                       tela.FinalizarOrcamento()
                       Assert.Contains("Operação concluída com sucesso!", Mensagens)
                       Assert.Equal(dia, CDate(Valor("select max(data_base) from gw_orcamento where numero_orcamento=@p0", numero)).Date)
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_prelancamento where numero_orcamento in (select numero_orcamento from gw_orcamento where codigo_cliente=990101)")
                       Banco("delete from gw_orcamento where codigo_cliente=990101")
                       Banco("delete from gw_clientes where id=990101")
                       Banco("delete from gw_produto where codigo=990102")
                   End Try
               End Sub)
    End Sub

    ''' <summary>A finished quotation of the customer of the tests, with its number.</summary>
    Private Shared Function OrcamentoFinalizado() As Long
        ClienteEProduto()
        Dim numero = 990103L
        Banco("delete from gw_orcamento where numero_orcamento=@p0", numero)
        Banco("insert into gw_orcamento (idloja,numero_orcamento,codigo_cliente,fantasia,codigo_produto,descricao,qtd,subtotal,total_produto,total_geral,data_orcamento,data_vencimento,data_base,previsao_entrega,dias_vencimento,codigo_vendedor,nome_vendedor,dia_vencimento_gw,servico_softwaregw,finalizado,orcamento_finalizado,excluido) " &
              "values (1,@p0,990101,'CLIENTE TESTE ORC',990102,'PRODUTO TESTE ORC',2,20,20,20,curdate(),curdate(),curdate(),curdate(),'7',0,'','10','0',1,0,0)", numero)
        Return numero
    End Function

    ''' <summary>
    ''' A quotation's revenues and expenses: the finished quotation is loaded, a revenue and an expense are saved as its
    ''' accounts and listed; an expense is removed; a paid one is not.
    ''' </summary>
    <Fact>
    Public Sub OrcamentoReceitaEDespesaGravadasEExcluidas()
        NaTela(Sub()
                   Dim numero = OrcamentoFinalizado()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnLancamentoReceitaDespesa", "frm_orcamento_receita_despesa"), frm_orcamento_receita_despesa)
                       tela.txtNumeroOrcamento.Text = numero.ToString
                       tela.ConsultaOrcamento()
                       Assert.Equal("CLIENTE TESTE ORC", tela.lblCliente.Text)
                       For Each lancamento In {({"0", "80"}), ({"1", "15"})}
                           tela.optSetorFinanceiro.SelectedIndex = CInt(lancamento(0))
                           tela.SetorCadastroConta = SetorCadastro.CLIENTES
                           tela.txtCodigoCredorDevedor.Text = "990101"
                           Assert.Equal("CLIENTE TESTE ORC", tela.lblFantasia.Text)
                           tela.txtPlano1.Text = "ORCAMENTO" : tela.lblPlano2.Text = "TESTE"
                           tela.txtFormaPagamento.Text = "DINHEIRO" : tela.lblEspecie.Text = "ESPECIE"
                           tela.txtValor.Text = lancamento(1)
                           tela.btnGravar.PerformClick()
                       Next
                       Dim contas = Banco("select id,setor_financeiro,liquido from gw_financeiro_contas where excluido=0 and setor_referencia='ORCAMENTOS' and numero_referencia=@p0 order by id", numero.ToString)
                       Assert.Equal({"CREDITO", "DEBITO"}, contas.AsEnumerable.Select(Function(r) r("setor_financeiro").ToString).ToArray)
                       Assert.Equal(2, tela.grdViewContas.RowCount)
                       Dim lista = CType(tela.grdControlContas.DataSource, DataTable)
                       Banco("update gw_financeiro_contas set compensado=1 where id=@p0", contas.Rows(0)("id"))
                       tela.CarregaContas()
                       lista = CType(tela.grdControlContas.DataSource, DataTable)
                       For Each id In {contas.Rows(0)("id"), contas.Rows(1)("id")}
                           tela.grdViewContas.FocusedRowHandle = lista.Rows.IndexOf(lista.Select("id=" & id.ToString)(0))
                           Mensagens.Clear() : Respostas.Enqueue("Yes")
                           tela.btnExcluir.PerformClick()
                       Next
                       Assert.Equal(1, CInt(Valor("select count(*) from gw_financeiro_contas where excluido=0 and setor_referencia='ORCAMENTOS' and numero_referencia=@p0", numero.ToString)))
                       Assert.Equal(1, CInt(Valor("select excluido from gw_financeiro_contas where id=@p0", contas.Rows(1)("id"))))
                       tela.Close()
                   Finally
                       Banco("delete from gw_financeiro_contas where setor_referencia='ORCAMENTOS' and numero_referencia=@p0", numero.ToString)
                       Banco("delete from gw_orcamento where numero_orcamento=@p0", numero)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Quotation transfer: a pending launch is removed with all its products; the quotation focused in the summary is
    ''' finished, it and its transfers leaving the launch lists.
    ''' </summary>
    <Fact>
    Public Sub TransferenciaExcluiLancamentoEFinalizaOrcamento()
        NaTela(Sub()
                   Dim numero = OrcamentoFinalizado()
                   Banco("insert into gw_orcamento_transferencia (idloja,numero_orcamento,numero_lancamento,codigo_produto,descricao_produto,operacao,cliente_fantasia,data_orcamento,data_operacao,finalizado,lancamento_finalizado,excluido) " &
                         "values (1,@p0,1,990102,'PRODUTO TESTE ORC','ENTRADA','CLIENTE TESTE ORC',curdate(),curdate(),0,0,0),(1,@p0,2,990102,'PRODUTO TESTE ORC','ENTRADA','CLIENTE TESTE ORC',curdate(),curdate(),1,0,0)", numero)
                   Try
                       Dim tela = DirectCast(PeloMenu("btnOrcamentoTransferencia", "frm_orcamento_transferencia"), frm_orcamento_transferencia)
                       Dim pendentes = CType(tela.grdControlOrcamentoPendente.DataSource, DataTable)
                       tela.grdViewOrcamentoPendente.FocusedRowHandle = pendentes.Rows.IndexOf(pendentes.Select("numero_orcamento=" & numero)(0))
                       tela.CarregarOrcamentoPendenteProdutos()
                       Respostas.Enqueue("Yes")
                       tela.btnExcluirLancamento.PerformClick()
                       Assert.Equal(1, CInt(Valor("select excluido from gw_orcamento_transferencia where numero_orcamento=@p0 and numero_lancamento=1", numero)))

                       Dim resumo = CType(tela.grdControlOrcamentoResumo.DataSource, DataTable)
                       tela.grdViewOrcamentoResumo.FocusedRowHandle = resumo.Rows.IndexOf(resumo.Select("numero_orcamento=" & numero)(0))
                       Mensagens.Clear() : Respostas.Enqueue("Yes")
                       tela.btnFinalizarOrcamento.PerformClick()
                       Assert.Contains("Operação concluída com sucesso!", Mensagens)
                       Assert.Equal(1, CInt(Valor("select orcamento_finalizado from gw_orcamento where numero_orcamento=@p0", numero)))
                       Assert.Equal(1, CInt(Valor("select lancamento_finalizado from gw_orcamento_transferencia where numero_orcamento=@p0 and numero_lancamento=2", numero)))
                       tela.Close()
                   Finally
                       Banco("delete from gw_orcamento_transferencia where numero_orcamento=@p0", numero)
                       Banco("delete from gw_orcamento where numero_orcamento=@p0", numero)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Quotation transfer typed on the Lançamento page: the quotation, the operation's date and the store's stock sector in
    ''' their boxes (the page scrolled to those past its right edge), the product and quantity; the line is saved with that
    ''' date and sector.
    ''' </summary>
    <Fact>
    Public Sub TransferenciaLancadaComDataESetor()
        NaTela(Sub()
                   Dim numero = OrcamentoFinalizado()
                   Dim dia = Date.Today.AddDays(-1)
                   Banco("insert into gw_orcamento_estoque (idloja,numero_orcamento,descricao,excluido) values (1,@p0,'ESTOQUE ORC TESTE',0)", numero)
                   Banco("insert into gw_historico_estoque (idloja,codigo_produto,setor_estoque,data,estoque_fator_venda_atual,estoque_fator_compra_atual) values (1,990102,'ESTOQUE CENTRAL',@p0,10,10)", dia.AddDays(-1))
                   Try
                       Dim tela = DirectCast(PeloMenu("btnOrcamentoTransferencia", "frm_orcamento_transferencia"), frm_orcamento_transferencia)
                       tela.tabcontrol.SelectedTabPage = tela.abaLancamento
                       Digita(tela.txtNumeroOrcamento, numero.ToString)
                       tela.CarregaDadosOrcamentoForm()
                       Digita(tela.dtpDataOperacao, dia.ToString("dd/MM/yyyy"))
                       Digita(tela.txtCodigoEmpresa, "1")
                       Digita(tela.txtSetorEstoque, "ESTOQUE CENTRAL")
                       Digita(tela.txtCodigoProduto, "990102")
                       tela.ConsultaProdutoCadadstro()
                       Digita(tela.txtQtdVenda, "2")
                       Mensagens.Clear()
                       Assert.True(tela.GravaProduto(), String.Join(" | ", Mensagens))
                       Dim linha = Banco("select data_operacao,setor_estoque,qtd_venda_total from gw_orcamento_transferencia where excluido=0 and numero_orcamento=@p0", numero).Rows
                       Assert.Equal(1, linha.Count)
                       Assert.Equal({dia, CObj("ESTOQUE CENTRAL"), CObj(2D)}, {CDate(linha(0)(0)).Date, linha(0)(1), CDec(linha(0)(2))})
                       tela.Close()
                   Finally
                       Banco("delete from gw_orcamento_transferencia where numero_orcamento=@p0", numero)
                       Banco("delete from gw_historico_estoque where codigo_produto=990102")
                       Banco("delete from gw_orcamento_estoque where numero_orcamento=@p0", numero)
                       Banco("delete from gw_orcamento where numero_orcamento=@p0", numero)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The quotation's own stocks, from the transfer screen: a stock typed is saved for the quotation and offered in the
    ''' transfer's stock list; one picked from the list is removed.
    ''' </summary>
    <Fact>
    Public Sub EstoqueDoOrcamentoGravadoEExcluido()
        NaTela(Sub()
                   Dim numero = OrcamentoFinalizado()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnOrcamentoTransferencia", "frm_orcamento_transferencia"), frm_orcamento_transferencia)
                       tela.txtNumeroOrcamento.Text = numero.ToString
                       tela.CarregaDadosOrcamentoForm()
                       Assert.Equal("CLIENTE TESTE ORC", tela.lblFantasia.Text)
                       Dim listados = -1
                       QuandoAbrir(Of frm_orcamento_estoque)(Sub(d)
                                                                 d.txtDescricao.Text = "ESTOQUE ORC TESTE"
                                                                 Depois(d, Sub() d.btnSalva.PerformClick())
                                                             End Sub)
                       tela.btnCadastroEstoque.PerformClick()
                       Assert.Equal(1, CInt(Valor("select count(*) from gw_orcamento_estoque where excluido=0 and idloja=1 and numero_orcamento=@p0 and descricao='ESTOQUE ORC TESTE'", numero)))
                       Assert.Contains("ESTOQUE ORC TESTE", tela.cmbSubEstoque.Properties.Items.Cast(Of Object).Select(Function(i) i.ToString))
                       QuandoAbrir(Of frm_orcamento_estoque)(Sub(d)
                                                                 listados = d.grdViewEstoque.RowCount
                                                                 d.grdViewEstoque.FocusedRowHandle = 0
                                                                 d.CarregaDescricaoCampo()
                                                                 Depois(d, Sub()
                                                                               Respostas.Enqueue("Yes")
                                                                               d.btnExcluir.PerformClick()
                                                                           End Sub)
                                                             End Sub)
                       tela.btnCadastroEstoque.PerformClick()
                       Assert.Equal(1, listados)
                       Assert.Equal(0, CInt(Valor("select count(*) from gw_orcamento_estoque where excluido=0 and numero_orcamento=@p0", numero)))
                       tela.Close()
                   Finally
                       Banco("delete from gw_orcamento_estoque where numero_orcamento=@p0", numero)
                       Banco("delete from gw_orcamento where numero_orcamento=@p0", numero)
                       Banco("delete from gw_clientes where id=990101")
                       Banco("delete from gw_produto where codigo=990102")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The quotation summary's accounts printout: by plan with each plan's sum and the total; "grouped" hides the
    ''' accounts and leaves the sums.
    ''' </summary>
    <Fact>
    Public Sub ContasDoResumoDoOrcamentoSomamPorPlano()
        NaTela(Sub()
                   Inicia()
                   Dim contas As New DataTable
                   For Each c In {"id", "nome_fantasia", "plano1", "plano2"}
                       contas.Columns.Add(c)
                   Next
                   contas.Columns.Add("data_vencimento", GetType(Date))
                   contas.Columns.Add("liquido", GetType(Decimal))
                   contas.Rows.Add("1", "CLIENTE A", "RECEITAS", "VENDAS", Date.Today, 50D)
                   contas.Rows.Add("2", "CLIENTE B", "RECEITAS", "VENDAS", Date.Today, 30D)
                   contas.Rows.Add("3", "CLIENTE C", "RECEITAS", "SERVICOS", Date.Today, 15D)
                   Dim rpt As New rpt_orcamento_contas_receitas With {.DataSource = contas}
                   rpt.Detail.Visible = False
                   Dim pdf As New IO.MemoryStream
                   rpt.ExportToPdf(pdf)
                   Dim texto = Text.Encoding.GetEncoding(1252).GetString(pdf.ToArray)
                   For Each esperado In {"(Plano: SERVICOS) Tj", "(15,00) Tj", "(Plano: VENDAS) Tj", "(80,00) Tj", "(95,00) Tj"}
                       Assert.Contains(esperado, texto)
                   Next
                   Assert.DoesNotContain("(CLIENTE A) Tj", texto)
               End Sub)
    End Sub

    ''' <summary>The monthly billing's postponement refuses a due date already past and changes nothing.</summary>
    <Fact>
    Public Sub AdiarCobrancaRecusaDataPassada()
        NaTela(Sub()
                   Inicia()
                   Dim manutencao As New GwOffice.Models.gw_sistema_manutencao With {.codigo_cliente = 7, .fantasia = "CLIENTE MENSAL", .data_vencimento = Date.Today}
                   Dim tela As New frm_financeiro_adiar_cobranca With {.lstManutencao = New List(Of GwOffice.Models.gw_sistema_manutencao) From {manutencao}}
                   tela.Show()
                   Assert.Equal(1, tela.grdViewManutencao.RowCount)
                   tela.dtpNovaData.EditValue = Date.Today.AddDays(-1)
                   Mensagens.Clear()
                   tela.btnGravar.PerformClick()
                   Assert.Contains("Data de vencimento inválida,operação cancelada!", Mensagens)
                   Assert.Equal(Date.Today, manutencao.data_vencimento)
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>Commission tables: a fixed table is listed in %, opened again from its row with its values and saved again unchanged.</summary>
    <Fact>
    Public Sub ComissaoFixaListadaReabertaEGravadaIgual()
        NaComissao("COMISSAO FIXA TESTE", Sub(tela)
                                              Digita(tela.txtDiaPagamento, "10") : Digita(tela.txtProduto, "2,75") : Digita(tela.txtServico, "1,25")
                                              GravaComissao(tela)
                                              Dim linha = ClicaComissao(tela, "COMISSAO FIXA TESTE")
                                              Assert.Equal({"2,75 %", "1,25 %"}, {"Produto %", "Serviço %"}.Select(Function(c) tela.grdViewLista.GetRowCellDisplayText(linha, tela.grdViewLista.Columns(c))))
                                              Assert.Equal({"10", "2,75", "1,25"}, {tela.txtDiaPagamento.Text, tela.txtProduto.Text, tela.txtServico.Text})
                                              GravaComissao(tela)
                                              Dim gravada = Banco("select dia_pagamento,comissao_produto,comissao_servico from gw_orcamento_cadcomissao where excluido=0 and descricao='COMISSAO FIXA TESTE'")
                                              Assert.Equal({10D, 2.75D, 1.25D}, gravada.Rows(0).ItemArray.Select(Function(v) CDec(v)))
                                          End Sub)
    End Sub

    ''' <summary>Commission tables: a variable table takes two sales bands typed in its boxes, lists them, and one is removed.</summary>
    <Fact>
    Public Sub ComissaoVariavelListaEExcluiFaixas()
        NaComissao("COMISSAO VARIAVEL TESTE", Sub(tela)
                                                  Digita(tela.cboTipo, "Variável")
                                                  For Each faixa In {New String() {"0,00", "1.000,00", "1,00"}, New String() {"1.000,01", "5.000,00", "2,00"}}
                                                      Digita(tela.txtValorInicial, faixa(0)) : Digita(tela.txtValorFinal, faixa(1)) : Digita(tela.txtProduto, faixa(2))
                                                      GravaComissao(tela)
                                                      ClicaComissao(tela, "COMISSAO VARIAVEL TESTE")
                                                  Next
                                                  Dim faixas = Function() CType(tela.grdControlFaixas.DataSource, DataTable).AsEnumerable().Select(Function(r) CDec(r("Valor Inicial")) & "-" & CDec(r("Valor Final")))
                                                  Assert.Equal({"0-1000", "1000,01-5000"}, faixas())
                                                  tela.grdViewFaixas.FocusedRowHandle = 1
                                                  tela.btnExcluirFaixa.PerformClick()
                                                  Assert.Equal({"0-1000"}, faixas())
                                                  Assert.Equal(1, Banco("select id from gw_orcamento_cadcomissaovariavel where excluido=0 and numero_comissao=@p0", tela.txtCodigo.Text).Rows.Count)
                                              End Sub)
    End Sub

    ''' <summary>Opens the commission tables screen from the menu, types the table's title and runs the job on it; the table and its bands are removed after.</summary>
    Private Shared Sub NaComissao(titulo As String, job As Action(Of frm_orcamento_cadastro_comissao))
        NaTela(Sub()
                   Try
                       Dim tela = DirectCast(PeloMenu("btnCadastroComissaoOrcamento", "frm_orcamento_cadastro_comissao"), frm_orcamento_cadastro_comissao)
                       Digita(tela.txtTitulo, titulo)
                       job(tela)
                       tela.Close()
                   Finally
                       Banco("delete from gw_orcamento_cadcomissaovariavel where numero_comissao in (select id from gw_orcamento_cadcomissao where descricao=@p0)", titulo)
                       Banco("delete from gw_orcamento_cadcomissao where descricao=@p0", titulo)
                   End Try
               End Sub)
    End Sub

    Private Shared Sub GravaComissao(tela As frm_orcamento_cadastro_comissao)
        Mensagens.Clear() : Respostas.Enqueue("No")
        tela.btnGravar.PerformClick()
        Espera()
        Assert.Contains("Operação realizada com sucesso.", Mensagens)
    End Sub

    ''' <summary>Clicks the commission table's row on the list as the operator does; answers the row.</summary>
    Private Shared Function ClicaComissao(tela As frm_orcamento_cadastro_comissao, titulo As String) As Integer
        Dim lista = CType(tela.grdControlLista.DataSource, DataTable)
        tela.grdViewLista.FocusedRowHandle = lista.Rows.IndexOf(lista.Select("[Título]='" & titulo & "'")(0))
        Chama(tela.grdControlLista, "OnClick", EventArgs.Empty)
        Return tela.grdViewLista.FocusedRowHandle
    End Function

End Class
