' Fills a supplier's product subreport in a purchase-quotation report just before it prints. The
' handler reads the quotation number and supplier code from the parent report's current row. It
' queries the quotation lines won by that supplier and copies them into an in-memory table with
' per-line and running totals. It then binds that table to the subreport.
Imports DevExpress.XtraReports.UI
Imports MySql.Data.MySqlClient

Public Class relatorio_cotacao_compras_pedido_realizado

    ''' <summary>
    ''' Runs once for each parent row that shows the subreport, so each supplier gets its own
    ''' product list.
    ''' </summary>
    Private Sub subReportFornecedorProduto_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles subReportFornecedorProduto.BeforePrint

        Try

            Dim dtConsulta As New DataTable
            Dim dtFornecedor As New DataTable

            Dim dtServico As New DataTable

            ' Column order must match the argument order of Rows.Add in the loop below, because
            ' values are placed by position.
            dtServico.Columns.Add("fantasia", GetType(String))
            dtServico.Columns.Add("codigo", GetType(Double))
            dtServico.Columns.Add("descricao", GetType(String))
            dtServico.Columns.Add("unitario", GetType(Double))
            dtServico.Columns.Add("qtd", GetType(Double))
            dtServico.Columns.Add("und_compra", GetType(String))
            dtServico.Columns.Add("SomaProduto", GetType(Double))
            dtServico.Columns.Add("SomaTotalProduto", GetType(Decimal))
            dtServico.Columns.Add("SomaTotalQtd", GetType(Decimal))

            ' If the sender is not an XRSubreport, TryCast yields Nothing and the next line
            ' throws, which lands in the Catch.
            Dim subreport As XRSubreport = TryCast(sender, DevExpress.XtraReports.UI.XRSubreport)
            Dim report As XtraReport = TryCast(subreport.Report, XtraReport)
            Dim mCodigoCotacao As String = report.GetCurrentColumnValue("numero_cotacao").ToString
            ' The column value is turned into text and then implicitly converted to Double, so a
            ' non-numeric code throws and is logged.
            Dim cod_fornecedor As Double = report.GetCurrentColumnValue("codigo_fornecedor").ToString

            Dim dTotalFinanceiro As Decimal = 0.0

            Dim dTotalQtd As Decimal = 0.0
            Dim Fantasia As String
            Dim produto_codigo As Double
            Dim produto_descricao As String
            Dim produto_unitario As Double
            Dim produto_total As Double
            Dim produto_qtd As Double
            Dim und_compra As String

            ' Keeps only undeleted lines of the current store that already produced an order, are
            ' finalized and not pending, and belong to this quotation with this supplier as
            ' winner.
            dtConsulta = RealizaConecaoMysqlDataTable("SELECT cc.id, cc.codigo_produto," &
                                                        " cc.numero_cotacao, cc.descricao_produto," &
                                                        " cc.und_compra, cc.qtd, cc.unitario," &
                                                        " cc.codigo_vencedor, cc.Fantasia_vencedor," &
                                                        " cc.numero_pedido FROM gw_compras_cotacao As cc" &
                                                        " WHERE cc.excluido = 0 AND cc.idloja = '" & MySqlHelper.EscapeString(If(Idloja, String.Empty)) & "'" &
                                                        " AND cc.pedido_gerado = 1 AND cc.finalizado = 1" &
                                                        " AND cc.pendente = 0 AND cc.numero_cotacao = '" & MySqlHelper.EscapeString(mCodigoCotacao) & "'" &
                                                        " AND cc.codigo_vencedor = '" & cod_fornecedor & "'")

            If dtConsulta.Rows.Count > 0 Then

                For i = 0 To dtConsulta.Rows.Count - 1

                    Fantasia = dtConsulta.Rows(i).Item("Fantasia_vencedor")
                    produto_codigo = dtConsulta.Rows(i).Item("codigo_produto")
                    produto_descricao = dtConsulta.Rows(i).Item("descricao_produto")
                    produto_unitario = dtConsulta.Rows(i).Item("unitario")
                    produto_qtd = dtConsulta.Rows(i).Item("qtd")
                    und_compra = dtConsulta.Rows(i).Item("und_compra")
                    ' For example, a unit price of 2.5 and a quantity of 4 give a line total of
                    ' 10.
                    produto_total = produto_unitario * produto_qtd

                    dTotalFinanceiro = dTotalFinanceiro + (produto_unitario * produto_qtd)
                    dTotalQtd = dTotalQtd + produto_qtd

                    dtServico.Rows.Add(Fantasia, produto_codigo, produto_descricao, produto_unitario, produto_qtd, und_compra, produto_total, dTotalFinanceiro, dTotalQtd)

                Next

            End If

            dtConsulta = Nothing

            ' When no lines match, the subreport is bound to an empty table.
            subReportFornecedorProduto.ReportSource.DataSource = dtServico

        Catch ex As Exception
            ' On any error the data source is not reassigned and the error is recorded through
            ' GravaErroGeral.
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
