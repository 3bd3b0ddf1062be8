''' <summary>
''' A customer's mailing (groups, e-mail models, campaigns and labels of cls_clientes_maladireta)
''' and the file of its support layout (gw_clientes.arquivo_layout).
''' </summary>
Partial Public Class cls_cadastro_cliente

    Public MalaDireta As New cls_clientes_maladireta

    Private _nomeArquivoLayout As String

    ''' <summary>
    ''' The support layout file of the customer in Codigo; read from the customer until one is set.
    ''' </summary>
    Public Property NomeArquivoLayout As String
        Get
            If _nomeArquivoLayout Is Nothing Then
                Dim cliente As DataTable = ConsultaMysqlParametros("select arquivo_layout from gw_clientes where id=@p0", Codigo)
                Return If(cliente.Rows.Count > 0, cliente.Rows(0)("arquivo_layout").ToString, "")
            End If
            Return _nomeArquivoLayout
        End Get
        Set(ByVal value As String)
            _nomeArquivoLayout = value
        End Set
    End Property

    Public Sub GravaNomeArquivoLayout()
        ConsultaMysqlParametros("update gw_clientes set arquivo_layout=@p1 where id=@p0", Codigo, If(_nomeArquivoLayout, ""))
    End Sub

End Class
