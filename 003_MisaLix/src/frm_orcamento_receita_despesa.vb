''' <summary>
''' The revenues and expenses of a finished quotation: accounts (gw_financeiro_contas) referenced to the
''' quotation number under ORCAMENTOS, credit for a revenue and debit for an expense, listed below.
''' </summary>
Public Class frm_orcamento_receita_despesa
    ''' <summary>The register the creditor/debtor code refers to, set by the register search.</summary>
    Public SetorCadastroConta As SetorCadastro = SetorCadastro.FORNECEDORES
    Dim razaoCredorDevedor As String = ""

    Public Sub NovoForm()
        Try
            txtNumeroOrcamento.Text = ""
            lblCliente.Text = ""
            grdControlContas.DataSource = Nothing
            NovoLancamento()
            txtNumeroOrcamento.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub NovoLancamento()
        txtCodigoCredorDevedor.Text = ""
        lblFantasia.Text = ""
        razaoCredorDevedor = ""
        txtPlano1.Text = ""
        lblPlano2.Text = ""
        lblPlano3.Text = ""
        lblPlano4.Text = ""
        txtFormaPagamento.Text = ""
        lblEspecie.Text = ""
        txtCodigoBanco.Text = ""
        lblNomeBanco.Text = ""
        txtValor.Text = ""
        txtDataVencimento.EditValue = Date.Today
        txtObs.Text = ""
    End Sub

    Public Sub AbreConsultaOrcamento()
        ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.ORCAMENTOS_TRANSFERENCIA_PRODUTO
        ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.ORCAMENTO_RECEITA_DESPESA
        frm_procura_geral_novo.ShowDialog()
        txtNumeroOrcamento.Focus()
    End Sub

    ''' <summary>
    ''' Loads the quotation typed: its customer and its accounts; an unknown or unfinished quotation clears them.
    ''' </summary>
    Public Sub ConsultaOrcamento()
        Try
            lblCliente.Text = ""
            grdControlContas.DataSource = Nothing
            If Not IsNumeric(txtNumeroOrcamento.Text) Then Exit Sub
            Dim orcamento As New cls_orcamento With {.IdLojaCadastro = Idloja, .NumeroOrcamento = txtNumeroOrcamento.Text}
            If Not orcamento.CarregaVariaveisOrcamento(True) Then
                MsgBox("Orçamento não encontrado ou não finalizado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            lblCliente.Text = orcamento.Cliente.NomeFantasia
            CarregaContas()
            txtCodigoCredorDevedor.Select()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' The quotation's revenues and expenses, both sectors in one list.
    ''' </summary>
    Public Sub CarregaContas()
        Dim financeiro As New cls_financeiro_contas
        financeiro.DadosGerais.IdLojaCadastro = Idloja
        financeiro.DadosGerais.NumeroReferencia = txtNumeroOrcamento.Text
        financeiro.DadosGerais.SetorReferencia = SetorReferenciaConta.ORCAMENTOS
        financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO
        Dim contas As DataTable = financeiro.CarregaContasPeloSetorReferencia(False)
        financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO
        contas.Merge(financeiro.CarregaContasPeloSetorReferencia(False))
        grdControlContas.DataSource = contas.DefaultView.ToTable(False, "id", "setor_financeiro", "nome_fantasia", "plano2", "forma_pagamento", "data_vencimento", "liquido", "compensado", "obs")
        grdViewContas.BestFitColumns()
    End Sub

    Private Sub AbreConsultaCadastro()
        FormConsultaPadrao = "ORCAMENTO LANCAMENTO DE CONTAS"
        frm_consulta_padrao.ShowDialog()
        txtCodigoCredorDevedor.Focus()
    End Sub

    Private Sub AbreConsultaPlanoConta()
        FormChamadaPlanoConta = If(optSetorFinanceiro.SelectedIndex = 0, "gw_planoreceita", "gw_planodespesa")
        FormSelecionaPlanoConta = "ORCAMENTO LANCAMENTO DE CONTAS"
        frm_seleciona_plano_conta.ShowDialog()
        FormChamadaPlanoConta = ""
        txtFormaPagamento.Select()
    End Sub

    Private Sub AbreFormasPagamento()
        FormularioSolicitadoPadrao = "ORCAMENTO LANCAMENTO CONTAS"
        frm_selecao_formas_recebimento.ShowDialog()
        txtCodigoBanco.Select()
    End Sub

    Private Sub AbreformBanco()
        FormularioSolicitadoPadrao = "ORCAMENTO LANCAMENTO DE CONTA"
        frm_selecao_banco.ShowDialog()
        txtValor.Select()
    End Sub

    ''' <summary>
    ''' The name and, for the chosen sector (revenue or expense), the plans of the code typed in the register
    ''' SetorCadastroConta names.
    ''' </summary>
    Public Sub ConsultaCredorDevedor()
        Try
            Dim receita As Boolean = optSetorFinanceiro.SelectedIndex = 0
            Dim dados() As String = {"", "", "", "", "", ""}
            If IsNumeric(txtCodigoCredorDevedor.Text) Then
                Select Case SetorCadastroConta
                    Case SetorCadastro.FORNECEDORES
                        Dim fornecedor As DataTable = New cls_cadastro_fornecedor().ConsultaFornecedorCampoTabelaEspecifica("CODIGO", txtCodigoCredorDevedor.Text)
                        If fornecedor.Rows.Count > 0 Then
                            With fornecedor.Rows(0)
                                dados = {.Item("fantasia").ToString, .Item("razao").ToString, .Item("plano1").ToString, .Item("plano2").ToString, .Item("plano3").ToString, .Item("plano4").ToString}
                            End With
                        End If
                    Case SetorCadastro.CLIENTES
                        Dim cliente As New cls_cadastro_cliente With {.idLojaCadastro = Idloja, .Codigo = txtCodigoCredorDevedor.Text}
                        If cliente.CarregaInformacoesClientes(False) Then
                            dados = If(receita, {cliente.NomeFantasia, cliente.RazaoEmpresa, cliente.Plano1Receitas, cliente.Plano2Receitas, cliente.Plano3Receitas, cliente.Plano4Receitas},
                                                {cliente.NomeFantasia, cliente.RazaoEmpresa, cliente.Plano1Despesas, cliente.Plano2Despesas, cliente.Plano3Despesas, cliente.Plano4Despesas})
                        End If
                    Case SetorCadastro.FUNCIONARIOS
                        Dim funcionario As New cls_cadastro_operadores With {.IdLojaCadastro = Idloja, .CodigoOperador = txtCodigoCredorDevedor.Text}
                        If funcionario.CarregaInformacoesVeriavel Then
                            dados = If(receita, {funcionario.NomeOperador, funcionario.Sobrenome, "", "", "", ""},
                                                {funcionario.NomeOperador, funcionario.Sobrenome, funcionario.Plano1Despesa, funcionario.Plano2Despesa, funcionario.Plano3Despesa, funcionario.Plano4Despesa})
                        End If
                    Case SetorCadastro.RECEBIMENTOS
                        Dim recebimento As New cls_cadastro_formas_recebimento With {.IdLojaCadastro = Idloja, .IdFormaRecebimento = txtCodigoCredorDevedor.Text}
                        If recebimento.CarregaVariaveisFormaRecebimento(False) Then
                            dados = If(receita, {recebimento.DescricaoFormaRecebimento, recebimento.TipoFormaRecebimento, recebimento.Plano1, recebimento.Plano2, recebimento.Plano3, recebimento.Plano4},
                                                {recebimento.DescricaoFormaRecebimento, recebimento.TipoFormaRecebimento, "", "", "", ""})
                        End If
                End Select
            End If
            lblFantasia.Text = dados(0)
            razaoCredorDevedor = dados(1)
            txtPlano1.Text = dados(2)
            lblPlano2.Text = dados(3)
            lblPlano3.Text = dados(4)
            lblPlano4.Text = dados(5)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub ConsultaBanco()
        Try
            lblNomeBanco.Text = New cls_cadastro_bancos With {.IdLojaCadastro = Idloja}.ObterNomeInstituicao(txtCodigoBanco.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the entry as an account of the quotation: credit for a revenue, debit for an expense.
    ''' </summary>
    Public Sub GravaLancamento()
        Try
            If lblCliente.Text = "" Then
                MsgBox("Necessário informar o orçamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNumeroOrcamento.Select()
                Exit Sub
            End If
            If txtPlano1.Text = "" Then
                MsgBox("Necessário informar o plano de conta,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtPlano1.Select()
                Exit Sub
            End If
            If txtFormaPagamento.Text = "" Then
                MsgBox("Necessário informar a forma de pagamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtFormaPagamento.Select()
                Exit Sub
            End If
            Dim financeiro As New cls_financeiro_contas
            With financeiro
                .DadosGerais.IdLojaCadastro = Idloja
                .DadosGerais.SetorFinaceiro = If(optSetorFinanceiro.SelectedIndex = 0, SetorFinanceiro.CREDITO, SetorFinanceiro.DEBITO)
                .DadosGerais.SetorReferencia = SetorReferenciaConta.ORCAMENTOS
                .DadosGerais.NumeroReferencia = txtNumeroOrcamento.Text
                .DadosGerais.ObsConta = txtObs.Text
                .CredorDevedor.SetorCadastro = SetorCadastroConta
                .CredorDevedor.CodigoCredorDevedor = txtCodigoCredorDevedor.Text
                .CredorDevedor.Fantasia = lblFantasia.Text
                .CredorDevedor.RazaoSocial = razaoCredorDevedor
                .CredorDevedor.PlanoConta1 = txtPlano1.Text
                .CredorDevedor.PlanoConta2 = lblPlano2.Text
                .CredorDevedor.PlanoConta3 = lblPlano3.Text
                .CredorDevedor.PlanoConta4 = lblPlano4.Text
                .Valores.FormaPagamento = txtFormaPagamento.Text
                .Valores.tipoPagamento = lblEspecie.Text
                .Valores.ValorBruto = txtValor.Text
                .Valores.ValorLiquido = txtValor.Text
                .DadosBanco.CodigoBanco = txtCodigoBanco.Text
                .DadosBanco.NomeBanco = lblNomeBanco.Text
                .Datas.DataEmissao = Date.Today.ToShortDateString
                .Datas.DataVencimento = txtDataVencimento.Text
                .GravaConta()
            End With
            CarregaContas()
            NovoLancamento()
            txtCodigoCredorDevedor.Select()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused account of the list unless it is already paid.
    ''' </summary>
    Public Sub ExcluiLancamento()
        Try
            Dim linha As DataRow = grdViewContas.GetFocusedDataRow
            If IsNothing(linha) Then Exit Sub
            If linha("compensado").ToString = "1" Then
                MsgBox("Conta já compensada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Você confirma a exclusão deste lançamento?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim financeiro As New cls_financeiro_contas
            financeiro.DadosGerais.IdLojaCadastro = Idloja
            financeiro.DadosGerais.IdConta = linha("id").ToString
            financeiro.ExcluirContas()
            CarregaContas()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub

    Private Sub frm_orcamento_receita_despesa_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovoForm()
    End Sub

    Private Sub frm_orcamento_receita_despesa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1 : NovoForm()
            Case Keys.F5 : GravaLancamento()
            Case Keys.F6 : ExcluiLancamento()
            Case Keys.Escape : VoltaTela()
        End Select
    End Sub

    Private Sub txtNumeroOrcamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroOrcamento.KeyDown
        If e.KeyCode = Keys.F2 Then AbreConsultaOrcamento()
        If e.KeyCode = Keys.Enter Then ConsultaOrcamento()
    End Sub

    Private Sub txtNumeroOrcamento_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroOrcamento.EditValueChanged
        lblCliente.Text = ""
        grdControlContas.DataSource = Nothing
    End Sub

    Private Sub txtCodigoCredorDevedor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoCredorDevedor.KeyDown
        If e.KeyCode = Keys.F2 Then AbreConsultaCadastro()
    End Sub

    Private Sub txtCodigoCredorDevedor_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoCredorDevedor.EditValueChanged, optSetorFinanceiro.SelectedIndexChanged
        ConsultaCredorDevedor()
    End Sub

    Private Sub txtPlano1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlano1.KeyDown
        If e.KeyCode = Keys.F2 Then AbreConsultaPlanoConta()
    End Sub

    Private Sub txtFormaPagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFormaPagamento.KeyDown
        If e.KeyCode = Keys.F2 Then AbreFormasPagamento()
    End Sub

    Private Sub txtCodigoBanco_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoBanco.KeyDown
        If e.KeyCode = Keys.F2 Then AbreformBanco()
    End Sub

    Private Sub txtCodigoBanco_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoBanco.EditValueChanged
        ConsultaBanco()
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtValor.Text)
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravaLancamento()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluiLancamento()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub
End Class
