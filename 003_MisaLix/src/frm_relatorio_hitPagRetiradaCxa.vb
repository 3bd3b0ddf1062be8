''' <summary>
''' The payments and withdrawals made from the cash register in the period (gw_pagamento_caixa), by kind.
''' </summary>
Public Class frm_relatorio_hitPagRetiradaCxa
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Histórico de Pagamentos e Retiradas do Caixa", True)
        Name = "frm_relatorio_hitPagRetiradaCxa"
        ColunaGrupo = "Tipo"
        ColunasMoeda = {"Valor"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select tipo as `Tipo`,data_base as `Data`,setor as `Setor`,descricao as `Descrição`,nome_cliente as `Cliente`,valor as `Valor`,nome_operador as `Operador`,nome_gerente as `Gerente`,datahora as `Data/Hora` from gw_pagamento_caixa where excluido=0 and idloja {lojas} and data_base between @p0 and @p1 order by datahora", Inicio, Fim)
    End Function
End Class
