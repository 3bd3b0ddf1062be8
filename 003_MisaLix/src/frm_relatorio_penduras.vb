''' <summary>
''' The orders left on account (penduras) in the period (gw_penduras), by customer, paid or not.
''' </summary>
Public Class frm_relatorio_penduras
    Inherits frm_relatorio_padrao

    Public Sub New()
        MyBase.New("Relatório de Penduras", True)
        Name = "frm_relatorio_penduras"
        ColunaGrupo = "Cliente"
        ColunasMoeda = {"Total Produtos", "Serviço", "Desconto", "Valor Pendura", "Valor Pago"}
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Return ConsultaLojas("select nome_cliente as `Cliente`,data_base as `Data`,modulo as `Módulo`,numero_pedido as `Nº Pedido`,telefone as `Telefone`,razao_empresa_convenio as `Convênio`,total_produto as `Total Produtos`,servico as `Serviço`,desconto as `Desconto`,valor_pendura as `Valor Pendura`,valor_pago as `Valor Pago`,if(pago=1,'SIM','NÃO') as `Pago`,datahora_pag as `Data Pagamento`,nome_operador as `Operador` from gw_penduras where idloja {lojas} and data_base between @p0 and @p1 order by nome_cliente,datahora", Inicio, Fim)
    End Function
End Class
