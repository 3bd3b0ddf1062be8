''' <summary>
''' Sub-report of the finished stock transfer: the products that entered the receiving store and sector.
''' </summary>
Public Class relatorio_estoque_transferencia_entrada_finalizada
    Inherits relatorio_estoque_listagem

    Public Sub New()
        MyBase.New("Entrada",
                   New String() {"fantasia_entrada", "setor_entrada", "codigo_produto", "descricao", "Und_Venda", "ValorUnitarioVenda", "estoque_fator_venda_anterior", "qtdinformada_fator_venda", "estoque_fator_venda_atual", "ValorEstoque"},
                   New String() {"Empresa Entrada", "Setor Entrada", "Código", "Descrição", "Und.", "V. Unit.", "Est. Anterior", "Qtd.", "Est. Atual", "Valor"})
    End Sub

End Class
