' Routes key values from an on-screen keyboard into the frm_observacao form. Character keys edit
' its txtobs text box, CIMA and BAIXO move the focused row of its grid, and ENTER triggers that
' form's BarButtonItem5 click. Any exception is passed to GravaErroGeral.
Imports ACBrNET
Imports System.IO.Ports
Imports DevExpress.XtraCharts
Imports MySql.Data.MySqlClient
Imports System.Threading.Thread

Partial Public Class frm_teclado_completo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closes and then disposes this keyboard form, so it has to be created again before it can be
    ''' shown.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        VoltaTela()
    End Sub
    Private Sub VendasObservacao(ValorTecla As String)
        Try
            Dim dr As DataRow
            Dim drr As DataRow

            Select Case ValorTecla
                Case "ESPACO"
                    frm_observacao.txtobs.Text = frm_observacao.txtobs.Text & " "
                Case "VOLTA"
                    If frm_observacao.txtobs.Text <> "" Then
                        ' Removes the last character, so "abc" becomes "ab". The empty check
                        ' matters because Mid with a length of -1 would throw.
                        frm_observacao.txtobs.Text = Mid(frm_observacao.txtobs.Text, 1, Len(frm_observacao.txtobs.Text) - 1)
                    End If
                ' ESC, ESQUERDA and DIREITA are accepted but change neither the text nor the grid.
                Case "ESC"
                Case "CIMA"
                    If frm_observacao.GridView1.RowCount > 0 Then
                        With frm_observacao.GridView1
                            dr = .GetDataRow(.FocusedRowHandle)
                            .FocusedRowHandle = .FocusedRowHandle - 1
                        End With
                    End If
                Case "BAIXO"
                    If frm_observacao.GridView1.RowCount > 0 Then
                        With frm_observacao.GridView1
                            drr = .GetDataRow(.FocusedRowHandle)
                            .FocusedRowHandle = .FocusedRowHandle + 1
                        End With
                    End If
                Case "ESQUERDA"
                Case "DIREITA"
                Case "ENTER"
                    ' Confirmation is left to the observation form's own button handler.
                    frm_observacao.BarButtonItem5.PerformClick()
                Case Else
                    ' Any other key value is appended as written, so "A" turns "ab" into "abA".
                    frm_observacao.txtobs.Text = frm_observacao.txtobs.Text & ValorTecla
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

End Class
