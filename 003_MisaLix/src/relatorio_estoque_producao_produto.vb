' Before the ingredient subreport prints, this code reads the production number and product code
' from the master report's current row. It loads matching rows through the shared cls_producao
' instance and binds them to the subreport's nested report. The store id must be set on that
' instance before the load call. Errors are logged rather than raised.
Imports DevExpress.XtraReports.UI

Public Class relatorio_estoque_producao_produto

    ''' <summary>
    ''' This one instance is reused on every print; the handler resets its store id before each
    ''' load.
    ''' </summary>
    Private cadastroProducao As New cls_producao

    Private Sub subReportFichaTecnicaInsumos_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles subReportProducaoProdutoInsumos.BeforePrint
        Try
            Dim subreport As XRSubreport = TryCast(sender, XRSubreport)
            Dim master_Report As XtraReport = TryCast(subreport.Report, XtraReport)
            ' Values come back as text and are turned into numbers with CDbl below, so non-numeric
            ' text throws and ends in the Catch.
            Dim numero_producao As String = master_Report.GetCurrentColumnValue("numero_producao").ToString
            Dim codigo_produto As String = master_Report.GetCurrentColumnValue("codigo_produto").ToString

            Dim tabelaInformacoesInsumos As New DataTable
            tabelaInformacoesInsumos.Columns.Add("codigo_insumo", GetType(Double))
            tabelaInformacoesInsumos.Columns.Add("descricao_insumo", GetType(String))
            tabelaInformacoesInsumos.Columns.Add("preco_compra", GetType(Double))
            tabelaInformacoesInsumos.Columns.Add("und_insumo", GetType(String))
            tabelaInformacoesInsumos.Columns.Add("Fator", GetType(Double))
            tabelaInformacoesInsumos.Columns.Add("und_vendainsumo", GetType(String))
            tabelaInformacoesInsumos.Columns.Add("qtd", GetType(Double))
            tabelaInformacoesInsumos.Columns.Add("Perda_Qtd", GetType(Double))
            tabelaInformacoesInsumos.Columns.Add("Perda_Perc", GetType(Double))
            tabelaInformacoesInsumos.Columns.Add("valor_perda", GetType(Double))
            tabelaInformacoesInsumos.Columns.Add("rendimento_liquido", GetType(String))
            tabelaInformacoesInsumos.Columns.Add("valor_custo", GetType(Double))
            tabelaInformacoesInsumos.Columns.Add("ValorCustoLiquido", GetType(Double))

            ' Set first so the load call runs with the licensed store's id.
            cadastroProducao.idLojaCadastro = mdllicenca.Idloja

            tabelaInformacoesInsumos = cadastroProducao.CarregaInformacoesRelatorioProducaoDetalhe(CDbl(numero_producao), CDbl(codigo_produto), Nothing)

            ' Binding the nested ReportSource, not the XRSubreport control, decides which rows the
            ' subreport bands print.
            subReportProducaoProdutoInsumos.ReportSource.DataSource = tabelaInformacoesInsumos

        Catch ex As Exception
            ' If anything fails before the binding, the subreport keeps its previous DataSource
            ' and the error number and description are only logged.
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub
End Class
