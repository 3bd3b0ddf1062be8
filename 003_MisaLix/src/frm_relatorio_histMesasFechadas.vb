''' <summary>
''' The tables and cards closed in the period (gw_fechadas_mesas), by day.
''' </summary>
Public Class frm_relatorio_histMesasFechadas
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Histórico de Mesas/Cartões Fechados", True)
        Name = "frm_relatorio_histMesasFechadas"
        ColunaGrupo = "Data"
        ColunasMoeda = {"Total Produtos", "Serviço", "Desconto", "Líquido"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select data_base as `Data`,mesa as `Mesa/Cartão`,numero_pedido as `Nº Pedido`,qtd_pessoas as `Pessoas`,total_produto as `Total Produtos`,servico as `Serviço`,desconto as `Desconto`,liquido as `Líquido`,nome_operador as `Operador`,datahora as `Data/Hora` from gw_fechadas_mesas where idloja {lojas} and data_base between @p0 and @p1 order by datahora", Inicio, Fim)
    End Function
End Class
