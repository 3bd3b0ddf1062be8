''' <summary>
''' The stock sectors report's data: the active or deleted sectors (OpcaoFiltro "0"/"1") of the
''' stores in LojaPesquisa (a condition on idloja), through cls_setor_estoque's report query.
''' </summary>
Public Class cls_relatorio_setor_estoque

    Public Property OpcaoFiltro As String = "0"
    Public Property LojaPesquisa As String = ""

    Sub CarregaCombo(ByVal Combo As ComboBox)
        Combo.Items.Clear()
        Combo.Items.Add("ATIVO")
        Combo.Items.Add("EXCLUÍDO")
        Combo.Text = "ATIVO"
    End Sub

    Public Function CarregaSetorEstoque() As DataTable
        Return New cls_setor_estoque().CarregaRelatorioSetorEstoque(LojaPesquisa, CInt(Val(OpcaoFiltro)))
    End Function

End Class
