''' <summary>
''' Carries one cash-book entry's data: amounts, payment, bank, dates, notes and ids are all
''' strings, while the three sector and operation properties use their own types.
''' </summary>
Public Class cls_financeiro_livro_caixa_dados
    Public Property NumeroConta As String
    Public Property ValorBruto As String
    Public Property Desconto As String
    Public Property Acrescimo As String
    Public Property Liquido As String
    Public Property FormaPagamento As String
    Public Property Especie As String
    Public Property CodigoBanco As String
    Public Property DataCompensacao As String
    Public Property ObsBaixa As String
    Public Property IdLojaCadastro As String
    Public Property SetorFinanceiro As SetorFinanceiro
    Public Property IdLivroCaixa As String
    Public Property SetorOperacao As LocalOperacaoFinanceiro
    Public Property MotivoExclusao As String
    Public Property SetorReferencia As SetorReferenciaConta
    ''' <summary>
    ''' Boolean, so it is False unless a caller sets it.
    ''' </summary>
    Public Property ContaAntecipada As Boolean
End Class
