Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Prints the inventory report the screen generated (its grid holds the counts of the stores and
''' period chosen), titled with the unit, the situation and the companies.
''' </summary>
Public Class cls_relatorio_inventario

    Public Sub ImprimirRelatorioInventario(ByVal lojas As String, ByVal dataInicial As String, ByVal dataFinal As String, ByVal unidade As String,
                                           ByVal filtrado As Boolean, ByVal grdInventarios As GridView, ByVal empresas As String, ByVal ativos As Boolean)
        Try
            If grdInventarios.RowCount <= 0 Then Throw New Exception("Nenhum inventário para imprimir!")
            Dim titulo As String = "Relatório de Inventário - Unidade de " & unidade & IIf(ativos, "", " - Excluídos") & IIf(filtrado, " (filtrado)", "")
            FormataImpressaoRelatorio(grdInventarios.GridControl, titulo, empresas & vbCrLf & "Período " & dataInicial & " à " & dataFinal, True)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
