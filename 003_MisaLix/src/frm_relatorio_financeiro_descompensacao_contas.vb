''' <summary>
''' The settlements undone in the period: the cash book's entries removed (gw_financeiro_livrocaixa, excluido=1)
''' with the reason given, by bank.
''' </summary>
Partial Public Class frm_relatorio_financeiro_descompensacao_contas

    Public Sub New()
        MyBase.New("Relatório de Descompensação de Contas", True)
        Name = "frm_relatorio_financeiro_descompensacao_contas"
        ColunaGrupo = "Banco"
        ColunasMoeda = {"Valor"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select numero_conta as `Nº Conta`,banco as `Banco`,setor_financeiro as `Setor`,nome_fantasia as `Credor/Devedor`,forma_pagamento as `Forma Pagamento`," &
                             "data_compensacao as `Compensação`,liquido_conta as `Valor`,motivo as `Motivo`,datahora_excluido as `Descompensada em`,nome_operador as `Operador`" &
                             " from gw_financeiro_livrocaixa where excluido=1 and idloja {lojas} and date(datahora_excluido) between @p0 and @p1 order by banco,datahora_excluido", Inicio, Fim)
    End Function
End Class
