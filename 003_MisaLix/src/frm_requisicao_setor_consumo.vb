''' <summary>
''' The consumption/loss sectors a requisition sends goods to (gw_estoque_requisicao_setor), per store.
''' </summary>
Public Class frm_requisicao_setor_consumo

    Private setorConsumo As New cls_requisicao_estoque_setor_consumo

    Private Sub CarregaSetores()
        Try
            setorConsumo.IdLojaCadastro = Idloja
            grdControlSetor.DataSource = setorConsumo.CarregaInformacoesGrid()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' A name already kept for the store is refused; the sector can then go to other stores too.
    ''' </summary>
    Private Sub Gravar()
        Try
            If Trim(txtDescricao.Text) = "" Then
                MsgBox("Informe a descrição do setor. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtDescricao.Focus()
                Exit Sub
            End If
            setorConsumo.IdLojaCadastro = Idloja
            setorConsumo.Descricao = txtDescricao.Text
            If setorConsumo.VerificaSeJaEstaCadastrado() Then
                MsgBox("Setor já cadastrado. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            setorConsumo.GravaSetor()
            If MsgBox("Deseja gravar o setor em outras empresas ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                FormChamaEmpresa = Me.Name
                frm_selecao_empresas.ShowDialog()
            End If
            txtDescricao.Text = ""
            CarregaSetores()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub Excluir()
        Try
            Dim dr As DataRow = grdViewSetor.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Deseja realmente excluir o setor " & dr("Descrição").ToString & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then Exit Sub
            setorConsumo.IdSetor = dr("id").ToString
            setorConsumo.ExcluirSetor()
            CarregaSetores()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub frm_requisicao_setor_consumo_Load(sender As Object, e As EventArgs) Handles Me.Load
        CarregaSetores()
    End Sub

    Private Sub frm_requisicao_setor_consumo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btnGravar_Click(sender As Object, e As EventArgs) Handles btnGravar.Click
        Gravar()
    End Sub

    Private Sub txtDescricao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricao.KeyDown
        If e.KeyCode = Keys.Enter Then Gravar()
    End Sub

    Private Sub btnExcluir_Click(sender As Object, e As EventArgs) Handles btnExcluir.Click
        Excluir()
    End Sub

    Private Sub btnVoltar_Click(sender As Object, e As EventArgs) Handles btnVoltar.Click
        Me.Close()
    End Sub

End Class
