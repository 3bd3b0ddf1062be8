''' <summary>
''' Cadastro das naturezas de operação da empresa (gw_natureza_operacao).
''' </summary>
Public Class cls_natureza_operacao
    Public Property idLojaCadastrada As Double = Val(Idloja)
    Public Property codigoNaturezaOperacao As String
    Public Property descricaoNaturezaOperacao As String

    Public Function CarregaListaNaturezaOperacao() As DataTable
        Dim tabela As New DataTable
        tabela.Columns.Add("Código", GetType(Double))
        tabela.Columns.Add("Natureza da Operação", GetType(String))
        tabela.Columns.Add("Data Atualização", GetType(String))
        tabela.Columns.Add("Operador", GetType(String))
        For Each linha As DataRow In ConsultaMysqlParametros("select id,descricao,datahora,nome_operador from gw_natureza_operacao where excluido=0 and idloja=@p0 order by descricao asc", idLojaCadastrada).Rows
            tabela.Rows.Add(linha("id"), linha("descricao"), linha("datahora").ToString, linha("nome_operador"))
        Next
        Return tabela
    End Function

    Public Sub VerificaNaturezaOperacaoDisponivel()
        If ConsultaMysqlParametros("select id from gw_natureza_operacao where excluido=0 and idloja=@p0 and descricao=@p1 and id<>@p2", idLojaCadastrada, descricaoNaturezaOperacao, Val(codigoNaturezaOperacao)).Rows.Count > 0 Then
            Throw New Exception("Natureza da operação já cadastrada.")
        End If
    End Sub

    Public Function Gravar() As String
        If Not IsNumeric(codigoNaturezaOperacao) Then
            codigoNaturezaOperacao = NovoRegistro("gw_natureza_operacao", idLojaCadastrada)
        End If
        ConsultaMysqlParametros("update gw_natureza_operacao set descricao=@p1,datahora=now(),codigo_operador=@p2,nome_operador=@p3 where id=@p0", codigoNaturezaOperacao, descricaoNaturezaOperacao, CodigoUsuarioAbertura, NomeUsuarioAbertura)
        Return codigoNaturezaOperacao
    End Function

    Public Sub Excluir()
        ConsultaMysqlParametros("update gw_natureza_operacao set excluido=1,datahora=now(),codigo_operador=@p2,nome_operador=@p3 where id=@p0 and idloja=@p1", codigoNaturezaOperacao, idLojaCadastrada, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub
End Class
