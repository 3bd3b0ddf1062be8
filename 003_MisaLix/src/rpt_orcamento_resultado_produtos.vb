Imports DevExpress.XtraReports.UI

''' <summary>
''' The products transferred to a quotation (gw_orcamento_transferencia) in its summary, optionally by
''' stock sector, group and subgroup with their sums (the summary shows or hides those bands).
''' </summary>
Public Class rpt_orcamento_resultado_produtos
    Inherits relatorio_financeiro_listagem

    Friend WithEvents grupoSetorEstoque, grupoGrupo, grupoSubGrupo As GroupHeaderBand
    Friend WithEvents grupoTotalSetorEstoque, grupoTotalGrupo, grupoTotalSubGrupo As GroupFooterBand

    Public Sub New()
        MyBase.New("", New String() {"codigo_produto", "descricao_produto", "qtd_venda_total|n2", "valor_transferencia|n2"},
                   New String() {"Código", "Descrição", "Qtd.", "Valor"}, New String() {"valor_transferencia"}, 650)
        Dim somados() As String = {"valor_transferencia"}
        grupoSetorEstoque = Agrupa("sub_estoque", "Setor estoque", somados, grupoTotalSetorEstoque)
        grupoGrupo = Agrupa("grupo", "Grupo", somados, grupoTotalGrupo)
        grupoSubGrupo = Agrupa("subgrupo", "Subgrupo", somados, grupoTotalSubGrupo)
    End Sub

End Class
