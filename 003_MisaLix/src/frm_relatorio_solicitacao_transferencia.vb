''' <summary>
''' The stock transfer requests made in the period by the ticked stores (gw_estoque_transferencia_solicitacao), with the transfer that served them.
''' </summary>
Public Class frm_relatorio_solicitacao_transferencia
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Relatório de Solicitações de Transferência", True)
        Name = "frm_relatorio_solicitacao_transferencia"
        ColunaGrupo = "Nº Solicitação"
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select numero_solicitacao as `Nº Solicitação`,data_base as `Data`,fantasia_solicitacao as `Solicitante`,fantasia_lancamento as `Fornecedora`,setor_estoque as `Setor`,codigo_produto as `Código`,descricao as `Descrição`,qtd_geral as `Qtd`,und_selecionado as `Und`,if(finalizado=1,'FINALIZADA','PENDENTE') as `Situação`,transferencia_numero as `Nº Transferência`,nome_operador as `Operador` from gw_estoque_transferencia_solicitacao where excluido=0 and idloja_solicitacao {lojas} and data_base between @p0 and @p1 order by numero_solicitacao,descricao", Inicio, Fim)
    End Function
End Class
