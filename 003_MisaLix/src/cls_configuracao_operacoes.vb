''' <summary>
''' Holds one operations setting, a Boolean stock-sector restriction flag that starts False and is
''' stored unchecked.
''' </summary>
Public Class cls_configuracao_operacoes
    Private _estoqueSetorRestringir As Boolean
    Public Property EstoqueSetorRestringir As Boolean
        Get
            Return Me._estoqueSetorRestringir
        End Get
        Set(value As Boolean)
            Me._estoqueSetorRestringir = value
        End Set
    End Property
End Class
