''' <summary>
''' Cadastro das categorias de clientes (gw_clientes_categoria).
''' </summary>
Public Class cls_cadastro_categoria_clientes
    Public Property IdLojaCadastro As String
    Public Property idCategoria As String
    Public Property descricaoCategoria As String

    Public Function CarregaCategoriaCliente() As DataTable
        Dim tabela As New DataTable
        tabela.Columns.Add("id", GetType(Double))
        tabela.Columns.Add("Categoria", GetType(String))
        tabela.Columns.Add("Data", GetType(Date))
        tabela.Columns.Add("Operador", GetType(String))
        For Each linha As DataRow In ConsultaMysqlParametros("select id,categoria,datahora,nome_operador from gw_clientes_categoria where excluido=0 and idloja=@p0 order by categoria asc", IdLojaCadastro).Rows
            tabela.Rows.Add(linha("id"), linha("categoria"), linha("datahora"), linha("nome_operador"))
        Next
        Return tabela
    End Function

    Public Sub VerificaCategoriaClienteExiste()
        If ConsultaMysqlParametros("select id from gw_clientes_categoria where excluido=0 and idloja=@p0 and categoria=@p1 and id<>@p2", IdLojaCadastro, descricaoCategoria, Val(idCategoria)).Rows.Count > 0 Then
            Throw New Exception("Categoria já cadastrada, operação cancelada.")
        End If
    End Sub

    Public Sub VerificaDisponibilidadeExcluir()
        If ConsultaMysqlParametros("select id from gw_clientes where excluido=0 and idloja=@p0 and categoria=@p1 limit 1", IdLojaCadastro, descricaoCategoria).Rows.Count > 0 Then
            Throw New Exception("A categoria " & descricaoCategoria & " está em uso no cadastro de clientes, operação cancelada.")
        End If
    End Sub

    Public Function Gravar() As Boolean
        If Not IsNumeric(idCategoria) Then idCategoria = NovoRegistro("gw_clientes_categoria", IdLojaCadastro)
        ConsultaMysqlParametros("update gw_clientes_categoria set categoria=@p1,datahora=now(),codigo_operador=@p2,nome_operador=@p3 where id=@p0", idCategoria, descricaoCategoria, CodigoUsuarioAbertura, NomeUsuarioAbertura)
        Return True
    End Function

    Public Function Excluir() As Boolean
        ConsultaMysqlParametros("update gw_clientes_categoria set excluido=1,datahora=now(),codigo_operador=@p1,nome_operador=@p2 where id=@p0", idCategoria, CodigoUsuarioAbertura, NomeUsuarioAbertura)
        Return True
    End Function
End Class
