''' <summary>Report of the stock sectors of the ticked stores, active or deleted.</summary>
Public Class frm_relatorio_estoque_setor_estoque
    Inherits frm_relatorio_cadastro_lista

    Public Sub New()
        MyBase.New(New cls_relatorio_setor_estoque, "CarregaSetorEstoque", "Relatório de Setores de Estoque")
    End Sub
End Class
