Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters

''' <summary>
''' One support service order (gw_assistencia_os) with the modules it covers below.
''' </summary>
Public Class rpt_suporte_os
    Inherits relatorio_estoque_listagem

    Friend WithEvents subRelatorioModulos As New XRSubreport
    Friend pctLogo As XRPictureBox = picLogo

    Public Sub New()
        MyBase.New("Ordem de Serviço",
                   New String() {"numero_os", "fantasia", "razao", "cliente_endereco", "cliente_endereco_numero", "cliente_bairro", "cliente_cidade", "cliente_ddd", "cliente_telefone", "solicitante", "ocorrencia", "datahora_previsao"},
                   New String() {"Nº OS", "Fantasia", "Razão", "Endereço", "Nº", "Bairro", "Cidade", "DDD", "Telefone", "Solicitante", "Ocorrência", "Previsão"})
        subRelatorioModulos.LocationFloat = New DevExpress.Utils.PointFloat(0, 20)
        subRelatorioModulos.SizeF = New SizeF(750, 40)
        Detail.Controls.Add(subRelatorioModulos)
        Detail.HeightF = 64
    End Sub

End Class
