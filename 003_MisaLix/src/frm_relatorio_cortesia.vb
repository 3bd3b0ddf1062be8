''' <summary>
''' The orders given as courtesy in the period (gw_cortesia), with who received and who allowed them.
''' </summary>
Public Class frm_relatorio_cortesia
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Relatório de Cortesias", True)
        Name = "frm_relatorio_cortesia"
        ColunaGrupo = "Data"
        ColunasMoeda = {"SubTotal", "Desconto", "Serviço", "Valor Cortesia"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select data_base as `Data`,modulo as `Módulo`,mesa as `Mesa/Cartão`,numero_pedido as `Nº Pedido`,identificacao as `Identificação`,concat_ws(' ',nome,sobrenome) as `Nome`,subtotal as `SubTotal`,desconto as `Desconto`,servico as `Serviço`,valor_cortesia as `Valor Cortesia`,nome_gerente as `Gerente`,nome_operador as `Operador` from gw_cortesia where excluido=0 and idloja {lojas} and data_base between @p0 and @p1 order by datahora", Inicio, Fim)
    End Function
End Class
