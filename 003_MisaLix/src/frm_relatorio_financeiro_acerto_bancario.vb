''' <summary>
''' The balances set by hand on the bank accounts in the period (gw_financeiro_saldo, frm_financeiro_acerto_saldo), by account.
''' </summary>
Public Class frm_relatorio_financeiro_acerto_bancario
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Relatório de Acertos Bancários", True)
        Name = "frm_relatorio_financeiro_acerto_bancario"
        ColunaGrupo = "Banco"
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select s.id as `Nº`,b.nome_instituicao as `Banco`,s.data_base as `Data`,s.saldo as `Saldo` from gw_financeiro_saldo s left join gw_banco b on b.id=s.codigo_banco" &
                             " where s.excluido=0 and s.idloja {lojas} and s.data_base between @p0 and @p1 order by b.nome_instituicao,s.data_base,s.id", Inicio, Fim)
    End Function
End Class
