''' <summary>
''' Asks how many tickets of the price focused in the box office grid go on the order; an empty
''' quantity counts as 1.
''' </summary>
Public Class frm_bilheteiro_qtd

    Private Sub VoltaTela()
        Me.Close()
    End Sub

    Public Sub ConfirmaQtd()
        Try
            If txtqtd.Text = "" Then txtqtd.Text = "1"
            If BilheteriaIncluiIngresso(txtqtd.Text) Then VoltaTela()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_bilheteiro_qtd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtqtd.Text = ""
        CriaTecladoNumerico(panteclado, txtqtd, AddressOf ConfirmaQtd)
        txtqtd.Select()
    End Sub

    Private Sub frm_bilheteiro_qtd_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then VoltaTela()
        If e.KeyCode = Keys.F5 Or e.KeyCode = Keys.Enter Then ConfirmaQtd()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ConfirmaQtd()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub
End Class
