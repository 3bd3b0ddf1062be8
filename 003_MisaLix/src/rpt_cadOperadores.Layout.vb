Imports DevExpress.XtraReports.UI

''' <summary>
''' The layout of the operators' report: one block per operator (cls_rpt_cadOperadores) with name,
''' profile, address, documents and finance, lines between the parts, and the operator's contacts
''' below in the contact layout.
''' </summary>
Partial Public Class rpt_cadOperadores

    Friend WithEvents Detail As New DetailBand
    Friend WithEvents TopMargin As New TopMarginBand
    Friend WithEvents BottomMargin As New BottomMarginBand

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        XrLabel37 = New XRLabel With {.Text = "Relatório de Operadores", .Font = New Font("Arial", 11, FontStyle.Bold), .SizeF = New SizeF(400, 20)}
        XrLabel56 = New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(420, 0), .SizeF = New SizeF(330, 20)}
        XrLabel56.DataBindings.Add(New XRBinding("Text", Nothing, "empresa"))
        Dim linhas() As XRLine = {New XRLine, New XRLine, New XRLine, New XRLine, New XRLine, New XRLine, New XRLine, New XRLine, New XRLine, New XRLine, New XRLine}
        XrLine2 = linhas(0) : XrLine3 = linhas(1) : XrLine4 = linhas(2) : XrLine5 = linhas(3) : XrLine6 = linhas(4) : XrLine7 = linhas(5)
        XrLine9 = linhas(6) : XrLine11 = linhas(7) : XrLine18 = linhas(8) : XrLine19 = linhas(9) : XrLine20 = linhas(10)
        Dim campos()() As String = {New String() {"codigo", "nome", "sobrenome", "perfil", "setor", "desabilitado"},
                                    New String() {"cep", "endereco", "numero", "complemento", "bairro", "cidade", "estado"},
                                    New String() {"cpf", "rg", "carteiraProfissional", "cargo", "salario", "comissao", "pontos"},
                                    New String() {"plano1", "plano2", "plano3", "plano4", "dataNascimento", "dataAdmissao"}}
        Dim topo As Single = 0
        For parte As Integer = 0 To campos.Length - 1
            Dim largura As Single = 750 / campos(parte).Length
            For i As Integer = 0 To campos(parte).Length - 1
                Dim campo As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(i * largura, topo), .SizeF = New SizeF(largura, 18), .Font = New Font("Arial", 8)}
                campo.DataBindings.Add(New XRBinding("Text", Nothing, campos(parte)(i)))
                Detail.Controls.Add(campo)
            Next
            topo += 20
            linhas(parte).LocationFloat = New DevExpress.Utils.PointFloat(0, topo)
            linhas(parte).SizeF = New SizeF(750, 2)
            Detail.Controls.Add(linhas(parte))
            topo += 4
        Next
        subReportContatosOperadores = New XRSubreport With {.LocationFloat = New DevExpress.Utils.PointFloat(0, topo), .SizeF = New SizeF(750, 30), .ReportSource = New rpt_CadEntregadores_Item}
        Detail.Controls.Add(subReportContatosOperadores)
        Detail.HeightF = topo + 34
        TopMargin.Controls.AddRange(New XRControl() {XrLabel37, XrLabel56})
        TopMargin.HeightF = 40
        BottomMargin.HeightF = 30
        Bands.AddRange(New Band() {TopMargin, Detail, BottomMargin})
    End Sub

End Class
