' Deletes the unlock record of a numbered table for the current store. The number is typed or
' entered through an embedded mini keyboard. The button, the first bar item, Enter in the field
' and F5 all run GravaDesbloqueio, which validates the number, deletes the matching rows and
' closes the form. Escape and the second bar item close the form without deleting. Me.Enabled
' serves as a busy flag shared by these handlers.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class frm_desbloquear_lancamento

    ''' <summary>
    ''' Re-enables the form before closing it. This is the shared exit path for cancel and for a
    ''' successful delete.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    Private Sub frm_desbloquear_lancamento_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ignores keys while GravaDesbloqueio has the form disabled, so F5 cannot start a second
        ' delete.
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.F5 Then
            GravaDesbloqueio()
        End If
    End Sub

    Public Sub GravaDesbloqueio()
        Try
            ' Rejects non-numeric text such as "" or "abc". The next check also rejects values
            ' like "0" or "-3". Either rejection clears the field and refocuses it.
            If IsNumeric(txtcartao.Text) = False Then
                MsgBox("Numero inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtcartao.Text = ""
                txtcartao.Focus()
                Exit Sub
            End If
            If CDbl(txtcartao.Text) <= 0 Then
                MsgBox("Numero inválido!", MsgBoxStyle.Critical, "Cydarel")
                txtcartao.Text = ""
                txtcartao.Focus()
                Exit Sub
            End If
            Me.Enabled = False
            ' Removes every gw_mesa_bloqueio row whose idloja is the current Idloja and whose mesa
            ' equals the typed number.
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_mesa_bloqueio where idloja='" & Idloja & "' and mesa='" & txtcartao.Text & "'", 1, 30, True)
            Me.Enabled = True
            VoltaTela()
        Catch ex As Exception
            ' Any exception is passed to GravaErroGeral along with the Err number and description,
            ' and the form stays open.
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub

    Private Sub frm_desbloquear_lancamento_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Enabled = True
        ' Sets the shared FormTecladoVirtual value before the keyboard form is created and hosted.
        FormTecladoVirtual = "DESBLOQUEIO DE LANCAMENTO"
        Dim mini As New frm_mini_teclado_geral
        ' A form must have TopLevel set to False before it can be added as a child control of the
        ' panel.
        mini.TopLevel = False
        panteclado.Controls.Clear()
        panteclado.Controls.Add(mini)
        mini.Show()
        txtcartao.Text = ""
        txtcartao.Select()
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        GravaDesbloqueio()
    End Sub

    Private Sub txtcartao_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtcartao.EditValueChanged
        ' Any non-numeric value, including pasted text, wipes the field.
        If IsNumeric(txtcartao.Text) = False Then
            txtcartao.Text = ""
        End If
    End Sub

    Private Sub txtcartao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcartao.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaDesbloqueio()
        End If
    End Sub

    Private Sub txtcartao_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtcartao.KeyPress
        ' Replaces each typed character with whatever SomenteNumeros returns for it.
        e.KeyChar = CChar(SomenteNumeros(e))
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GravaDesbloqueio()
    End Sub
End Class
