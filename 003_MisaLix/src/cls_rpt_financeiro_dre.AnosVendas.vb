' Loads the years with sales for the store in _idLojaCadastro by pointing the shared vendasProduto
' object at that store and delegating the query to it.
Partial Public Class cls_rpt_financeiro_dre

    '*******************************************************************************************************************************************************************************************
    '* buscando anos de vendas
    '******************************************************************************************************************************************************************************************* 
    Public Function CarregaAnosVendasEmpresa(ByVal utilitarios As cls_utilitarios) As DataTable
        Try
            utilitarios.BarraProgressoEditaValor(2, 1, "Carregando período de vendas aguarde...")
            ' The store id must be set before CarregaAnosVendas runs, and it stays set on the
            ' shared vendasProduto object afterwards.
            vendasProduto.IdLojaCadastro = _idLojaCadastro
            Return vendasProduto.CarregaAnosVendas()
        Catch ex As Exception
            ' Callers receive a plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
