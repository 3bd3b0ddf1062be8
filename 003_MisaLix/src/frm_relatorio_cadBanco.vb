''' <summary>
''' The bank accounts of the ticked stores, active or deleted (gw_banco through cls_relatorio_bancos); printing shows the banks' report with their contacts.
''' </summary>
Public Class frm_relatorio_cadBanco
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Relatório de Bancos", False, True)
        Name = "frm_relatorio_cadBanco"
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return New cls_relatorio_bancos With {.OpcaoFiltro = Filtro, .LojaPesquisa = LojaPesquisa}.CarregaBancos()
    End Function

    Protected Overrides Sub Imprimir()
        If grdViewRelatorio.RowCount > 0 Then Call New cls_relatorio_bancos With {.OpcaoFiltro = Filtro, .LojaPesquisa = LojaPesquisa}.CarregaImpressaoBancos(New cls_utilitarios().ObtemNomeEmpresaRelatorio(grdViewEmpresa, False))
    End Sub
End Class
