' Loads the inputs subreport's rows just before it prints, once per parent row, using the parent
' report's current product code. The loader gets the store id first and returns the DataTable
' bound to the subreport; any exception is logged instead of stopping the print.
Imports System.Drawing.Printing

Public Class relatorio_ficha_tecnica
    Private cadastroFichaTecnica As cls_ficha_tecnica = New cls_ficha_tecnica

    Private Sub relatorio_ficha_tecnica_BeforePrint(sender As Object, e As PrintEventArgs) Handles Me.BeforePrint

    End Sub

    Private Sub subReportFichaTecnicaInsumos_BeforePrint(sender As Object, e As PrintEventArgs) Handles subReportFichaTecnicaInsumos.BeforePrint
        Try
            'Subreport...
            Dim srp As DevExpress.XtraReports.UI.XRSubreport = TryCast(sender, DevExpress.XtraReports.UI.XRSubreport)
            ' srp.Report is the report that holds the subreport control, so its current column
            ' value comes from the parent row now printing.
            Dim xrp As DevExpress.XtraReports.UI.XtraReport = TryCast(srp.Report, DevExpress.XtraReports.UI.XtraReport)
            Dim productParam As String

            productParam = xrp.GetCurrentColumnValue("codigo_produtomaster").ToString()

            'Criando e Adicionando as colunas a DataTable...
            Dim dt As New DataTable()
            dt.Columns.Add("codigo_insumo", GetType(Double))
            dt.Columns.Add("descricao_insumo", GetType(String))
            dt.Columns.Add("preco_compra", GetType(Double))
            dt.Columns.Add("und_insumo", GetType(String))
            dt.Columns.Add("Fator", GetType(Double))
            dt.Columns.Add("und_vendainsumo", GetType(String))
            dt.Columns.Add("qtd", GetType(Double))
            dt.Columns.Add("Perda_Qtd", GetType(Double))
            dt.Columns.Add("Perda_Perc", GetType(Double))
            dt.Columns.Add("valor_perda", GetType(Double))
            dt.Columns.Add("rendimento_liquido", GetType(String))
            dt.Columns.Add("valor_custo", GetType(Double))
            dt.Columns.Add("ValorCustoLiquido", GetType(Double))

            ' The store id is assigned to the loader before every load call.
            cadastroFichaTecnica.idLojaCadastro = mdllicenca.Idloja

            ' An empty or non-numeric product code makes CDbl throw, so the Catch runs and the
            ' subreport keeps its previous data source.
            dt = cadastroFichaTecnica.CarregaListaRelatorioFichaTecnicaInsumos(CDbl(productParam))

            CType(subReportFichaTecnicaInsumos.ReportSource, DevExpress.XtraReports.UI.XtraReport).DataSource = dt

        Catch ex As Exception
            ' Inside a Catch, Err holds the caught exception's number and description for the
            ' shared error logger.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
