''' <summary>
''' The extra change put in the cash register in the period (gw_troco_extra), by day.
''' </summary>
Public Class frm_relatorio_histTrocoextra
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Histórico de Troco Extra", True)
        Name = "frm_relatorio_histTrocoextra"
        ColunaGrupo = "Data"
        ColunasMoeda = {"Valor"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select data_base as `Data`,setor as `Setor`,valor as `Valor`,nome_operador as `Operador`,nome_gerente as `Gerente`,datahora as `Data/Hora` from gw_troco_extra where excluido=0 and idloja {lojas} and data_base between @p0 and @p1 order by datahora", Inicio, Fim)
    End Function
End Class
