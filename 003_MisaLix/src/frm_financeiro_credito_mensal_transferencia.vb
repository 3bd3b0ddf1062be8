Imports GwGestorDll
Imports GwOffice.Models
Imports GwUtilitarios

''' <summary>
''' Moves the recurring accounts chosen on frm_financeiro_credito_mensal (lsOrigem) to the reseller picked from the
''' resellers' register, through the licence manager, with a history entry for each.
''' </summary>
Public Class frm_financeiro_credito_mensal_transferencia
    Public lsOrigem As New List(Of gw_sistema_manutencao)

    Private Sub frm_financeiro_credito_mensal_transferencia_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            lblQuantidade.Text = lsOrigem.Count & " conta(s) selecionada(s)"
            grdControlRevendas.DataSource = New cls_revenda With {.idLoja = Idloja}.CarregaListaRevendas("", "").DefaultView.ToTable(False, "Código", "fantasia", "razao", "cidade", "uf")
            grdViewRevendas.BestFitColumns()
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.Default, True)
        End Try
    End Sub

    Public Sub Transferir()
        Try
            Dim revenda As DataRow = grdViewRevendas.GetFocusedDataRow
            If revenda Is Nothing Or lsOrigem.Count = 0 Then Exit Sub
            If MessageBox.Show(Me, "Transferir " & lsOrigem.Count & " conta(s) para a revenda " & revenda("fantasia").ToString & "?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub
            Dim ocorrencias As New List(Of gw_sistema_historico)
            For Each manutencao As gw_sistema_manutencao In lsOrigem
                ocorrencias.Add(New gw_sistema_historico With {.codigo_cliente = manutencao.codigo_cliente, .operacao = "CONTAS RECORRENTES - TRANSFERENCIA DE REVENDA",
                    .conteudo = $"O cliente {manutencao.fantasia} com o código {manutencao.codigo_cliente} passou da revenda {manutencao.fantasia_revenda} para a revenda {revenda("fantasia")}",
                    .codigo_operador = CodigoUsuarioAbertura, .nome_operador = NomeUsuarioAbertura, .data = Now})
                manutencao.id_revenda = CLng(revenda("Código"))
                manutencao.fantasia_revenda = revenda("fantasia").ToString
                manutencao.razao_revenda = revenda("razao").ToString
            Next
            If GravaManutencoes(Me, lsOrigem, ocorrencias) Then Me.Close()
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.Default, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves recurring accounts a dialog of the monthly billing changed, with their history, by the operator logged in.
    ''' </summary>
    Friend Shared Function GravaManutencoes(ByVal dono As Form, ByVal manutencoes As List(Of gw_sistema_manutencao), ByVal ocorrencias As List(Of gw_sistema_historico)) As Boolean
        gestorLicenca.NomeOperador = NomeUsuarioAbertura
        gestorLicenca.CodigoOperador = CodigoUsuarioAbertura
        If Not gestorLicenca.GravarDadosGestorLicenca(New GestorLicencaViewModel With {.Manutencoes = manutencoes, .Ocorrencias = ocorrencias}) Then Return False
        MessageBox.Show(dono, "Operação realizada com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return True
    End Function

    Private Sub frm_financeiro_credito_mensal_transferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F5 Then Transferir()
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btnTransferir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTransferir.ItemClick
        Transferir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub
End Class
