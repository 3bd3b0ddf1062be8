Imports DevExpress.XtraReports.UI

''' <summary>
''' Sub-report of the purchase request report: one block per product subgroup of a request, its
''' products in the sub-report below.
''' </summary>
Public Class relatorio_solicitacao_compras_relatorios_itens
    Inherits relatorio_estoque_listagem

    Friend WithEvents subReportItensSolicitacaoCompra As New XRSubreport
    Private SolicitacaoCompra As New cls_solicitacao_compras

    Public Sub New()
        MyBase.New("", New String() {"subGrupo"}, New String() {"SubGrupo"})
        subReportItensSolicitacaoCompra.LocationFloat = New DevExpress.Utils.PointFloat(0, 18)
        subReportItensSolicitacaoCompra.SizeF = New SizeF(750, 30)
        Detail.Controls.Add(subReportItensSolicitacaoCompra)
        Detail.HeightF = 50
    End Sub

    Private Sub subReportItensSolicitacaoCompra_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles subReportItensSolicitacaoCompra.BeforePrint
        Try
            Dim numeroSolicitacao As Double = CDbl(GetCurrentColumnValue("numero_solicitacao").ToString)
            SolicitacaoCompra.idloja = CDbl(GetCurrentColumnValue("idLoja").ToString)
            subReportItensSolicitacaoCompra.ReportSource.DataSource = SolicitacaoCompra.ImprimirSolicitacaoComprasItens(numeroSolicitacao, GetCurrentColumnValue("subGrupo").ToString)
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

End Class
