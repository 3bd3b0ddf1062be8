Imports DevExpress.XtraReports.UI

Public Class rpt_forma_recebimento

    ''' <summary>
    ''' Runs each time the embedded subreport is about to print and rebuilds its data from the
    ''' parent report's current row, so each parent row shows its own list of payment records.
    ''' </summary>
    Private Sub subReportFormaRecebimento_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles subReportFormaRecebimento.BeforePrint
        Try
            Dim tabela As New DataTable
            Dim tabelaDestino As New DataTable
            Dim tabelaVendedor As New DataTable

            ' The sender is the subreport control, and its Report is the parent report whose
            ' current row supplies the filter values; if either cast yields Nothing, the next line
            ' throws and the Catch below handles it.
            Dim report As XtraReport = TryCast(TryCast(sender, XRSubreport).Report, XtraReport)

            Dim tipoForma As String = report.GetCurrentColumnValue("tipo").ToString()
            ' The column text is converted implicitly to Integer, so a non-numeric value raises a
            ' conversion exception that goes to the Catch.
            Dim opcaoRelatorio As Integer = report.GetCurrentColumnValue("opcaoFiltro").ToString()
            Dim lojaPesquisa As String = report.GetCurrentColumnValue("lojaPesquisa").ToString()
            ' Every destination column is String, and Rows.Add below fills them by position, so
            ' this column order and the argument order there must stay in step.
            tabelaDestino.Columns.Add("descricao", GetType(String))
            tabelaDestino.Columns.Add("dias", GetType(String))
            tabelaDestino.Columns.Add("desconto", GetType(String))
            tabelaDestino.Columns.Add("operador", GetType(String))
            tabelaDestino.Columns.Add("plano1", GetType(String))
            tabelaDestino.Columns.Add("plano2", GetType(String))
            tabelaDestino.Columns.Add("plano3", GetType(String))
            tabelaDestino.Columns.Add("plano4", GetType(String))
            tabelaDestino.Columns.Add("plano1Despesa", GetType(String))
            tabelaDestino.Columns.Add("plano2Despesa", GetType(String))
            tabelaDestino.Columns.Add("plano3Despesa", GetType(String))
            tabelaDestino.Columns.Add("plano4Despesa", GetType(String))
            tabelaDestino.Columns.Add("observacao", GetType(String))
            tabelaDestino.Columns.Add("dataatualizacao", GetType(String))
            tabelaDestino.Columns.Add("banco", GetType(String))
            tabelaDestino.Columns.Add("codigoexterno", GetType(String))
            tabelaDestino.Columns.Add("carteira", GetType(String))
            tabelaDestino.Columns.Add("diasemana", GetType(String))

            ' Backslashes and single quotes in tipo are doubled before quoting, while lojaPesquisa
            ' is inserted raw inside parentheses and must already be a complete SQL condition;
            ' GROUP BY ID yields one row per ID, sorted ascending.
            tabelaVendedor = RealizaConecaoMysqlDataTable("SELECT descricao, tipo, dias, desconto, nome_operador, plano1, plano2, plano3, plano4, plano1desconto, plano2desconto, plano3desconto, plano4desconto, observacao, datahora, codigo_integracao, banco, carteira_nome, dia_semanda " &
                   "FROM gw_formas_recebimento " &
                   "WHERE tipo = '" & Replace(Replace(Trim(tipoForma), "\", "\\"), "'", "''") & "' " &
                   "AND excluido = '" & opcaoRelatorio & "' " &
                   "AND (" & lojaPesquisa & ") " &
                   "GROUP BY ID ORDER BY ID ASC")

            ' With zero rows the destination table keeps its columns but has no rows, and it is
            ' still bound below, so the subreport prints no detail lines.
            If tabelaVendedor.Rows.Count > 0 Then
                For l = 0 To tabelaVendedor.Rows.Count - 1
                    ' The source order differs from the SELECT: banco comes before
                    ' codigo_integracao here to match the destination columns, and datahora fills
                    ' dataatualizacao.
                    tabelaDestino.Rows.Add(tabelaVendedor.Rows(l).Item("descricao"),
                                           tabelaVendedor.Rows(l).Item("dias"),
                                           tabelaVendedor.Rows(l).Item("desconto"),
                                           tabelaVendedor.Rows(l).Item("nome_operador"),
                                           tabelaVendedor.Rows(l).Item("plano1"),
                                           tabelaVendedor.Rows(l).Item("plano2"),
                                           tabelaVendedor.Rows(l).Item("plano3"),
                                           tabelaVendedor.Rows(l).Item("plano4"),
                                           tabelaVendedor.Rows(l).Item("plano1desconto"),
                                           tabelaVendedor.Rows(l).Item("plano2desconto"),
                                           tabelaVendedor.Rows(l).Item("plano3desconto"),
                                           tabelaVendedor.Rows(l).Item("plano4desconto"),
                                           tabelaVendedor.Rows(l).Item("observacao"),
                                           tabelaVendedor.Rows(l).Item("datahora"),
                                           tabelaVendedor.Rows(l).Item("banco"),
                                           tabelaVendedor.Rows(l).Item("codigo_integracao"),
                                           tabelaVendedor.Rows(l).Item("carteira_nome"),
                                           tabelaVendedor.Rows(l).Item("dia_semanda"))
                Next
            End If

            ' Assigning DataSource here replaces whatever the subreport was bound to for the
            ' previous parent row.
            subReportFormaRecebimento.ReportSource.DataSource = tabelaDestino
        Catch ex As Exception
            ' On any exception the assignment above is skipped, so the subreport keeps its earlier
            ' data source, and the error number and description go to GravaErroGeral.
            GravaErroGeral(Err().Number, Err().Description, Nothing)
        End Try
    End Sub

End Class
