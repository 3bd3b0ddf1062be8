''' <summary>
''' Rotinas comuns aos cadastros escritos para o MisaLix.
''' </summary>
Module MdlCadastros
    ''' <summary>Insere um registro vazio da loja na tabela e devolve o seu id.</summary>
    Public Function NovoRegistro(ByVal tabela As String, ByVal idLojaCadastro As Object) As String
        ConsultaMysqlParametros("insert into " & tabela & " (idloja) values (@p0)", idLojaCadastro)
        Return ConsultaMysqlParametros("select id from " & tabela & " where idloja=@p0 order by id desc limit 1", idLojaCadastro).Rows(0)("id").ToString
    End Function
End Module
