Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The purchase orders a finished quotation generated, one block per winning supplier: order and
''' quotation numbers, supplier, payment terms, delivery forecast, minimum order, stock notes and who
''' authorised it, with the order's items below (subReportPedidoFornecedorItem).
''' </summary>
Public Class relatorio_cotacao_compras_pedido_finalizado
    Inherits XtraReport

    Friend WithEvents TopMargin As New TopMarginBand
    Friend WithEvents BottomMargin As New BottomMarginBand
    Friend WithEvents PageHeader As New PageHeaderBand
    Friend WithEvents Detail As New DetailBand
    Friend WithEvents PageFooter As New PageFooterBand
    Friend WithEvents picLogo As New XRPictureBox
    Friend WithEvents txtVersao As New XRLabel
    Friend WithEvents subReportPedidoFornecedorItem As New XRSubreport
    Friend WithEvents Empresa As New Parameter
    Friend WithEvents RazaoEmpresa As New Parameter

    Public Sub New()
        Empresa.Name = "Empresa" : Empresa.Visible = False
        RazaoEmpresa.Name = "RazaoEmpresa" : RazaoEmpresa.Visible = False
        Parameters.AddRange(New Parameter() {Empresa, RazaoEmpresa})
        TopMargin.HeightF = 30
        BottomMargin.HeightF = 30

        picLogo.LocationFloat = New DevExpress.Utils.PointFloat(0, 0)
        picLogo.SizeF = New SizeF(120, 60)
        picLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        Dim lblEmpresa As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(130, 0), .SizeF = New SizeF(500, 20), .Font = New Font("Arial", 10, FontStyle.Bold)}
        lblEmpresa.DataBindings.Add(New XRBinding(Empresa, "Text", ""))
        Dim lblRazao As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(130, 20), .SizeF = New SizeF(500, 18)}
        lblRazao.DataBindings.Add(New XRBinding(RazaoEmpresa, "Text", ""))
        Dim lblTitulo As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(130, 40), .SizeF = New SizeF(500, 20), .Font = New Font("Arial", 11, FontStyle.Bold), .Text = "Pedido de Compra"}
        PageHeader.Controls.AddRange(New XRControl() {picLogo, lblEmpresa, lblRazao, lblTitulo})
        PageHeader.HeightF = 66

        Dim y As Single = 0
        For Each campo As String() In New String()() {
                New String() {"numero_pedido", "Nº do Pedido: {0}", "numero_cotacao", "Nº da Cotação: {0}"},
                New String() {"fantasia", "Fornecedor: {0}", "codigo_fornecedor", "Código: {0}"},
                New String() {"razao", "Razão Social: {0}", "email", "E-mail: {0}"},
                New String() {"forma_pagamento", "Forma de Pagamento: {0}", "previsao", "Previsão de Entrega: {0:dd/MM/yyyy}"},
                New String() {"minimo_entrega", "Mínimo para Entrega: {0:c2}", "nome_operador", "Comprador: {0}"},
                New String() {"nome_operador_autorizacao", "Autorizado por: {0}", "datahora", "Data: {0:dd/MM/yyyy HH:mm}"},
                New String() {"obs_estoque", "Observação: {0}", "", ""}}
            For c As Integer = 0 To 1
                If campo(c * 2) = "" Then Continue For
                Dim lbl As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(c * 370, y), .SizeF = New SizeF(IIf(c = 0 And campo(2) = "", 740, 365), 17), .Font = New Font("Arial", 8)}
                lbl.DataBindings.Add(New XRBinding("Text", Nothing, campo(c * 2), campo(c * 2 + 1)))
                Detail.Controls.Add(lbl)
            Next
            y += 18
        Next
        subReportPedidoFornecedorItem.LocationFloat = New DevExpress.Utils.PointFloat(0, y + 4)
        subReportPedidoFornecedorItem.SizeF = New SizeF(740, 40)
        Detail.Controls.Add(subReportPedidoFornecedorItem)
        Detail.HeightF = y + 50
        Detail.PageBreak = PageBreak.AfterBand

        txtVersao.LocationFloat = New DevExpress.Utils.PointFloat(0, 2)
        txtVersao.SizeF = New SizeF(400, 16)
        PageFooter.Controls.Add(txtVersao)
        PageFooter.HeightF = 20
        Bands.AddRange(New Band() {TopMargin, PageHeader, Detail, PageFooter, BottomMargin})
    End Sub

    ''' <summary>
    ''' Fills the item list with the lines of the current supplier's order.
    ''' </summary>
    Private Sub subReportPedidoFornecedorItem_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles subReportPedidoFornecedorItem.BeforePrint
        Try
            Dim itens As New DataTable
            itens.Columns.Add("codigo", GetType(Double))
            itens.Columns.Add("descricao", GetType(String))
            itens.Columns.Add("qtd", GetType(Double))
            itens.Columns.Add("und_compra", GetType(String))
            itens.Columns.Add("unitario", GetType(Double))
            itens.Columns.Add("SomaProduto", GetType(Double))
            itens.Columns.Add("SomaTotalQtd", GetType(Double))
            itens.Columns.Add("SomaTotalProduto", GetType(Double))
            Dim numeroCotacao As String = Convert.ToString(GetCurrentColumnValue("numero_cotacao"))
            Dim fornecedor As String = Convert.ToString(GetCurrentColumnValue("codigo_fornecedor"))
            Dim qtdTotal As Double = 0, valorTotal As Double = 0
            For Each linha As DataRow In ConsultaMysqlParametros("select codigo_produto,descricao_produto,qtd,und_compra,unitario from gw_compras_cotacao where excluido=0 and finalizado=1 and pedido_gerado=1 and idloja=@p0 and numero_cotacao=@p1 and codigo_vencedor=@p2 order by descricao_produto", Idloja, numeroCotacao, fornecedor).Rows
                Dim qtd As Double = CDbl(linha("qtd")), unitario As Double = CDbl(linha("unitario"))
                qtdTotal += qtd
                valorTotal += qtd * unitario
                itens.Rows.Add(linha("codigo_produto"), linha("descricao_produto"), qtd, linha("und_compra"), unitario, qtd * unitario, qtdTotal, valorTotal)
            Next
            CType(subReportPedidoFornecedorItem.ReportSource, XtraReport).DataSource = itens
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

End Class
