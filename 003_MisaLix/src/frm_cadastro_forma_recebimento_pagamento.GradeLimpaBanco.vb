' Keeps the form in step with keyboard navigation in the payment-method grid by handing the
' focused row's id to CarregaFormFormaRecebimentoPagamento, and empties the bank fields when the
' clear-bank button is pressed.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class frm_cadastro_forma_recebimento_pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub grdControlFormasRecebimento_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlFormasRecebimento.KeyUp
        Try
            ' The check runs on KeyUp, after the grid has already moved focus, so the row read
            ' below is the newly focused one; other keys are ignored.
            If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown) Then
                If grdViewFormaRecebimento.RowCount > 0 Then

                    Dim myDataRow As DataRow

                    myDataRow = grdViewFormaRecebimento.GetFocusedDataRow()

                    ' The focused row can be Nothing, for example when focus sits outside a data
                    ' row.
                    If Not IsNothing(myDataRow) Then
                        Call CarregaFormFormaRecebimentoPagamento(myDataRow.Item("id").ToString)
                    End If

                End If
            End If
        Catch ex As Exception
            ' Errors are passed to MdErroGeral.GravaErroGeral instead of escaping the event
            ' handler.
            Call MdErroGeral.GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub btnLimparBanco_Click(sender As Object, e As EventArgs) Handles btnLimparBanco.Click
        Try
            ' The bank id and the bank name are cleared together.
            txtIdBanco.Text = ""
            txtBancoDeposito.Text = ""
        Catch ex As Exception
            Call MdErroGeral.GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

End Class
