Partial Public Class frm_cadastro_forma_recebimento_pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    ' The store's payment methods, or the removed ones for the history.
    Private Function CarregaFormas(excluidas As Boolean) As DataTable
        Return ConsultaMysqlParametros("select id,descricao as `Descrição`,'' as `Excluir`,datahora as `Data Atualização`,nome_operador as `Operador`,tipo as `Tipo`,dias as `Dias`," &
            "desconto/100 as `Desconto`,if(portal='1','SIM','NÃO') as `Portal`,plano1desconto as `Plano1 Despesa`,plano2desconto as `Plano2 Despesa`,plano3desconto as `Plano3 Despesa`," &
            "plano4desconto as `Plano4 Despesa`,plano1 as `Plano1 Receita`,plano2 as `Plano2 Receita`,plano3 as `Plano3 Receita`,plano4 as `Plano4 Receita`,observacao,banco as `Banco`," &
            "codigo_integracao as `Codigo Externo`,if(pagamento_oline='1','SIM','NÃO') as `Pagamento Online`,tipo_desconto as `Tipo Desconto`,if(gravar_ecf='1','SIM','NÃO') as `Grava ECF`," &
            "if(visualizar_pdv='1','SIM','NÃO') as `Visualizar PDV` from gw_formas_recebimento where excluido=@p1 and idloja=@p0 order by descricao", Idloja, IIf(excluidas, 1, 0))
    End Function

    Private Sub CarregaInformacoesgrdFormaRecebimentoPagamento()
        Try
            grdControlFormasRecebimento.DataSource = CarregaFormas(False)
            grdViewFormaRecebimento.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub CarregaInformacoesgrdHistorico()
        Try
            grdControlHistorico.DataSource = CarregaFormas(True)
            grdViewHistorico.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ' The payment method's fields on the screen.
    Private Sub CarregaFormFormaRecebimentoPagamento(ByVal id As String)
        Try
            Dim t As DataTable = ConsultaMysqlParametros("select * from gw_formas_recebimento where idloja=@p0 and id=@p1", Idloja, id)
            If t.Rows.Count = 0 Then Exit Sub
            Dim r As DataRow = t.Rows(0)
            txtCodigo.Text = r("id").ToString
            txtDescricaoRecebimento.Text = r("descricao").ToString
            For Each item As Object In cboTipo.Properties.Items
                If item.ToString.Split(vbTab)(0) = r("tipo").ToString Then cboTipo.EditValue = item
            Next
            txtDias.Text = r("dias").ToString : txtPercentualDesconto.Text = If(IsNumeric(r("desconto")), CDbl(r("desconto")), 0).ToString
            txtObservacao.Text = r("observacao").ToString : txtCodigoExterno.Text = r("codigo_integracao").ToString
            txtIdBanco.Text = r("idbanco").ToString : txtBancoDeposito.Text = r("banco").ToString
            cboCarteira_DiasSemana.Text = IIf(r("carteira_nome").ToString <> "", r("carteira_nome").ToString, r("dia_semanda").ToString)
            txtPlano1Receitas.Text = r("plano1").ToString : txtPlano2Receitas.Text = r("plano2").ToString : txtPlano3Receitas.Text = r("plano3").ToString : txtPlano4Receitas.Text = r("plano4").ToString
            txtPlano1Despesas.Text = r("plano1desconto").ToString : txtPlano2Despesas.Text = r("plano2desconto").ToString
            txtPlano3Despesas.Text = r("plano3desconto").ToString : txtPlano4Despesas.Text = r("plano4desconto").ToString
            chk_Cadastra_Site.Checked = r("portal").ToString = "1" : chk_Aceitar_Pagamento_Online.Checked = r("pagamento_oline").ToString = "1"
            chk_Cadastrar_Forma_ECF.Checked = r("gravar_ecf").ToString = "1"
            chkNaoVisualizarPDV.Checked = r("nao_visualizar_pdv").ToString = "1" : chkNaoVisualizarOrcamento.Checked = r("nao_visualizar_orcamento").ToString = "1"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ' The "Excluir" button of a row removes that payment method.
    Private Sub btnExcluir_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim linha As DataRow = grdViewFormaRecebimento.GetFocusedDataRow
        If IsNothing(linha) Then Exit Sub
        CarregaFormFormaRecebimentoPagamento(linha("id").ToString)
        Excluir()
    End Sub

    Private Sub frm_cadastro_forma_recebimento_pagamento_Load(sender As Object, e As EventArgs) Handles Me.Load
        CriaEstruturagrdFormaRecebimento()
        Novo()
    End Sub

    Private Sub frm_cadastro_forma_recebimento_pagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then Novo()
        If e.KeyCode = Keys.F5 Then Gravar()
        If e.KeyCode = Keys.F8 Then Excluir()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub Tab_Recebimento_Pagamento_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles Tab_Recebimento_Pagamento.SelectedPageChanged
        If Tab_Recebimento_Pagamento.SelectedTabPage Is Aba_Historico Then CarregaInformacoesgrdHistorico() Else CarregaInformacoesgrdFormaRecebimentoPagamento()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir(Tab_Recebimento_Pagamento.SelectedTabPage.Text)
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    ' Brings back the removed payment method focused on the history.
    Private Sub btnVoltardoExcluido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltardoExcluido.ItemClick
        Dim linha As DataRow = grdViewHistorico.GetFocusedDataRow
        If IsNothing(linha) Then Exit Sub
        If MsgBox("Deseja voltar a Forma de Recebimento/ Pagamento: " & linha("Descrição").ToString & " ?", vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
        RetornaFormaRecebimentoPagamentoExclui(linha("id").ToString)
        CarregaInformacoesgrdHistorico()
        CarregaInformacoesgrdFormaRecebimentoPagamento()
    End Sub

    Private Sub btnLimpaPlanoDespesas_Click(sender As Object, e As EventArgs) Handles btnLimpaPlanoDespesas.Click
        txtPlano1Despesas.Text = "" : txtPlano2Despesas.Text = "" : txtPlano3Despesas.Text = "" : txtPlano4Despesas.Text = ""
    End Sub

    Private Sub btnLimpaPlanoReceitas_Click(sender As Object, e As EventArgs) Handles btnLimpaPlanoReceitas.Click
        txtPlano1Receitas.Text = "" : txtPlano2Receitas.Text = "" : txtPlano3Receitas.Text = "" : txtPlano4Receitas.Text = ""
    End Sub

    ' A slip takes a bank wallet, a ticket the weekday of its deposit.
    Private Sub cboTipo_EditValueChanged(sender As Object, e As EventArgs) Handles cboTipo.EditValueChanged
        cboCarteira_DiasSemana.Properties.Items.Clear()
        Select Case cboTipo.Text.Split(vbTab)(0)
            Case "BOLETO" : CarregaCarteiraCombo(cboCarteira_DiasSemana)
            Case "TICKET" : cboCarteira_DiasSemana.Properties.Items.AddRange(New String() {"SEGUNDA", "TERÇA", "QUARTA", "QUINTA", "SEXTA"})
        End Select
    End Sub

    Private Sub cboFormaPagamentoOnline_EditValueChanged(sender As Object, e As EventArgs) Handles cboFormaPagamentoOnline.EditValueChanged
        chk_Aceitar_Pagamento_Online.Checked = cboFormaPagamentoOnline.Text <> ""
    End Sub

    Private Sub grdControlFormasRecebimento_Click(sender As Object, e As EventArgs) Handles grdControlFormasRecebimento.Click
        Dim linha As DataRow = grdViewFormaRecebimento.GetFocusedDataRow
        If Not IsNothing(linha) Then CarregaFormFormaRecebimentoPagamento(linha("id").ToString)
    End Sub

    Private Sub grdControlHistorico_Click(sender As Object, e As EventArgs) Handles grdControlHistorico.Click
        Dim linha As DataRow = grdViewHistorico.GetFocusedDataRow
        If Not IsNothing(linha) Then CarregaFormFormaRecebimentoPagamento(linha("id").ToString)
    End Sub

    Private Sub txtBancoDeposito_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBancoDeposito.KeyDown
        If e.KeyCode = Keys.F2 Then
            FormSelecionaBanco = "FORM_FORMA_RECEBIMENTO_PAGAMENTO"
            frm_seleciona_banco.ShowDialog()
        End If
    End Sub

    Private Sub txtCodigoExterno_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoExterno.KeyDown
        If e.KeyCode = Keys.Enter Then Gravar()
    End Sub

    Private Sub txtCodigoExterno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoExterno.KeyPress, txtDias.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtPercentualDesconto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercentualDesconto.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtPercentualDesconto.Text)
    End Sub

    Private Sub txtPlano1Despesas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlano1Despesas.KeyDown
        If e.KeyCode = Keys.F2 Then
            FormChamadaPlanoConta = "gw_planodespesa"
            FormSelecionaPlanoConta = "FORM_RECEBIMENTO_PAGAMENTO_DESPESA"
            frm_seleciona_plano_conta.ShowDialog()
        End If
    End Sub

    Private Sub txtPlano1Receitas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlano1Receitas.KeyDown
        If e.KeyCode = Keys.F2 Then
            FormChamadaPlanoConta = "gw_planoreceita"
            FormSelecionaPlanoConta = "FORM_RECEBIMENTO_PAGAMENTO_RECEITAS"
            frm_seleciona_plano_conta.ShowDialog()
        End If
    End Sub
End Class
