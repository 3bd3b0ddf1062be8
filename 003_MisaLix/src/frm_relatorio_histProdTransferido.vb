''' <summary>
''' The products moved from one table or card to another in the period (gw_trans_mesas), by day.
''' </summary>
Public Class frm_relatorio_histProdTransferido
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Histórico de Produtos Transferidos", True)
        Name = "frm_relatorio_histProdTransferido"
        ColunaGrupo = "Data"
        ColunasMoeda = {"Unitário", "Total"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select data_base as `Data`,mesa_origem as `Origem`,mesa_destino as `Destino`,codigo_produto as `Código`,descricao_produto as `Descrição`,qtd as `Qtd`,unitario as `Unitário`,total as `Total`,nome_operador as `Operador`,nome_gerente as `Gerente`,datahora as `Data/Hora` from gw_trans_mesas where idloja {lojas} and data_base between @p0 and @p1 order by datahora", Inicio, Fim)
    End Function
End Class
