''' <summary>Report of the couriers (gw_entregadores) of the ticked stores; it prints as rpt_CadEntregadores, with each courier's contacts.</summary>
Public Class frm_relatorioCadEntregadores
    Inherits frm_relatorio_cadastro_lista

    Public Sub New()
        MyBase.New(New cls_relatorio_entregadores, "CarregaListaEntregadores", "Relatório de Entregadores")
    End Sub

    Protected Overrides Sub Imprimir()
        If grdViewRelatorio.RowCount > 0 Then relatorio.CarregaImpressaoEntregadores(NomeFantasia)
    End Sub
End Class
