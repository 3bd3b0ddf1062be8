''' <summary>
''' The price changes made by markup in the period (gw_markup_alteracao), by markup number.
''' </summary>
Public Class frm_relatorio_markup
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Relatório de Markup", True)
        Name = "frm_relatorio_markup"
        ColunaGrupo = "Nº Markup"
        ColunasMoeda = {"Valor Anterior", "Valor Alterado"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select numero_markup as `Nº Markup`,data as `Data`,codigo_produto as `Código`,descricao as `Descrição`,valor_anterior as `Valor Anterior`,valor_alterado as `Valor Alterado`,if(desfazer=1,'SIM','NÃO') as `Desfeito`,nome_operador as `Operador` from gw_markup_alteracao where idloja {lojas} and data between @p0 and @p1 order by numero_markup,descricao", Inicio, Fim)
    End Function
End Class
