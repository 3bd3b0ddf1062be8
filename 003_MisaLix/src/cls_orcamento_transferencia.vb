Option Strict On

''' <summary>
''' Holds the data for one budget-transfer movement line. Every property reads and writes its
''' backing field directly with no checks, so Nothing strings, zero numbers and negative quantities
''' are stored exactly as given.
''' </summary>
Public Class cls_orcamento_transferencia

  Private _numeroLancamento As Double
  Private _numeroOrcamento As Double
  Private _dataOperacao As Date
  ''' <summary>
  ''' Until assigned, this holds the enum's zero value, which gets a label from
  ''' ObterNomeSetorOperacao only if it equals EntradaOrcamento or SaidaOrcamento.
  ''' </summary>
  Private _setorOperacao As OpcaoOrcamentoTransferencia

  Private _codigoEmpresaEstoque As Double
  Private _fantasiaEmpresaEstoque As String
  Private _setorEstoque As String
  Private _subEstoque As String

  Private _codigoProduto As Double
  Private _qtdCompra As Double
  Private _qtdVenda As Double
  ''' <summary>
  ''' Stored on its own: nothing in the class adds up QtdVenda values into this total, so the caller
  ''' keeps the two consistent.
  ''' </summary>
  Private _qtdTotalVenda As Double

  Private _valorUnitario As Double
  ''' <summary>
  ''' Not computed from ValorUnitario and a quantity here; whatever the caller assigns is what is
  ''' returned.
  ''' </summary>
  Private _valorTotal As Double
  ''' <summary>
  ''' Like QtdTotalVenda, this is independent of QtdCompra and must be kept in step by the caller.
  ''' </summary>
  Private _qtdTotalCompra As Double
  Private _numeroSolicitacao as Double

  Public Property NumeroSolicitacao As Double
    Get
      Return _numeroSolicitacao
    End Get
    Set(ByVal value As Double)
      _numeroSolicitacao = value
    End Set
  End Property

  Public Property QtdTotalCompra As Double
    Get
      Return _qtdTotalCompra
    End Get
    Set(ByVal value As Double)
      _qtdTotalCompra = value
    End Set
  End Property

  Public Property ValorTotal As Double
    Get
      Return _valorTotal
    End Get
    Set(ByVal value As Double)
      _valorTotal = value
    End Set
  End Property

  Public Property ValorUnitario As Double
    Get
      Return _valorUnitario
    End Get
    Set(ByVal value As Double)
      _valorUnitario = value
    End Set
  End Property

  Public Property QtdTotalVenda As Double
    Get
      Return _qtdTotalVenda
    End Get
    Set(ByVal value As Double)
      _qtdTotalVenda = value
    End Set
  End Property

  Public Property QtdVenda As Double
    Get
      Return _qtdVenda
    End Get
    Set(ByVal value As Double)
      _qtdVenda = value
    End Set
  End Property

  Public Property QtdCompra As Double
    Get
      Return _qtdCompra
    End Get
    Set(ByVal value As Double)
      _qtdCompra = value
    End Set
  End Property

  Public Property codigoProduto As Double
    Get
      Return _codigoProduto
    End Get
    Set(ByVal value As Double)
      _codigoProduto = value
    End Set
  End Property

  Public Property SubEstoque As String
    Get
      Return _subEstoque
    End Get
    Set(ByVal value As String)
      _subEstoque = value
    End Set
  End Property

  Public Property SetorEstoque As String
    Get
      Return _setorEstoque
    End Get
    Set(ByVal value As String)
      _setorEstoque = value
    End Set
  End Property

  Public Property FantasiaEmpresaEstoque As String
    Get
      Return _fantasiaEmpresaEstoque
    End Get
    Set(ByVal value As String)
      _fantasiaEmpresaEstoque = value
    End Set
  End Property

  Public Property CodigoEmpresaEstoque As Double
    Get
      Return _codigoEmpresaEstoque
    End Get
    Set(ByVal value As Double)
      _codigoEmpresaEstoque = value
    End Set
  End Property

  Public Property SetorOperacao As OpcaoOrcamentoTransferencia
    Get
      Return _setorOperacao
    End Get
    Set(ByVal value As OpcaoOrcamentoTransferencia)
      _setorOperacao = value
    End Set
  End Property

  Public Property DataOperacao As Date
    Get
      Return _dataOperacao
    End Get
    Set(ByVal value As Date)
      _dataOperacao = value
    End Set
  End Property

  Public Property NumeroOrcamento As Double
    Get
      Return _numeroOrcamento
    End Get
    Set(ByVal value As Double)
      _numeroOrcamento = value
    End Set
  End Property

  Public Property NumeroLancamento As Double
    Get
      Return _numeroLancamento
    End Get
    Set(ByVal value As Double)
      _numeroLancamento = value
    End Set
  End Property

  ''' <summary>
  ''' Turns the stored operation enum into the text label used for display. EntradaOrcamento gives
  ''' "ENTRADA", SaidaOrcamento gives "SAIDA", and any other value gives an empty string rather than
  ''' an error.
  ''' </summary>
  Public Function ObterNomeSetorOperacao() As String
    Try

      Select Case _setorOperacao
        Case OpcaoOrcamentoTransferencia.EntradaOrcamento
          Return "ENTRADA"
        Case OpcaoOrcamentoTransferencia.SaidaOrcamento
          Return "SAIDA"
        Case Else
          Return ""
      End Select

    Catch ex As Exception
      ' Rethrows as a plain Exception that carries only the message, so callers lose the original
      ' exception type and stack trace.
      Throw New Exception(ex.Message)
    End Try
  End Function


End Class
