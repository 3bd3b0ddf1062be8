Imports DevExpress.XtraReports.UI

''' <summary>
''' A quotation's purchase orders (gw_compras_pedido rows): per order the store that buys, the
''' supplier with its terms and delivery forecast, then its items and totals.
''' </summary>
Public Class rpt_compras_cotacao_pedido
    Inherits relatorio_estoque_listagem

    Friend WithEvents GroupHeader As New GroupHeaderBand
    Friend WithEvents GroupFooter As New GroupFooterBand

    Public Sub New()
        MyBase.New("Pedido de Compra",
                   New String() {"codigo_produto", "descricao_produto", "qtd", "und_compra", "unitario", "subtotal", "acrescimo", "desconto", "total"},
                   New String() {"Código", "Descrição", "Qtd", "Und.", "Unitário", "Sub Total", "Acréscimo", "Desconto", "Total"})
        Empresa.Value = mdllicenca.NomeFantasia
        GroupHeader.GroupFields.Add(New GroupField("numero_pedido", XRColumnSortOrder.Ascending))
        Dim y As Single = 0
        For Each campo As String() In New String()() {
                New String() {"numero_pedido", "Pedido Nº {0}", "numero_cotacao", "Cotação Nº {0}"},
                New String() {"fantasia_pedido", "Empresa: {0}", "razao_pedido", "{0}"},
                New String() {"fantasia_fornecedor", "Fornecedor: {0}", "razao_fornecedor", "{0}"},
                New String() {"forma_pagamento", "Pagamento: {0}", "previsao_entrega", "Previsão de entrega: {0:dd/MM/yyyy}"},
                New String() {"contato", "Contato: {0}", "telefone", "Telefone: {0}"}}
            For c As Integer = 0 To 1
                Dim lbl As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(c * 375, y), .SizeF = New SizeF(370, 17), .Font = New Font("Arial", 8, If(y = 0, FontStyle.Bold, FontStyle.Regular))}
                lbl.DataBindings.Add(New XRBinding("Text", Nothing, campo(c * 2), campo(c * 2 + 1)))
                GroupHeader.Controls.Add(lbl)
            Next
            y += 18
        Next
        GroupHeader.HeightF = y + 4
        Dim total As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(450, 2), .SizeF = New SizeF(300, 17), .Font = New Font("Arial", 8, FontStyle.Bold)}
        total.DataBindings.Add(New XRBinding("Text", Nothing, "total"))
        total.Summary = New XRSummary(SummaryRunning.Group, SummaryFunc.Sum, "Total do pedido: {0:c2}")
        Dim observacao As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(0, 2), .SizeF = New SizeF(440, 17), .Font = New Font("Arial", 8)}
        observacao.DataBindings.Add(New XRBinding("Text", Nothing, "observacao_estoque", "Obs.: {0}"))
        GroupFooter.Controls.AddRange(New XRControl() {observacao, total})
        GroupFooter.HeightF = 24
        Bands.AddRange(New Band() {GroupHeader, GroupFooter})
    End Sub

End Class
