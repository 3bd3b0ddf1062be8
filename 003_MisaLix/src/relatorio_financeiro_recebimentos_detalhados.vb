Imports DevExpress.XtraReports.UI
Imports DevExpress.Utils

''' <summary>
''' The receipts of a closing by payment method and type (gw_caixa_detalhatemp) in the cash
''' reconciliation printout: counted (BORDERO), system and finance values with their differences,
''' whose texts and totals the reconciliation screen fills.
''' </summary>
Public Class relatorio_financeiro_recebimentos_detalhados
    Inherits relatorio_financeiro_listagem

    Friend txtCaixaValor, txtSistemaValor, txtCxSistemaValor, txtFinanceiroValor, txtFinanceiroSistemaValor As XRLabel
    Friend txtTotalCaixaValor, txtTotalSistemaValor, txtTotalCxSistemaValor, txtTotalFinanceiroValor, txtTotalFinanceiroSistemaValor As XRLabel

    Public Sub New()
        MyBase.New("", New String() {"recebimento", "tipo"}, New String() {"Recebimento", "Tipo"}, Nothing, 220)
        Dim valores() As XRLabel = Valores5(Detail, 0)
        txtCaixaValor = valores(0) : txtSistemaValor = valores(1) : txtCxSistemaValor = valores(2) : txtFinanceiroValor = valores(3) : txtFinanceiroSistemaValor = valores(4)
        Dim legendas() As XRLabel = Valores5(ReportHeader, ReportHeader.HeightF - 18)
        Dim textos() As String = {"Caixa", "Sistema", "Cx (-) Sistema", "Financeiro", "Fin. (-) Sistema"}
        For i As Integer = 0 To 4
            legendas(i).Text = textos(i)
            legendas(i).Font = New Font("Arial", 8, FontStyle.Bold)
        Next
        ReportFooter.Controls.Add(New XRLabel With {.Text = "Total", .Font = New Font("Arial", 8, FontStyle.Bold), .LocationFloat = New PointFloat(0, 2), .SizeF = New SizeF(220, 16)})
        Dim totais() As XRLabel = Valores5(ReportFooter, 2)
        txtTotalCaixaValor = totais(0) : txtTotalSistemaValor = totais(1) : txtTotalCxSistemaValor = totais(2) : txtTotalFinanceiroValor = totais(3) : txtTotalFinanceiroSistemaValor = totais(4)
        ReportFooter.HeightF = 20
    End Sub

    Private Function Valores5(ByVal faixa As Band, ByVal y As Single) As XRLabel()
        Dim labels(4) As XRLabel
        For i As Integer = 0 To 4
            labels(i) = New XRLabel With {.Font = New Font("Arial", 8), .LocationFloat = New PointFloat(222 + i * 83, y), .SizeF = New SizeF(82, 16)}
            faixa.Controls.Add(labels(i))
        Next
        Return labels
    End Function

End Class
