' Stands in for the maker's GwOffice.Models: one class per evrafen table (or record) MisaLix handles, with the columns it reads and writes.
Namespace GwOffice.Models

    Public Class gw_sistema_manutencao
        Public Property id As Long
        Public Property codigo_cliente As Long
        Public Property id_master As Long
        Public Property id_revenda As Long
        Public Property fantasia_revenda As String
        Public Property razao_revenda As String
        Public Property codigo_consultor As String
        Public Property nome_consultor As String
        Public Property fantasia As String
        Public Property razao As String
        Public Property cobrar As Integer
        Public Property desativado As Boolean
        Public Property excluido As Boolean
        Public Property motivo_desativado As String
        Public Property data_cadastro As Date
        Public Property data_geracao As Date
        Public Property data_vencimento As Date
        Public Property dia_vencimento As Long
        Public Property valor As Decimal
        Public Property plano_conta1 As String
        Public Property plano_conta2 As String
        Public Property plano_conta3 As String
        Public Property plano_conta4 As String
        Public Property forma_pagamento As String
        Public Property forma_pagamento_tipo As String
        Public Property banco As String
        Public Property banco_codigo As Long
        Public Property contrato_titulo As String
        Public Property contrato_data As Date
        Public Property contrato_data_renovacao As Date
        Public Property codigo_operador As String
        Public Property nome_operador As String
    End Class

    ' A history entry of the licence manager (operation and text per customer).
    Public Class gw_sistema_historico
        Public Property codigo_cliente As Long
        Public Property operacao As String
        Public Property conteudo As String
        Public Property codigo_operador As String
        Public Property nome_operador As String
        Public Property data As Date
    End Class

    Public Class gw_clientes
        Public Property id As Long
        Public Property codigo_cliente As Long
        Public Property nome As String
        Public Property sobrenome As String
        Public Property site As String
        Public Property telefone As String
        Public Property revenda As Integer
        Public Property id_revenda As Long
        Public Property fantasia_revenda As String
        Public Property razao_revenda As String
        Public Property dia_vencimentogw As Integer
        Public Property dia_vencimento_revenda As Integer
    End Class

    Public Class gw_clientes_licenca
    End Class

    Public Class gw_contatos_gerais
        Public Property id As Long
        Public Property nome_contato As String
        Public Property email As String
    End Class

    Public Class gw_orcamento
        Public Property id As Long
        Public Property excluido As Integer
        Public Property total_geral As Decimal
        Public Property numero_orcamento As Long
        Public Property data As Date
        Public Property codigo_produto As Long
        Public Property descricao As String
        Public Property qtd As Decimal
        Public Property valor_unitario As Decimal
        Public Property pc As String
    End Class

    Public Class gw_produto
        Public Property codigo As Long
        Public Property descricao As String
        Public Property valor_venda As Decimal
    End Class

    Public Class gw_produto_tabela
        Public Property valor As Decimal
    End Class

    ' A reseller's order: the customer, the reseller and the quotation lines.
    Public Class gw_pedido_revenda
        Public Property Cliente As gw_clientes
        Public Property Revenda As gw_clientes
        Public Property Orcamento As List(Of gw_orcamento)
    End Class

    Public Class gw_banco
        Public Property id As Long
        Public Property nome_instituicao As String
    End Class

    Public Class gw_financeiro_contas
        Public Property id As Long
        Public Property compensado As Boolean
        Public Property codigo_credordevedor As String
        Public Property nome_fantasia As String
        Public Property plano1 As String
        Public Property plano2 As String
        Public Property plano3 As String
        Public Property plano4 As String
        Public Property data_emissao As Date
        Public Property data_vencimento As Date
        Public Property numero_lote As Long
        Public Property numero_referencia As String
        Public Property codigo_barras As String
        Public Property numero_documento As String
        Public Property obs As String
        Public Property manutencao_gw As Integer
        Public Property banco As String
        Public Property boleto As Integer
    End Class

End Namespace
