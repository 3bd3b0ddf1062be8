' Holds the text fields of a show ticket and compares instances only by their show number. The
' fields cover show dates and times, the issuing company, the operator and cash register, price,
' order and QR data. Most fields are public auto-properties whose names begin with an underscore.
' The like-named properties further down wrap those same auto-properties, so both names reach one
' value. NumeroShow and NumeroIngressoShow expose Double values kept in String and Integer fields,
' converting on every read and write, and equality and hashing rest on NumeroShow.
Imports MySql.Data.MySqlClient
Imports System


Public Class clsBdIngresso : Implements IEquatable(Of clsBdIngresso)

    ''' <summary>
    ''' Unlike the others this is a plain private field, reachable only through dataFinalShow.
    ''' </summary>
    Private _dataFinalShow As String
    ''' <summary>
    ''' Each auto-property here is the storage read and written by the property of the same name
    ''' without the underscore, so setting either name changes the other.
    ''' </summary>
    Public Property _horaFinalShow As String
    Public Property _pacoteImpressao As String
    Public Property _numeroCaixaIngresso As String
    Public Property _codigoOperadorIngresso As String
    Public Property _dataOperacao As String
    Public Property _numeroIngresso As String
    Public Property _dataShow As String
    Public Property _diaShow As String
    Public Property _horaShow As String
    Public Property _razaoSocial As String
    Public Property _enderecoEmpresa As String
    Public Property _numeroEndereco As String
    Public Property _bairroEmpresa As String
    Public Property _cnpjEmpresa As String
    Public Property _ieEmpresa As String
    Public Property _ccmEmpresa As String
    Public Property _telefoneEmpresa As String
    Public Property _ingressoVip As String
    Public Property _sexo As String
    Public Property _valor As String
    Public Property _descricaoIngresso As String
    Public Property _numeroPedido As String
    Public Property _numeroRps As String
    Public Property _codigoQRCode As String


    'Header
    Public Property dataFinalShow() As String
        Get
            Return _dataFinalShow
        End Get
        Set(ByVal Value As String)
            _dataFinalShow = Value
        End Set
    End Property

    Public Property horaFinalShow() As String
        Get
            Return _horaFinalShow
        End Get
        Set(ByVal Value As String)
            _horaFinalShow = Value
        End Set
    End Property


    Public Property pacoteImpressao() As String
        Get
            Return _pacoteImpressao
        End Get
        Set(ByVal Value As String)
            _pacoteImpressao = Value
        End Set
    End Property

    Public Property NumeroCaixaIngresso() As String
        Get
            Return _numeroCaixaIngresso
        End Get
        Set(ByVal Value As String)
            _numeroCaixaIngresso = Value
        End Set
    End Property


    Public Property CodigoOperadorIngresso() As String
        Get
            Return _codigoOperadorIngresso
        End Get
        Set(ByVal Value As String)
            _codigoOperadorIngresso = Value
        End Set
    End Property
    Public Property DataOperacao() As String
        Get
            Return _dataOperacao
        End Get
        Set(ByVal Value As String)
            _dataOperacao = Value
        End Set
    End Property

    ''' <summary>
    ''' The Double is kept as text in _numeroShow: set turns it into a string and get converts that
    ''' string back to Double on every read.
    ''' </summary>
    Public Property NumeroShow() As Double
        Get
            Return _numeroShow
        End Get
        Set(ByVal Value As Double)
            _numeroShow = Value
        End Set
    End Property
    Private _numeroShow As String

    ''' <summary>
    ''' The value is kept in an Integer, so set rounds with the half-to-even rule: 2.5 becomes 2 and
    ''' 3.5 becomes 4. Values outside the Integer range throw OverflowException.
    ''' </summary>
    Public Property NumeroIngressoShow() As Double
        Get
            Return _numeroIngressoShow
        End Get
        Set(ByVal Value As Double)
            _numeroIngressoShow = Value
        End Set
    End Property

    Private _numeroIngressoShow As Integer

    Public Overrides Function ToString() As String
        ' Joins the integer ticket number and the show number, so 7 and 12 give "ID: 7   Name:
        ' 12".
        Return "ID: " & _numeroIngressoShow & "   Name: " & NumeroShow
    End Function
    Public Overrides Function Equals(ByVal obj As [Object]) As Boolean
        If obj Is Nothing Then
            Return False
        End If
        ' Any object that is not a clsBdIngresso fails TryCast and compares unequal, while a match
        ' goes on to the typed overload.
        Dim objAsTest = TryCast(obj, clsBdIngresso)
        If objAsTest Is Nothing Then
            Return False
        Else
            Return Equals(objAsTest)
        End If
    End Function
    Public Overrides Function GetHashCode() As Integer
        ' The Double is narrowed to Integer with the same rounding, so 12.5 gives 12, and equal
        ' show numbers give equal hash codes, as Equals requires.
        Return NumeroShow
    End Function
    ''' <summary>
    ''' Only NumeroShow is compared, so two tickets with different ticket numbers or dates for the
    ''' same show count as equal.
    ''' </summary>
    Public Overloads Function Equals(ByVal other As clsBdIngresso) As Boolean Implements IEquatable(Of clsBdIngresso).Equals
        If other Is Nothing Then
            Return False
        End If
        Return (Me.NumeroShow.Equals(other.NumeroShow))
    End Function


End Class
