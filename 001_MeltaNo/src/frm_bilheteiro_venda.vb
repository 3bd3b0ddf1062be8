' Handles deleting sold items, switching between the ticket and service sale tabs, and keyboard
' shortcuts on a sales form. ExcluirIngresso resolves a row id, deletes that row from
' gw_bilheteiro_venda and reloads the grids through CarregaIngressoVendido. SelecaoTabVendas
' switches tabs only when the other tab holds no open sale. The KeyDown handler routes keys to
' these and other form actions.
Imports DevExpress.XtraEditors.Controls

Partial Public Class frm_bilheteiro_venda
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Tab index 0 reads grdViewLancados and any other index reads grdViewServico; both branches
    ''' then run the same delete and reload. A numeric argument is used as the id directly.
    ''' Otherwise the id comes from the focused row, so an argument of "" with a focused row whose
    ''' id is 15 deletes id '15'.
    ''' </summary>
    Private Sub ExcluirIngresso(ByVal IdCancelamento As String)
        Try
            If tabvendas.SelectedTabPageIndex = 0 Then
                If grdViewLancados.RowCount <= 0 Then : Exit Sub : End If
                If Not IsNumeric(IdCancelamento) Then
                    Dim dr As DataRow = grdViewLancados.GetFocusedDataRow
                    If IsNothing(dr) Then : Exit Sub : End If
                    IdCancelamento = dr("id").ToString
                End If
                If IsNumeric(IdCancelamento) Then
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_bilheteiro_venda where id='" & IdCancelamento & "'", 1, 30, True)
                    CarregaIngressoVendido()
                End If
            Else
                If grdViewServico.RowCount <= 0 Then : Exit Sub : End If
                If Not IsNumeric(IdCancelamento) Then
                    Dim dr As DataRow = grdViewServico.GetFocusedDataRow
                    If IsNothing(dr) Then : Exit Sub : End If
                    IdCancelamento = dr("id").ToString
                End If
                If IsNumeric(IdCancelamento) Then
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_bilheteiro_venda where id='" & IdCancelamento & "'", 1, 30, True)
                    CarregaIngressoVendido()
                End If
            End If

        Catch ex As Exception
            ' Any failure, including the delete, is logged here and not re-raised, so the grids
            ' are not reloaded.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The sender's Text is bound late and passed on as the id, so a non-numeric caption falls back
    ''' to the focused row.
    ''' </summary>
    Private Sub teste3_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        ExcluirIngresso(sender.text)
    End Sub
    Private Sub teste2_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        ExcluirIngresso(sender.text)
    End Sub
    ''' <summary>
    ''' Eingresso True targets the ticket tab and False targets the service tab. The result is True
    ''' only when an open sale blocks the switch and AcaoDaAba is True. Every other path, including
    ''' the Catch, returns False.
    ''' </summary>
    Private Function SelecaoTabVendas(Eingresso As Boolean, AcaoDaAba As Boolean) As Boolean
        Try
            If Eingresso Then
                If Not tabIngressos.PageVisible Then : Return False : End If
                If tabvendas.SelectedTabPageIndex = 0 Then : Return False : End If
                ' The open-sale check reads the grid of the other tab. A numeric order number with
                ' rows in that grid counts as a sale in progress.
                If IsNumeric(lblNumeroPedido.Caption) And grdViewServico.RowCount > 0 Then
                    MsgBox("Venda em aberto!", vbCritical, "Cydarel")
                    If AcaoDaAba = False Then : Return False : End If
                    Return True
                End If
                ' When AcaoDaAba is False, as with the F4 and F5 keys, the tab is shown here
                ' explicitly after the sale is reset.
                If AcaoDaAba = False Then
                    NovaVenda(False)
                    tabIngressos.Show()
                    Return False
                End If
                NovaVenda(False)
                Return False
            Else
                If Not tabservicos.PageVisible Then : Return False : End If
                If tabvendas.SelectedTabPageIndex = 1 Then : Return False : End If
                If IsNumeric(lblNumeroPedido.Caption) And grdViewLancados.RowCount > 0 Then
                    MsgBox("Venda em aberto!", vbCritical, "Cydarel")
                    If AcaoDaAba = False Then : Return False : End If
                    Return True
                End If
                If AcaoDaAba = False Then
                    NovaVenda(False)
                    tabservicos.Show()
                    txtcodigo.Focus()
                    Return False
                End If
                NovaVenda(False)
                txtcodigo.Focus()
                Return False
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function
    Private Sub frm_bilheteiro_venda_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled. Each check is independent, but a single key
        ' code matches at most one of them.
        If Me.Enabled = False Then : Exit Sub : End If

        If e.KeyCode = Keys.F4 Then : SelecaoTabVendas(True, False) : End If
        If e.KeyCode = Keys.F5 Then : SelecaoTabVendas(False, False) : End If
        If e.KeyCode = Keys.F3 Then : NovaVenda(False) : End If
        If e.KeyCode = Keys.Subtract Then : CancelaUltimoItem() : End If
        If e.KeyCode = Keys.F9 Then : RecebimentoIngresso() : End If
        If e.KeyCode = Keys.F2 Then : AbreGavetaDinheiro() : End If
        If e.KeyCode = Keys.Add Then : Calculadora() : End If

        ' Only Ctrl+F with no other modifiers triggers the closing, because Modifiers must equal
        ' Control exactly.
        If e.KeyCode = Keys.F AndAlso e.Modifiers = Keys.Control Then
            FechamentoCaixa()
        End If

        If e.KeyCode = Keys.F8 Then
            TefAdmmForm()
        End If
        If e.KeyCode = Keys.F11 Then
            TefFormAvulso()
        End If
    End Sub
End Class
