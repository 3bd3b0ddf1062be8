''' <summary>
''' Asks for the table or card number of a table/card sale. Confirming a number above zero hands it
''' to the sales screen in MesaCartaoInformadoTeclado and its card box; leaving keeps both empty.
''' </summary>
Public Class frm_cartaomesa

    Private Sub VoltaTela()
        Me.Close()
    End Sub

    Public Sub ConfirmaNumero()
        Try
            If Not IsNumeric(txtcartao.Text) OrElse CDbl(txtcartao.Text) <= 0 Then
                MsgBox("Numero Inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtcartao.Text = ""
                txtcartao.Focus()
                Exit Sub
            End If
            MesaCartaoInformadoTeclado = txtcartao.Text
            frm_vendas_balcao.txtcartao.Text = txtcartao.Text
            VoltaTela()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_cartaomesa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblcartao.Text = IIf(ModuloVendaGeral = "MESA", "Mesa", "Cartão")
        txtcartao.Text = ""
        CriaTecladoNumerico(panteclado, txtcartao, AddressOf ConfirmaNumero)
        txtcartao.Select()
    End Sub

    Private Sub frm_cartaomesa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then VoltaTela()
        If e.KeyCode = Keys.F5 Or e.KeyCode = Keys.Enter Then ConfirmaNumero()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ConfirmaNumero()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub
End Class
