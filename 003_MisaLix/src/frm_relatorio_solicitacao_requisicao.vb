''' <summary>
''' The goods requests made in the period (gw_estoque_solicitacao), pending or served by a requisition.
''' </summary>
Public Class frm_relatorio_solicitacao_requisicao
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Relatório de Solicitações de Mercadoria", True)
        Name = "frm_relatorio_solicitacao_requisicao"
        ColunaGrupo = "Nº Solicitação"
        ColunasMoeda = {"Total"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select numero_solicitacao as `Nº Solicitação`,data_base as `Data`,setor_estoque as `Setor`,codigo_produto as `Código`,descricao_produto as `Descrição`,qtd as `Qtd`,und as `Und`,total_geral as `Total`,if(finalizado=1,'FINALIZADA','PENDENTE') as `Situação`,observacao as `Observação`,nome_operador as `Operador` from gw_estoque_solicitacao where excluido=0 and idloja {lojas} and data_base between @p0 and @p1 order by numero_solicitacao,descricao_produto", Inicio, Fim)
    End Function
End Class
