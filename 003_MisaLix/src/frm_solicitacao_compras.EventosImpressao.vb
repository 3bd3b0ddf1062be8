' Connects the form's grid, toolbar, text box and button events to other methods of the same form.
' Most handlers only pass control on to another method. The product-code handler is the one that
' checks its input and logs errors. A small separate class keeps one constructor argument.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports MisaLix.Modulo_Funcoes.Funcoes
Imports System.Drawing.Printing

Partial Public Class frm_solicitacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub grdControlSolicitacoesRealizadas_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesRealizadas.KeyUp

        ' Only the four navigation keys cause a reload. Enter, letters and other keys leave the
        ' product list as it is.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
            CarregaListaProdutosSolicitacoesRealizadas()
        End If

    End Sub

    Private Sub btnImprimirSolicitacaoCompra_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirSolicitacaoCompra.ItemClick
        ImprimirSolicitacoesRealizadas()
    End Sub

    Private Sub txtCodigoProduto_LostFocus(sender As Object, e As EventArgs) Handles txtCodigoProduto.LostFocus
        Try

            ' For example, "123" runs the search, while "" or "12a" clears the product fields.
            If IsNumeric(txtCodigoProduto.Text) Then PesquisaProduto() Else LimpaCamposProduto()

        Catch ex As Exception
            ' The error is logged here and not rethrown, so moving focus away is never blocked.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnPesquisaEstoque_Click(sender As Object, e As EventArgs) Handles btnPesquisaEstoque.Click
        PesquisaEstoque()
    End Sub

    Private Sub btnReimprimirSolicitacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReimprimirSolicitacao.ItemClick
        Imprimir()
    End Sub

End Class

''''''SchedulerControlPrintAdapter''''''
Class SchedulerControlPrintAdapter
    ''' <summary>
    ''' Kept as Object, so any argument type is accepted and stored unchanged.
    ''' </summary>
    Private _p1 As Object

    Public Sub New(ByVal p1 As Object)
        _p1 = p1
    End Sub
End Class
