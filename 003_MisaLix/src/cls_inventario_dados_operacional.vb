' Holds the identifying and status data of one inventory record, such as store, cash register,
' operator, inventory number, flags, notes, a counting operator and a store text, plus a
' cls_utilitarios reference. Every property reads and writes its private field directly, with no
' validation, conversion or side effect. Values stay exactly as last assigned, and calls can come
' in any order. Numbers that are never set read 0 and strings read Nothing.
Imports System
Public Class cls_inventario_dados_operacional

    ''' <summary>
    ''' The type at the end of a comma list applies to every name in it, so all four fields are
    ''' Integer and start at 0.
    ''' </summary>
    Private _id, _idlojaCadastro, _numero_caixa, _codigo_operador As Integer
    Private _nome_operador As String
    ''' <summary>
    ''' The excluido and finalizado flags are plain Integers, and nothing here limits them to
    ''' particular values, so callers decide what each number means.
    ''' </summary>
    Private _numero_inventario, _excluido, _finalizado As Integer
    Private _observacao As String
    ''' <summary>
    ''' This is a Double, while codigo_operador is an Integer, so copying between the two needs a
    ''' conversion; whole numbers up to 2^53 survive exactly, e.g. 1234 reads back as 1234.
    ''' </summary>
    Private _codigo_operador_contagem As Double
    Private _nome_operador_contagem As String
    ''' <summary>
    ''' This is one String, and nothing in this class splits or parses it.
    ''' </summary>
    Private _Lojas As String
    Private _utilitariosBarra As cls_utilitarios

    Public Property id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    Public Property idlojaCadastro As Integer
        Get
            Return _idlojaCadastro
        End Get
        Set(ByVal value As Integer)
            _idlojaCadastro = value
        End Set
    End Property


    Public Property numero_caixa As Integer
        Get
            Return _numero_caixa
        End Get
        Set(ByVal value As Integer)
            _numero_caixa = value
        End Set
    End Property

    Public Property codigo_operador As Integer
        Get
            Return _codigo_operador
        End Get
        Set(ByVal value As Integer)
            _codigo_operador = value
        End Set
    End Property
    Public Property nome_operador As String
        Get
            Return _nome_operador
        End Get
        Set(ByVal value As String)
            _nome_operador = value
        End Set
    End Property

    Public Property numero_inventario As Integer
        Get
            Return _numero_inventario
        End Get
        Set(ByVal value As Integer)
            _numero_inventario = value
        End Set
    End Property

    Public Property excluido As Integer
        Get
            Return _excluido
        End Get
        Set(ByVal value As Integer)
            _excluido = value
        End Set
    End Property
    Public Property finalizado As Integer
        Get
            Return _finalizado
        End Get
        Set(ByVal value As Integer)
            _finalizado = value
        End Set
    End Property

    Public Property observacao As String
        Get
            Return _observacao
        End Get
        Set(ByVal value As String)
            _observacao = value
        End Set
    End Property

    Public Property codigo_operador_contagem As Double
        Get
            Return _codigo_operador_contagem
        End Get
        Set(ByVal value As Double)
            _codigo_operador_contagem = value
        End Set
    End Property


    Public Property nome_operador_contagem As String
        Get
            Return _nome_operador_contagem
        End Get
        Set(ByVal value As String)
            _nome_operador_contagem = value
        End Set
    End Property

    Public Property Lojas As String
        Get
            Return _Lojas
        End Get
        Set(ByVal value As String)
            _Lojas = value
        End Set
    End Property

    ''' <summary>
    ''' This class never creates or calls this object; it only returns what was last assigned.
    ''' </summary>
    Public Property utilitariosBarra As cls_utilitarios
        Get
            Return _utilitariosBarra
        End Get
        Set(value As cls_utilitarios)
            _utilitariosBarra = value
        End Set
    End Property

End Class
