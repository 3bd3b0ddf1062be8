''' <summary>
''' The transfers between bank accounts made in the period (gw_financeiro_transferencia), by the account debited.
''' </summary>
Public Class frm_relatorio_financeiro_transferenciabancaria
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Relatório de Transferências Bancárias", True)
        Name = "frm_relatorio_financeiro_transferenciabancaria"
        ColunaGrupo = "Banco Débito"
        ColunasMoeda = {"Valor"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select id as `Nº`,data as `Data`,bancodebito as `Banco Débito`,bancocredito as `Banco Crédito`,valor as `Valor`,saldodebito as `Saldo Anterior Débito`," &
                             "saldoatual_debito as `Saldo Atual Débito`,saldocredito as `Saldo Anterior Crédito`,saldoatual_credito as `Saldo Atual Crédito`,observacao as `Observação`," &
                             "nome_operador as `Operador`,datahora as `Data/Hora` from gw_financeiro_transferencia where excluido=0 and idloja {lojas} and data between @p0 and @p1 order by bancodebito,data,id", Inicio, Fim)
    End Function
End Class
