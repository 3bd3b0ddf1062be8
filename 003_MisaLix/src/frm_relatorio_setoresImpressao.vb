''' <summary>Report of the print sectors (gw_setoresimpressao) of the ticked stores.</summary>
Public Class frm_relatorio_setoresImpressao
    Inherits frm_relatorio_cadastro_lista

    Public Sub New()
        MyBase.New(New cls_relatorio_setoresimpressao, "CarregaListaSetorImpressao", "Relatório de Setores de Impressão")
    End Sub
End Class
