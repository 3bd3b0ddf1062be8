''' <summary>
''' Asks why a product is cancelled. GravaMotivo keeps the typed reason in MotivoGeral, which the
''' cancellation writes to the item's motivo column.
''' </summary>
Public Class frm_motivo_exclusao

    Private Sub VoltaTela()
        Me.Close()
    End Sub

    Public Sub GravaMotivo()
        If Trim(txtmotivo.Text) = "" Then
            MsgBox("Nenhum motivo para a exclusão foi informado!", MsgBoxStyle.Critical, "Cydarel")
            txtmotivo.Focus()
            Exit Sub
        End If
        MotivoGeral = Trim(txtmotivo.Text)
        VoltaTela()
    End Sub

    Private Sub frm_motivo_exclusao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtmotivo.Text = ""
        FormTecladoVirtual = "MOTIVO CANCELAMENTO PRODUTO"
        Dim teclado As New frm_teclado_completo
        teclado.TopLevel = False
        pnlteclado.Controls.Clear()
        pnlteclado.Controls.Add(teclado)
        teclado.Show()
        txtmotivo.Select()
    End Sub

    Private Sub frm_motivo_exclusao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then VoltaTela()
        If e.KeyCode = Keys.F5 Then GravaMotivo()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GravaMotivo()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub
End Class
