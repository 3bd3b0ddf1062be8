''' <summary>
''' The requisition report's items: the products of one requisition in the unit chosen, for the
''' stores whose filter the report carries.
''' </summary>
Public Class cls_relatorio_requisicao_mercadoria

    Public Function CarregaSubRelatorioRequisicao(ByVal vNumeroRequisicao As Double, ByVal vUnidade As String, ByVal Lojas As String) As DataTable
        Try
            Return New cls_requisicao_estoque().CarregaSubRelatorioRequisicaoVolta(vNumeroRequisicao, "SAIDA", vUnidade, Lojas)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
