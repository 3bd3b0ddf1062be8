Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The finished requisition: the sectors, operation and number on top, each product with the
''' outgoing sector's stock before and after and its value.
''' </summary>
Public Class relatorio_estoque_requisicao_finalizada
    Inherits relatorio_estoque_listagem

    Friend RequisicaoSaidaPerca As New Parameter
    Friend RequisicaoEntradaPerca As New Parameter
    Friend numeroRequisicao As New Parameter
    Friend SetorRequisicao As New Parameter
    Friend SetorConsumoPerda As New Parameter
    Friend lblEstoqueEntrada As XRLabel
    Friend txtEstoqueEntrada As XRLabel
    Friend lblSetorConsumoPerda As XRLabel

    Public Sub New()
        MyBase.New("Requisição de Mercadoria",
                   New String() {"codigo_produto", "descricao_produto", "und_venda", "ValorUnitarioVenda", "estoque_fator_venda_anterior", "qtdinformada_fator_venda", "estoque_fator_venda_atual", "ValorEstoque"},
                   New String() {"Código", "Descrição", "Und.", "V. Unit.", "Est. Anterior", "Qtd.", "Est. Atual", "Valor"})
        CriaParametro(numeroRequisicao, "numeroRequisicao", "Requisição Nº")
        CriaParametro(SetorRequisicao, "SetorRequisicao", "Operação")
        CriaParametro(RequisicaoSaidaPerca, "RequisicaoSaidaPerca", "Estoque Saída")
        txtEstoqueEntrada = CriaParametro(RequisicaoEntradaPerca, "RequisicaoEntradaPerca", "Estoque Entrada")
        lblEstoqueEntrada = txtEstoqueEntrada
        lblSetorConsumoPerda = CriaParametro(SetorConsumoPerda, "SetorConsumoPerda", "Setor Consumo/Perda")
    End Sub

End Class
