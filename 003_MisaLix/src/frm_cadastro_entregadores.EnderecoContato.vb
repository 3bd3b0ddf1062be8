' Handles the address and contact inputs of the delivery-person form. Pressing Enter in an
' 8-character postal code field looks the address up through ConsultaCep, and any other length
' clears the address fields. The phone, extension and postal code fields pass each keystroke
' through SomenteNumeros, and the e-mail field is checked when it loses focus. The two delete
' handlers remove a delivery person or a contact, then reload the grids. Every handler sends
' exceptions to GravaErroGeral with Err.Number and Err.Description instead of rethrowing.
Imports DevExpress.XtraEditors.Controls

Partial Public Class frm_cadastro_entregadores
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtCEPEntregador_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCEPEntregador.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then

                ' Only a length of exactly 8 runs the lookup; any other length, including empty,
                ' goes to the Else branch.
                If txtCEPEntregador.Text.Length() = 8 Then
                    If ConsultaCep(txtCEPEntregador.Text, "FORM_ENTREGADOR") Then
                        ' Ajusta a máscara
                        txtCEPEntregador.Text = txtCEPEntregador.Text
                        ' The lookup runs again on the masked text, and the number and complement
                        ' fields are assigned their own text, so what the user typed is kept.
                        ConsultaCep(txtCEPEntregador.Text, "FORM_ENTREGADOR")
                        txtNumeroEntregador.Text = txtNumeroEntregador.Text
                        txtComplementoEntregador.Text = txtComplementoEntregador.Text
                    Else
                        ' On a failed lookup, focus returns to the postal code and the other
                        ' fields are left as they were.
                        MsgBox("Informe um cep válido", MsgBoxStyle.Critical, "Gw")
                        txtCEPEntregador.Focus()
                        Exit Sub
                    End If
                Else
                    ' A partial or empty postal code blanks every address field, including the
                    ' state combo.
                    txtEnderecoEntregador.Text = ""
                    txtNumeroEntregador.Text = ""
                    txtComplementoEntregador.Text = ""
                    txtBairroEntregador.Text = ""
                    txtCidadeEntregador.Text = ""
                    cboEstadoEntregador.Text = ""
                End If

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtCEPEntregador_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCEPEntregador.KeyPress
        Try
            ' The typed character is replaced with whatever SomenteNumeros returns for this event.
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtDDContatoEntregador_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDDContatoEntregador.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtTelefoneEntregador_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTelefoneEntregador.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtRamalContato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRamalContato.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnExcluirEntrergador_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If MsgBox("Você confirma a exclusão do entregador?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                Dim row As DataRow
                ' If no row is focused, the row.Item call fails and the Catch block logs the
                ' error.
                row = grdViewEntregadores.GetFocusedDataRow()
                ' The order matters: the record is deleted, the grid is reloaded without it, then
                ' Novo resets the form.
                Call ExcluirEntregador(row.Item("Código").ToString)
                Call CarregarGridEntregadores()
                Call Novo()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnExcluirContato_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ' Both the row count and the Nothing check must pass before the user is asked, so an
            ' empty grid is a no-op.
            If grdViewContatosEntregadores.RowCount > 0 Then
                Dim row As DataRow
                row = grdViewContatosEntregadores.GetFocusedDataRow()
                If IsNothing(row) = False Then
                    If MsgBox("Você confirma a exclusão deste contato: " & row.Item("Nome").ToString & "?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                        Dim rowItem As DataRow
                        rowItem = grdViewContatosEntregadores.GetFocusedDataRow()

                        ' The contact is identified by the licensed store, the delivery person's
                        ' code and the row's "id" column; CDbl throws on a non-numeric code, and
                        ' the Catch block logs it.
                        cadastroContato.IdLojaCadastro = mdllicenca.Idloja
                        cadastroContato.IdSetorCadastro = CDbl(txtCodigoEntregador.Text)
                        cadastroContato.IdContato = row.Item("id").ToString
                        cadastroContato.Excluir()
                        ' Contacts are reloaded for the same delivery person before the main grid
                        ' is refreshed.
                        Call CarregaContatosEntregadores(txtCodigoEntregador.Text)
                        Call CarregarGridEntregadores()
                    End If

                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtEmailEntregador_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmailEntregador.LostFocus
        Try
            ' An empty e-mail is accepted. Otherwise the address is lowercased before validation,
            ' and an invalid one is erased and refocused.
            If txtEmailEntregador.Text <> "" Then
                If ValidaEmail(LCase(txtEmailEntregador.Text)) = False Then
                    MsgBox("Email informado inválido. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                    txtEmailEntregador.Text = ""
                    txtEmailEntregador.Focus()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
