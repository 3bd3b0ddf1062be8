''' <summary>Report of the bank accounts (gw_banco) of the ticked stores; it prints as rpt_Bancos, with each bank's contacts.</summary>
Public Class frm_relatorio_cadBanco
    Inherits frm_relatorio_cadastro_lista

    Public Sub New()
        MyBase.New(New cls_relatorio_bancos, "CarregaBancos", "Relatório de Bancos")
    End Sub

    Protected Overrides Sub Imprimir()
        If grdViewRelatorio.RowCount > 0 Then relatorio.CarregaImpressaoBancos(NomeFantasia)
    End Sub
End Class
