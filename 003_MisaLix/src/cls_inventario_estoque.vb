''' <summary>
''' Pairs a numeric stock identifier, held as a Double, with its text description; both properties
''' just store and return the last value, starting at 0 and Nothing.
''' </summary>
Public Class cls_inventario_estoque

    Private _id_estoque As Double
    Private _descricao_estoque As String

    Public Property id_estoque As Double
        Get
            Return _id_estoque
        End Get
        Set(ByVal value As Double)
            _id_estoque = value
        End Set
    End Property

    Public Property descricao_estoque As String
        Get
            Return _descricao_estoque
        End Get
        Set(ByVal value As String)
            _descricao_estoque = value
        End Set
    End Property
End Class
