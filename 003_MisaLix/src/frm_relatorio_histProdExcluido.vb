''' <summary>
''' The products cancelled from orders in the period (gw_produtos_excluidos), with the reason and who allowed it.
''' </summary>
Public Class frm_relatorio_histProdExcluido
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Histórico de Produtos Cancelados", True)
        Name = "frm_relatorio_histProdExcluido"
        ColunaGrupo = "Data"
        ColunasMoeda = {"Unitário", "Total"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select data_base as `Data`,modulo as `Módulo`,mesa as `Mesa/Cartão`,numero_pedido as `Nº Pedido`,codigo_produto as `Código`,descricao_produto as `Descrição`,qtd as `Qtd`,unitario as `Unitário`,total as `Total`,motivo as `Motivo`,nome_operador as `Operador`,nome_gerente as `Gerente`,dataexcluido as `Data Exclusão` from gw_produtos_excluidos where idloja {lojas} and data_base between @p0 and @p1 order by dataexcluido", Inicio, Fim)
    End Function
End Class
