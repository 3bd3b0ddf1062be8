Imports DevExpress.XtraReports.UI

''' <summary>
''' The items of one supplier under a purchase quotation or order printout: code, description,
''' quantity, unit, unit price and line total, with the supplier's quantity and value totals below.
''' The master report's BeforePrint hands it a table with the columns codigo, descricao, qtd,
''' und_compra, unitario, SomaProduto and the running SomaTotalQtd/SomaTotalProduto.
''' </summary>
Public Class relatorio_cotacao_compras_itens_fornecedor
    Inherits XtraReport

    Friend WithEvents ReportHeader As New ReportHeaderBand
    Friend WithEvents Detail As New DetailBand
    Friend WithEvents ReportFooter As New ReportFooterBand
    Friend WithEvents TopMargin As New TopMarginBand
    Friend WithEvents BottomMargin As New BottomMarginBand

    Private Shared ReadOnly Campos() As String = {"codigo", "descricao", "qtd", "und_compra", "unitario", "SomaProduto"}
    Private Shared ReadOnly Legendas() As String = {"Código", "Descrição", "Qtd", "Und.", "V. Unitário", "Total"}
    Private Shared ReadOnly Formatos() As String = {"", "", "{0:n3}", "", "{0:c2}", "{0:c2}"}
    Private Shared ReadOnly Larguras() As Single = {70, 330, 70, 50, 100, 100}

    Public Sub New()
        TopMargin.HeightF = 0
        BottomMargin.HeightF = 0
        Dim cabecalho As New XRTableRow, linha As New XRTableRow
        For i As Integer = 0 To Campos.Length - 1
            cabecalho.Cells.Add(New XRTableCell With {.Text = Legendas(i), .WidthF = Larguras(i), .Font = New Font("Arial", 8, FontStyle.Bold)})
            Dim celula As New XRTableCell With {.WidthF = Larguras(i), .Font = New Font("Arial", 8)}
            celula.DataBindings.Add(New XRBinding("Text", Nothing, Campos(i), Formatos(i)))
            linha.Cells.Add(celula)
        Next
        Dim tabelaCabecalho As New XRTable With {.LocationFloat = New DevExpress.Utils.PointFloat(0, 0), .SizeF = New SizeF(720, 18)}
        tabelaCabecalho.Rows.Add(cabecalho)
        ReportHeader.Controls.Add(tabelaCabecalho)
        ReportHeader.HeightF = 20
        Dim tabelaLinha As New XRTable With {.LocationFloat = New DevExpress.Utils.PointFloat(0, 0), .SizeF = New SizeF(720, 16)}
        tabelaLinha.Rows.Add(linha)
        Detail.Controls.Add(tabelaLinha)
        Detail.HeightF = 17

        Dim totalQtd As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(300, 2), .SizeF = New SizeF(200, 16), .Font = New Font("Arial", 8, FontStyle.Bold)}
        totalQtd.DataBindings.Add(New XRBinding("Text", Nothing, "SomaTotalQtd", "Qtd. total: {0:n3}"))
        Dim totalValor As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(500, 2), .SizeF = New SizeF(220, 16), .Font = New Font("Arial", 8, FontStyle.Bold)}
        totalValor.DataBindings.Add(New XRBinding("Text", Nothing, "SomaTotalProduto", "Total: {0:c2}"))
        ReportFooter.Controls.AddRange(New XRControl() {totalQtd, totalValor})
        ReportFooter.HeightF = 20
        Bands.AddRange(New Band() {TopMargin, ReportHeader, Detail, ReportFooter, BottomMargin})
    End Sub

End Class
