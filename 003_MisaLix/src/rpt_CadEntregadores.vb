Imports DevExpress.XtraReports.UI

''' <summary>
''' Couriers report (cls_relatorio_entregadores): one courier a row, its contacts (gw_entregadores_contato) in
''' rpt_CadEntregadores_Item below it.
''' </summary>
Public Class rpt_CadEntregadores

    Private Sub subReportEntregadores_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles subReportEntregadores.BeforePrint
        Dim contatos As New DataTable
        For Each coluna As String In {"IdSetorCadastro", "Nome_Contato", "Setor_Empresa", "DDD", "Telefone", "ramal", "Email", "RedeSocial"}
            contatos.Columns.Add(coluna, GetType(String))
        Next
        For Each linha As DataRow In ConsultaMysqlParametros("select id,tipo_contato,ddd,telefone,email from gw_entregadores_contato where excluido=0 and codigo_entregador=@p0 and idloja=@p1",
                                                             GetCurrentColumnValue("codigo"), GetCurrentColumnValue("idloja")).Rows
            contatos.Rows.Add(linha("id"), "", linha("tipo_contato"), linha("ddd"), linha("telefone"), "", linha("email"), "")
        Next
        CType(subReportEntregadores.ReportSource, XtraReport).DataSource = contatos
    End Sub
End Class
