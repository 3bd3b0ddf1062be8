''' <summary>
''' The tables and cards whose bill was closed more than once in the period (gw_fechadas_mesas), with how many times they were reopened.
''' </summary>
Public Class frm_relatorio_hitMesaCartaoReabertos
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Histórico de Mesas/Cartões Reabertos", True)
        Name = "frm_relatorio_hitMesaCartaoReabertos"
        ColunaGrupo = "Data"
        ColunasMoeda = {"Líquido"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select data_base as `Data`,mesa as `Mesa/Cartão`,numero_pedido as `Nº Pedido`,count(*)-1 as `Reaberturas`,max(liquido) as `Líquido`,max(datahora) as `Último Fechamento`,max(nome_operador) as `Operador` from gw_fechadas_mesas where idloja {lojas} and data_base between @p0 and @p1 group by idloja,data_base,mesa,numero_pedido having count(*)>1 order by data_base,mesa", Inicio, Fim)
    End Function
End Class
