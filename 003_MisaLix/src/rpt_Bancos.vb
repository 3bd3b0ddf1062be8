Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' The bank accounts of the ticked stores, with their contacts below each one.
''' </summary>
Public Class rpt_Bancos
    Inherits relatorio_estoque_listagem

    Friend WithEvents subReportContatosBanco As New XRSubreport
    Friend NomeEmpresa As New Parameter
    Friend DataImpressao As New Parameter

    Public Sub New()
        MyBase.New("Relatório de Bancos",
                   New String() {"nome_instituicao", "agencia", "conta", "gerente", "telefone", "cidade", "estado", "limite"},
                   New String() {"Instituição", "Agência", "Conta", "Gerente", "Telefone", "Cidade", "UF", "Limite"})
        CriaParametro(NomeEmpresa, "NomeEmpresa", "Empresa")
        CriaParametro(DataImpressao, "DataImpressao", "Data")
        subReportContatosBanco.LocationFloat = New DevExpress.Utils.PointFloat(0, 20)
        subReportContatosBanco.SizeF = New SizeF(750, 40)
        Detail.Controls.Add(subReportContatosBanco)
        Detail.HeightF = 64
    End Sub

End Class
