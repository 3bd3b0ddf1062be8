' Carries the header of one stock requisition, plus the data recorded when that requisition is
' returned, and a cls_utilitarios reference. The request fields are all stored as text, including
' the date, store id and operator code, so whatever format a caller writes is what later readers
' get back. The return fields are typed: an Integer code, a timestamp and a date. Every property
' is a direct pass-through with no checks, so these fields have no required order of assignment.
Imports System
Public Class cls_requisicao_estoque_dados_requisicao

    ''' <summary>
    ''' One comma list makes these ten fields String; no date, number or code format is checked on
    ''' assignment, and each starts as Nothing.
    ''' </summary>
    Private _numeroRequisicao, _dataRequisicao _
    , _setorRequisicao,_idLojaCadastro, _estoqueSaida _
    , _estoqueEntrada, _setorConsumoPerda _
    , _codigoOperadorSolicitanta, _nomeOperadorSolicitante _
    , _numeroSolicitacao  As String

    ''' <summary>
    ''' Unlike the request fields, this code is an Integer, so an unset value reads 0 rather than
    ''' Nothing.
    ''' </summary>
    Private _retorno As Integer
    Private _motivo_retorno As String
    ''' <summary>
    ''' Date and DateTime are the same type in VB, and data_retorno keeps any time part it is given,
    ''' since no setter truncates to the date; both start at 01/01/0001 00:00.
    ''' </summary>
    Private _datahora_retorno As DateTime
    Private _data_retorno As Date
    Private _nome_retorno As String
    ''' <summary>
    ''' This class never creates or calls this object; it only returns what was last assigned.
    ''' </summary>
    Private _utilitariosBarra As cls_utilitarios
    Private _ocorrencia As String

    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property
    Public Property UtilitariosBarra As cls_utilitarios
        Get
            Return _utilitariosBarra
        End Get
        Set(value As cls_utilitarios)
            _utilitariosBarra = value
        End Set
    End Property


    Public Property NumeroSolicitacao As String
        Get
            Return _numeroSolicitacao
        End Get
        Set(value As String)
            _numeroSolicitacao = value
        End Set
    End Property

    Public Property NomeOperadorSolicitante As String
        Get
            Return _nomeOperadorSolicitante
        End Get
        Set(value As String)
            _nomeOperadorSolicitante = value
        End Set
    End Property

    Public Property CodigoOperadorSolicitanta As String
        Get
            Return _codigoOperadorSolicitanta
        End Get
        Set(value As String)
            _codigoOperadorSolicitanta = value
        End Set
    End Property

    Public Property SetorConsumoPerda As String
        Get
            Return _setorConsumoPerda
        End Get
        Set(value As String)
            _setorConsumoPerda = value
        End Set
    End Property

    Public Property EstoqueEntrada As String
        Get
            Return _estoqueEntrada
        End Get
        Set(value As String)
            _estoqueEntrada = value
        End Set
    End Property

    Public Property EstoqueSaida As String
        Get
            Return _estoqueSaida
        End Get
        Set(value As String)
            _estoqueSaida = value
        End Set
    End Property

    Public Property IdLojaCadastro As String
        Get
            Return _idLojaCadastro
        End Get
        Set(value As String)
            _idLojaCadastro = value
        End Set
    End Property

    Public Property SetorRequisicao As String
        Get
            Return _setorRequisicao
        End Get
        Set(value As String)
            _setorRequisicao = value
        End Set
    End Property

    ''' <summary>
    ''' This is a String, so a date written as 05/03 stays that exact text; reading it as a date is
    ''' left to the caller and to the format that caller used.
    ''' </summary>
    Public Property DataRequisicao As String
        Get
            Return _dataRequisicao
        End Get
        Set(value As String)
            _dataRequisicao = value
        End Set
    End Property

    ''' <summary>
    ''' The empty parentheses declare no parameters, so this property behaves like the others
    ''' without them.
    ''' </summary>
    Public Property NumeroRequisicao() As String
        Get
            Return _numeroRequisicao
        End Get
        Set(ByVal value As String)
            _numeroRequisicao = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here ties retorno to motivo_retorno or to the return dates, so any combination can
    ''' be stored.
    ''' </summary>
    Public Property retorno As Integer
        Get
            Return _retorno
        End Get
        Set(ByVal value As Integer)
            _retorno = value
        End Set
    End Property
    Public Property motivo_retorno As String
        Get
            Return _motivo_retorno
        End Get
        Set(ByVal value As String)
            _motivo_retorno = value
        End Set
    End Property

    Public Property datahora_retorno As Date
        Get
            Return _datahora_retorno
        End Get
        Set(ByVal value As Date)
            _datahora_retorno = value
        End Set
    End Property
    Public Property data_retorno As Date
        Get
            Return _data_retorno
        End Get
        Set(ByVal value As Date)
            _data_retorno = value
        End Set
    End Property
    Public Property nome_retorno As String
        Get
            Return _nome_retorno
        End Get
        Set(ByVal value As String)
            _nome_retorno = value
        End Set
    End Property

End Class
