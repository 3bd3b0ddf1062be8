#Region "Imports"
#End Region

''' <summary>
''' One financial entry matched against cash and bank records; holds data only, with no checks or
''' calculations.
''' </summary>
Public Class cls_financeiro_conciliacao_lancamento

#Region "Propriedades"
    ''' <summary>
    ''' Defaults to False, so an entry that never sets this counts as not manual.
    ''' </summary>
    Public Property PagamentoManual As Boolean 'verifica se o pagamento é manual
    Public Property Periodo As String 'Ao serem conciliados os pagamentos do período, contém o período de brusca
    Public Property IdLancamentoCaixa As String 'sempre que ocorre um pagamento é gerado um lançamento no caixa para conciliar
    Public Property RazaoCredor As String 'razao do credor
    Public Property FantasiaCredor As String 'nome do credor
    Public Property SetorCadastroCredor As SetorCadastro 'entidade do credor
    Public Property IdCredor As String 'id do credor
    ''' <summary>
    ''' Expense plan levels belong to the creditor and are kept apart from the income levels Plano1
    ''' to Plano4.
    ''' </summary>
    Public Property Plano4Despesa As String ' plano de despesa nivel 4 do credor
    Public Property Plano3Despesa As String ' plano de despesa nivel 3 do credor
    Public Property Plano2Despesa As String ' plano de despesa nivel 2 do credor
    Public Property Plano1Despesa As String ' plano de despesa nivel 1 do credor
    Public Property DiaSemana As String
    Public Property IdLancamentoFinanceiro As String 'como é valor liquido, o abatimento pode gerar mais de 1lançametno
    Public Property RazaoSocialCliente As String 'razao do cliente
    Public Property NomeClienteFantasia As String 'nome do cliente
    Public Property CodigoCliente As String 'id do cliente
    ''' <summary>
    ''' Dates are kept as text and never parsed here, so every writer must use the same format.
    ''' </summary>
    Public Property DataVencimento As String 'dataVencimento do lancamento
    Public Property IdVinculado As String 'venda que gerou o lancamento
    Public Property NumeroCaixaMovimento As String 'número do movimento do caixa caso seja gerado
    Public Property DataAberturaCaixa As String 'qual a data do caiax aberto 
    Public Property SetorCadastro As SetorCadastro 'entidade do cliente
    Public Property NumeroFechamento As String 'numero do fechamento
    Public Property Observacao As String 'observacao do caixa do fechamento
    Public Property Banco As String 'nome do banco de onde saiu o dinheiro
    Public Property IdBanco As String
    Public Property DataEmissao As String 'data de emissao do LAncamento
    Public Property DiasRecebimento As String 'dia do recebimento
    ''' <summary>
    ''' Amounts are text too and start as Nothing, not "0"; readers must handle that before doing
    ''' arithmetic.
    ''' </summary>
    Public Property Liquido As String 'valor liquido juros e desconto
    Public Property Acrescimo As String 'valor acrescido
    Public Property Desconto As String 'valor descontado
    Public Property ValorBruto As String 'valor bruto é o valor inicial inicial
    Public Property TaxaDesconto As String 'taxa de desconto incidida
    Public Property Plano4 As String ' plano de receita nivel 4 
    Public Property Plano3 As String ' plano de receita nivel 3 
    Public Property Plano2 As String ' plano de receita nivel 2 
    Public Property Plano1 As String ' plano de receita nivel 1 
    Public Property Razao As String 'razao cadastrada da empresa
    Public Property Fantasia As String 'nome cadastrado da empresa
    Public Property IdCredorDevedor As String 'id cadastrado da empresa 
    Public Property SetorFinanceiro As SetorFinanceiro 'entidade da empresa
#End Region

End Class
