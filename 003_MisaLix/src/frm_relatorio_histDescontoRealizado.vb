''' <summary>
''' The discounts and surcharges given on orders in the period (gw_desconto_produto), by day.
''' </summary>
Public Class frm_relatorio_histDescontoRealizado
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Histórico de Descontos Realizados", True)
        Name = "frm_relatorio_histDescontoRealizado"
        ColunaGrupo = "Data"
        ColunasMoeda = {"Valor"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select data_base as `Data`,modulo as `Módulo`,mesa as `Mesa/Cartão`,numero_pedido as `Nº Pedido`,descricaodesconto_cadastro as `Desconto`,desconto_acrescimo as `Tipo`,valor as `Valor`,nome_operador as `Operador`,nome_gerente as `Gerente`,datahora as `Data/Hora` from gw_desconto_produto where excluido=0 and idloja {lojas} and data_base between @p0 and @p1 order by datahora", Inicio, Fim)
    End Function
End Class
