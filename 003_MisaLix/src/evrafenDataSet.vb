''' <summary>
''' Typed DataSet of gw_compras_cotacao_fornecedores (the quotation report's designer and its TableAdapter name it).
''' </summary>
Public Class evrafenDataSet
    Inherits Global.System.Data.DataSet

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "evrafenDataSet"
        Me.Tables.Add(New gw_compras_cotacao_fornecedoresDataTable())
    End Sub

    Public Class gw_compras_cotacao_fornecedoresDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("gw_compras_cotacao_fornecedores")
            Me.Columns.Add("id", GetType(Long))
            Me.Columns.Add("codigo_produto", GetType(Long))
            Me.Columns.Add("descricao_produto", GetType(String))
            Me.Columns.Add("grupo", GetType(String))
            Me.Columns.Add("subgrupo", GetType(String))
            Me.Columns.Add("und_compra", GetType(String))
            Me.Columns.Add("unitario", GetType(Double))
            Me.Columns.Add("qtd", GetType(Double))
            Me.Columns.Add("codigo_fornecedor_vencedor", GetType(Long))
            Me.Columns.Add("fantasia_fornecedor_vencedor", GetType(String))
            Me.Columns.Add("razao_fornecedor_vencedor", GetType(String))
        End Sub
    End Class

End Class
