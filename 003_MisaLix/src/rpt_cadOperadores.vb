' Before the operator contacts subreport prints, it reads the current operator's "codigo" from the
' hosting report and loads that operator's contacts for the current store through
' cls_cadastro_contato. It copies them into a new all-string table and binds that table to the
' subreport. Any failure goes to GravaErroGeral instead of stopping the report.
Imports DevExpress.XtraReports.UI
Partial Public Class rpt_cadOperadores
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents XrLine11 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel56 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine20 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine19 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine18 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine9 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine7 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine5 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine6 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents subReportContatosOperadores As DevExpress.XtraReports.UI.XRSubreport

    ''' <summary>
    ''' One loader instance is reused for every print; its key properties are overwritten on each
    ''' call.
    ''' </summary>
    Private cadastroContato As New cls_cadastro_contato

    ''' <summary>
    ''' Runs each time the subreport is about to print, so each operator row gets its own contact
    ''' list.
    ''' </summary>
    Private Sub subReportContatosOperadores_BeforePrint1(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles subReportContatosOperadores.BeforePrint
        Try
            'Criando os objetos
            Dim dt1 As New DataTable
            Dim dt2 As New DataTable

            Dim dtOriginal As New DataTable

            Dim subreport As XRSubreport = TryCast(sender, XRSubreport)

            Dim xtraReport As XtraReport = TryCast(subreport.Report, XtraReport)

            'Obtendo o Código
            Dim Codigo As Double = xtraReport.GetCurrentColumnValue("codigo").ToString

            '****************************************
            'Obtendo a DATATABLE
            '****************************************
            dt2.Columns.Add("idSetorContato", GetType(String))
            dt2.Columns.Add("Nome_Contato", GetType(String))
            dt2.Columns.Add("Setor_Empresa", GetType(String))
            dt2.Columns.Add("Ddd", GetType(String))
            dt2.Columns.Add("Telefone", GetType(String))
            dt2.Columns.Add("Ramal", GetType(String))
            dt2.Columns.Add("Email", GetType(String))
            dt2.Columns.Add("RedeSocial", GetType(String))

            cadastroContato.IdLojaCadastro = mdllicenca.Idloja
            cadastroContato.IdSetorCadastro = Codigo
            cadastroContato.Setor = SetorCadastroContatos.Operadores

            dtOriginal = cadastroContato.CarregaInformacoesContato(False)

            For index = 0 To dtOriginal.Rows.Count - 1
                ' Source column 0 is replaced by Codigo and items 1 to 7 are copied by position,
                ' so the loaded table needs at least eight columns; three contacts give three
                ' rows, each starting with Codigo.
                dt2.Rows.Add(Codigo, dtOriginal.Rows(index).Item(1), dtOriginal.Rows(index).Item(2), dtOriginal.Rows(index).Item(3), dtOriginal.Rows(index).Item(4), dtOriginal.Rows(index).Item(5), dtOriginal.Rows(index).Item(6), dtOriginal.Rows(index).Item(7))
            Next

            dtOriginal = dt2

            ' Replacing the data source on every print keeps one operator's contacts from carrying
            ' over to the next.
            subReportContatosOperadores.ReportSource.DataSource = dt2

        Catch ex As Exception
            ' If the error happens before the data source is replaced, the subreport keeps
            ' whatever data it had before.
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

End Class
