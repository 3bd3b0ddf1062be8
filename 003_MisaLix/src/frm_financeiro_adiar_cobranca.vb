Imports GwOffice.Models
Imports GwUtilitarios

''' <summary>
''' Puts off the next billing of the recurring accounts chosen on frm_financeiro_credito_mensal (lstManutencao): their
''' due date becomes the date given, saved through the licence manager with a history entry for each.
''' </summary>
Public Class frm_financeiro_adiar_cobranca
    Public lstManutencao As New List(Of gw_sistema_manutencao)

    Private Sub frm_financeiro_adiar_cobranca_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtpNovaData.EditValue = Date.Today.AddMonths(1)
        grdControlManutencao.DataSource = lstManutencao.Select(Function(m) New With {.Código = m.codigo_cliente, .Fantasia = m.fantasia, .Vencimento = m.data_vencimento, .Valor = m.valor}).ToList
        grdViewManutencao.BestFitColumns()
    End Sub

    Public Sub GravaAdiamento()
        Try
            If lstManutencao.Count = 0 Then Exit Sub
            If Not IsDate(dtpNovaData.EditValue) OrElse CDate(dtpNovaData.EditValue).Date < Date.Today Then
                MessageBox.Show(Me, "Data de vencimento inválida,operação cancelada!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim novaData As Date = CDate(dtpNovaData.EditValue).Date
            If MessageBox.Show(Me, "Adiar a cobrança de " & lstManutencao.Count & " conta(s) para " & novaData.ToShortDateString & "?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            Dim ocorrencias As New List(Of gw_sistema_historico)
            For Each manutencao As gw_sistema_manutencao In lstManutencao
                ocorrencias.Add(New gw_sistema_historico With {.codigo_cliente = manutencao.codigo_cliente, .operacao = "CONTAS RECORRENTES - ADIAR COBRANÇA",
                    .conteudo = $"A cobrança do cliente {manutencao.fantasia} com o código {manutencao.codigo_cliente} passou de {manutencao.data_vencimento.ToShortDateString} para {novaData.ToShortDateString}",
                    .codigo_operador = CodigoUsuarioAbertura, .nome_operador = NomeUsuarioAbertura, .data = Now})
                manutencao.data_vencimento = novaData
            Next
            If frm_financeiro_credito_mensal_transferencia.GravaManutencoes(Me, lstManutencao, ocorrencias) Then Me.Close()
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.Default, True)
        End Try
    End Sub

    Private Sub frm_financeiro_adiar_cobranca_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then GravaAdiamento()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravaAdiamento()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub
End Class
