Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' One cash session's reconciliation: operator, dates, change, penduras and tips, with the summary by payment and the debts paid below.
''' </summary>
Public Class rpt_financeiro_conciliacao_caixa
    Inherits relatorio_estoque_listagem

    Friend WithEvents XrSubreport1 As New XRSubreport
    Friend WithEvents XrSubreport2 As New XRSubreport
    Friend pctLogo As XRPictureBox = picLogo
    Friend lblOperadorEmissao As New XRLabel
    Friend lblEmpresa As New XRLabel
    Friend lblDataEmissao As New XRLabel
    Friend lblVersao As XRLabel = txtVersao

    Public Sub New()
        MyBase.New("Conciliação de Caixa",
                   New String() {"numero_fechamento", "NumeroCaixaRelatorio", "PeriodoCaixa", "operador_caixa", "gerente_caixa", "data_abertura", "data_fechamento", "TrocoAbertura", "TrocoFechamento", "TrocoDiferenca", "PendurasRealizadas", "PendurasPagas", "RepiqueTotal"},
                   New String() {"Nº Fech.", "Caixa", "Período", "Operador", "Gerente", "Abertura", "Fechamento", "Troco Abert.", "Troco Fech.", "Dif. Troco", "Penduras", "Pend. Pagas", "Repique"})
        lblEmpresa.LocationFloat = New DevExpress.Utils.PointFloat(450, 0)
        lblOperadorEmissao.LocationFloat = New DevExpress.Utils.PointFloat(450, 18)
        lblDataEmissao.LocationFloat = New DevExpress.Utils.PointFloat(450, 36)
        For Each rotulo As XRLabel In {lblEmpresa, lblOperadorEmissao, lblDataEmissao}
            rotulo.SizeF = New SizeF(300, 16)
            PageHeader.Controls.Add(rotulo)
        Next
        XrSubreport1.LocationFloat = New DevExpress.Utils.PointFloat(0, 28)
        XrSubreport2.LocationFloat = New DevExpress.Utils.PointFloat(0, 72)
        For Each sub_ As XRSubreport In {XrSubreport1, XrSubreport2}
            sub_.SizeF = New SizeF(750, 40)
            ReportFooter.Controls.Add(sub_)
        Next
        ReportFooter.HeightF = 116
    End Sub

End Class
