' Fills the subreport of supplier products in a purchase quotation report before each print. The
' handler reads the quotation number and supplier code from the row the outer report is printing.
' It then loads the finalized quotation items that this supplier won for the current store. Each
' item becomes a row in an in-memory table that carries line totals and running totals. That table
' becomes the data source of the subreport.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports MySql.Data.MySqlClient
Imports System.Drawing.Font

Public Class relatorio_cotacao_compras_pre_pedido
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Sub subReportFornecedorProduto_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles subReportFornecedorProduto.BeforePrint
        Try
            Dim dtb_composicao0, dtbFornecedores As New DataTable
            Dim strNumCotacao As String, strFornecedor As Double
            Dim report As DevExpress.XtraReports.UI.XtraReport

            ' Create and fill a datatable.
            Dim table0 As New DataTable
            ' Configure columns.
            table0.Columns.Add("fantasia", GetType(String))
            table0.Columns.Add("codigo", GetType(Double))
            table0.Columns.Add("descricao", GetType(String))
            table0.Columns.Add("unitario", GetType(Double))
            table0.Columns.Add("qtd", GetType(Double))
            table0.Columns.Add("und_compra", GetType(String))
            table0.Columns.Add("SomaProduto", GetType(Double))
            table0.Columns.Add("SomaTotalProduto", GetType(Decimal))
            table0.Columns.Add("SomaTotalQtd", GetType(Decimal))

            Dim subReport As XRSubreport = TryCast(sender, XRSubreport)
            ' The Report property of the subreport control gives the report that contains it, so
            ' GetCurrentColumnValue reads the outer row being printed.
            report = TryCast(subReport.Report, XtraReport)
            'se existir pela menos uma composicao de produto soma sub total dos itens
            strNumCotacao = report.GetCurrentColumnValue("numero_cotacao").ToString
            ' A supplier code that is not numeric throws here, and control jumps to the Catch
            ' before the subreport's source is replaced.
            strFornecedor = CDbl(report.GetCurrentColumnValue("codigo_fornecedor").ToString)
            Dim strSubTotalComposicao, strTotal As Decimal
            Dim NomeFantasia As String
            Dim SomaProduto, unitario, qtd As Double
            Dim CodigoProduto As Double
            Dim Descricao As String
            Dim Und_compra As String
            strSubTotalComposicao = 0
            strTotal = 0

            ' Only items that are not deleted, are finalized and are not pending, and that match
            ' the store, this quotation and this winning supplier, are returned.
            dtb_composicao0 = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, numero_cotacao, descricao_produto, und_compra, qtd, unitario, codigo_vencedor, fantasia_vencedor FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & Idloja & "' AND finalizado = 1 AND pendente = 0 AND numero_cotacao = '" & MySqlHelper.EscapeString(strNumCotacao) & "' AND codigo_vencedor = '" & CStr(strFornecedor) & "'")
            If dtb_composicao0.Rows.Count > 0 Then
                For a As Integer = 0 To (dtb_composicao0.Rows.Count - 1)
                    NomeFantasia = CStr(dtb_composicao0.Rows(a).Item("fantasia_vencedor"))
                    CodigoProduto = CDbl(dtb_composicao0.Rows(a).Item("codigo_produto"))
                    Descricao = CStr(dtb_composicao0.Rows(a).Item("descricao_produto"))
                    unitario = CDbl(dtb_composicao0.Rows(a).Item("unitario"))
                    qtd = CDbl(dtb_composicao0.Rows(a).Item("qtd"))
                    Und_compra = CStr(dtb_composicao0.Rows(a).Item("und_compra"))
                    SomaProduto = unitario * qtd
                    ' These totals run across rows, so the last row holds the grand totals. For
                    ' example, items (2 × 3) then (5 × 1) give line totals 6 and 5, running value
                    ' 6 then 11, and running quantity 3 then 4.
                    strSubTotalComposicao = strSubTotalComposicao + (unitario * qtd)
                    strTotal = strTotal + qtd

                    table0.Rows.Add(NomeFantasia, CodigoProduto, Descricao, unitario, qtd, Und_compra, SomaProduto, strSubTotalComposicao, strTotal)
                Next
            End If
            dtb_composicao0 = Nothing

            ' If the query returns no rows, an empty table is still bound, so the subreport prints
            ' no item rows.
            CType(subReportFornecedorProduto.ReportSource, DevExpress.XtraReports.UI.XtraReport).DataSource = table0
        Catch ex As Exception
            ' Any failure is logged with its error number and description, and the report keeps
            ' printing.
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try

    End Sub


End Class
