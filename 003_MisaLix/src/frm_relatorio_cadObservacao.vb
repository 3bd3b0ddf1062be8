''' <summary>Report of the product observations (gw_cadobs) of the ticked stores.</summary>
Public Class frm_relatorio_cadObservacao
    Inherits frm_relatorio_cadastro_lista

    Public Sub New()
        MyBase.New(New cls_relatorio_observacao, "CarregaObservacao", "Relatório de Observações")
    End Sub
End Class
