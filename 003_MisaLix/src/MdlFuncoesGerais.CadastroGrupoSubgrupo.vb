' Saves and soft-deletes records for the current store: general contacts, group/subgroup schedules
' and operators. Each function builds MySQL statements as strings and runs them through
' RealizaConecaoMysqlDataTable. Every statement is scoped by or stamped with the shared Idloja,
' and writes also record CodigoUsuarioAbertura, NomeUsuarioAbertura and a timestamp from
' ObterDataHoraPadraoMysql. Text values go through EscaparSql before being placed inside single
' quotes. Each public function catches any exception, logs it through GravaErroGeral and returns
' False; no transaction is opened here, so statements that already ran stay applied.
Partial Module MdlFuncoesGerais


    ''' <summary>
    ''' Prepara um texto para ser usado entre aspas em um comando SQL
    ''' </summary>
    Private Function EscaparSql(valor As String) As String
        ' Nothing becomes an empty string, so unset optional arguments end up as '' and the escape
        ' call is never given Nothing.
        If valor Is Nothing Then Return ""
        ' EscapeString escapes quotes and backslashes so the value cannot end the quoted literal
        ' early. Callers still write the surrounding quotes themselves.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function


    ''' <summary>
    ''' Cadastra novo contato
    ''' </summary>
    ''' <returns>TRUE SE INSERIDO COM SUCESSO OU FALSE CASO CONTRÁRIO</returns>
    Public Function CadastraContato(vIdContato As Double, CodigoSetor As String, Setor As String, TipoContato As String, Conexao As String, DDD As String, Telefone As String, Email As String, RedeSocial As String, Nome_Contato As String, Setor_Empresa As String, ramal As String, Optional vEmailSmtp As String = "", Optional vEmailSenha As String = "", Optional vEmailporta As String = "", Optional vEmailRequerAutenticacao As Boolean = Nothing) As Boolean

        Try

            ' A positive id overwrites that existing row, and zero or a negative id inserts a new
            ' one. The update rewrites every column, including operator and timestamp, so the row
            ' always shows its last editor.
            If vIdContato > 0 Then
                ' Nothing for a Boolean is False, so the IIf stores 0 when the flag is False and 1
                ' when it is True.
                RealizaConecaoMysqlDataTable("UPDATE gw_contatos_gerais SET datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscaparSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscaparSql(NomeUsuarioAbertura) & "', idloja = '" & Idloja & "', codigo_setor = '" & EscaparSql(CodigoSetor) & "', descricao_setor = '" & EscaparSql(Setor) & "', tipo_contato = '" & EscaparSql(TipoContato) & "', conexao = '" & EscaparSql(Conexao) & "', ddd = '" & EscaparSql(DDD) & "', telefone =  '" & EscaparSql(Telefone) & "', email = '" & EscaparSql(Replace(Email, "'", "")) & "', rede_social = '" & EscaparSql(RedeSocial) & "', nome_contato = '" & EscaparSql(Nome_Contato) & "', setor_empresa = '" & EscaparSql(Setor_Empresa) & "', ramal = '" & EscaparSql(ramal) & "', email_smtp = '" & EscaparSql(vEmailSmtp) & "', email_senha = '" & EscaparSql(vEmailSenha) & "', email_porta = '" & EscaparSql(vEmailporta) & "', email_requer_autenticacao = '" & IIf(vEmailRequerAutenticacao = Nothing, 0, 1) & "' WHERE id = '" & vIdContato & "'")
            Else
                RealizaConecaoMysqlDataTable("Insert into gw_contatos_gerais (datahora, codigo_operador, nome_operador, idloja, codigo_setor, descricao_setor, tipo_contato, conexao, ddd, telefone, email, rede_social, nome_contato, setor_empresa, ramal, email_smtp, email_senha, email_porta, email_requer_autenticacao)values('" & ObterDataHoraPadraoMysql() & "', '" & EscaparSql(CodigoUsuarioAbertura) & "', '" & EscaparSql(NomeUsuarioAbertura) & "', " & Idloja & ", '" & EscaparSql(CodigoSetor) & "', '" & EscaparSql(Setor) & "', '" & EscaparSql(TipoContato) & "', '" & EscaparSql(Conexao) & "', '" & EscaparSql(DDD) & "' , '" & EscaparSql(Telefone) & "', '" & EscaparSql(Replace(Email, "'", "")) & "', '" & EscaparSql(RedeSocial) & "', '" & EscaparSql(Nome_Contato) & "', '" & EscaparSql(Setor_Empresa) & "', '" & EscaparSql(ramal) & "', '" & EscaparSql(vEmailSmtp) & "', '" & EscaparSql(vEmailSenha) & "', '" & EscaparSql(vEmailporta) & "', '" & IIf(vEmailRequerAutenticacao = Nothing, 0, 1) & "')")
            End If

            Return True


        Catch ex As Exception
            ' Err.Number and Err.Description hold the caught exception's details. Callers only get
            ' the False result.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Exclui contato gerais
    ''' </summary>
    ''' <returns>TRUE SE EXCLUÍDO COM SUCESSO OU FALSE CASO CONTRÁRIO</returns>
    Public Function ExcluirContatoGerias(idtabela As Double) As Boolean
        Try

            ' This is a soft delete limited to the current store. The excluido=0 filter makes a
            ' repeated call change nothing, and it still returns True because affected rows are
            ' not checked.
            RealizaConecaoMysqlDataTable("update gw_contatos_gerais set excluido = '1' where id = '" & idtabela & "' and idLoja = '" & Idloja & "' and excluido=0")

            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Cadastra novo grupo e subgrupo
    ''' </summary>
    ''' <returns>TRUE SE CADASTRADO COM SUCESSO OU FALSE CASO CONTRÁRIO</returns>
    Public Function CadastroGrupoSubGrupo(Grupo As String, SubGrupo As String, Ordem As Integer, Seg As Boolean, Ter As Boolean, Qua As Boolean, Qui As Boolean, Sex As Boolean, Sab As Boolean, Dom As Boolean) As Boolean
        Try
            Dim Dt As New DataTable

            ''Zera registros de mesma ordem para alterar
            RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET ordem = 0 WHERE excluido = 0 AND idloja = '" & Idloja & "' AND ordem = '" & Ordem & "'")
            ' The same reset is applied to the ordering table so both tables agree. For example,
            ' with Ordem = 3, any other group holding 3 drops to 0 before the target row receives
            ' 3 below. The target itself may be zeroed briefly and then set back.
            RealizaConecaoMysqlDataTable("UPDATE gw_grupo_ordenacao SET ordem = 0 WHERE excluido = 0 AND idloja = '" & Idloja & "' AND ordem = '" & Ordem & "'")
            ''Atualiza/cadastra gw_grupo
            Dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo WHERE excluido = 0 AND idloja = '" & Idloja & "' AND grupo = '" & EscaparSql(Grupo) & "' AND subgrupo = '" & EscaparSql(SubGrupo) & "'")
            ' Only the first matching id is updated, so duplicate rows for the same group and
            ' subgroup keep their old values. The Booleans are concatenated as True or False,
            ' which MySQL reads as 1 or 0.
            If Dt.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET ordem = " & Ordem & ", seg= " & Seg & ", ter= " & Ter & ", qua= " & Qua & ", qui= " & Qui & ", sex= " & Sex & ", sab= " & Sab & ", dom= " & Dom & " WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & Dt.Rows(0)("id") & "'")
                Dt = Nothing
            Else
                Dt = Nothing
                RealizaConecaoMysqlDataTable("INSERT INTO gw_grupo (grupo, subgrupo, ordem, seg, ter, qua, qui, sex, sab, dom, idloja, codigo_operador, nome_operador, datahora) VALUES ('" & EscaparSql(Grupo) & "', '" & EscaparSql(SubGrupo) & "', " & Ordem & ", " & Seg & ", " & Ter & ", " & Qua & ", " & Qui & ", " & Sex & ", " & Sab & ", " & Dom & ", '" & Idloja & "', '" & EscaparSql(CodigoUsuarioAbertura) & "', '" & EscaparSql(NomeUsuarioAbertura) & "', '" & ObterDataHoraPadraoMysql() & "')")
            End If
            ''Atualiza/cadastra gw_grupo_ordenacao
            Dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_grupo_ordenacao WHERE excluido = 0 AND idloja = '" & Idloja & "' AND grupo = '" & EscaparSql(Grupo) & "' AND subgrupo = '" & EscaparSql(SubGrupo) & "'")
            ' This repeats the upsert from gw_grupo against the ordering table, using the same
            ' group and subgroup key.
            If Dt.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo_ordenacao SET ordem = " & Ordem & ", seg= " & Seg & ", ter= " & Ter & ", qua= " & Qua & ", qui= " & Qui & ", sex= " & Sex & ", sab= " & Sab & ", dom= " & Dom & " WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & Dt.Rows(0)("id") & "'")
                Dt = Nothing
            Else
                Dt = Nothing
                ' In this table the timestamp column is named data, not datahora.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_grupo_ordenacao (grupo, subgrupo, ordem, seg, ter, qua, qui, sex, sab, dom, idloja, codigo_operador, nome_operador, data) VALUES ('" & EscaparSql(Grupo) & "', '" & EscaparSql(SubGrupo) & "', " & Ordem & ", " & Seg & ", " & Ter & ", " & Qua & ", " & Qui & ", " & Sex & ", " & Sab & ", " & Dom & ", '" & Idloja & "', '" & EscaparSql(CodigoUsuarioAbertura) & "', '" & EscaparSql(NomeUsuarioAbertura) & "', '" & ObterDataHoraPadraoMysql() & "')")
            End If
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Exclui grupo e subgrupo
    ''' </summary>
    ''' <returns>TRUE SE EXCLUÍDO COM SUCESSO OU FALSE CASO CONTRÁRIO</returns>
    Public Function ExcluirGrupoSubGrupo(grupo As String, subgrupo As String) As Boolean
        Try
            ' An empty subgroup, or Nothing, which VB treats as equal to "", deletes the whole
            ' group with all of its subgroups in both tables. A non-empty value deletes only that
            ' group and subgroup pair.
            If subgrupo = "" Then
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET excluido = 1 WHERE excluido = 0 AND idloja = '" & Idloja & "' AND grupo= '" & EscaparSql(grupo) & "'")
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo_ordenacao SET excluido = 1 WHERE excluido = 0 AND idloja = '" & Idloja & "' AND grupo= '" & EscaparSql(grupo) & "'")
            Else
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo SET excluido = 1 WHERE excluido = 0 AND idloja = '" & Idloja & "' AND grupo= '" & EscaparSql(grupo) & "' AND subgrupo = '" & EscaparSql(subgrupo) & "'")
                RealizaConecaoMysqlDataTable("UPDATE gw_grupo_ordenacao SET excluido = 1 WHERE excluido = 0 AND idloja = '" & Idloja & "' AND grupo= '" & EscaparSql(grupo) & "' AND subgrupo = '" & EscaparSql(subgrupo) & "'")
            End If

            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Exclui operador
    ''' </summary>
    ''' <returns>TRUE SE EXCLUÍDO COM SUCESSO OU FALSE CASO CONTRÁRIO</returns>
    Public Function ExcluirOperadores(codigoOperador As Double, Setor As String) As Boolean
        Try

            ' The Double code is turned into text for the comparison, so 15 is matched as '15'.
            RealizaConecaoMysqlDataTable("update gw_usuarios set excluido = '1' where codigo = '" & codigoOperador & "' and idLoja = '" & Idloja & "' and excluido=0")
            ' Contacts whose codigo_setor equals the operator code and whose descricao_setor
            ' equals Setor are soft-deleted as well, so the operator's contacts disappear with it.
            RealizaConecaoMysqlDataTable("update gw_contatos_gerais set excluido = '1' where codigo_setor = '" & codigoOperador & "' and descricao_setor = '" & EscaparSql(Setor) & "' and idLoja = '" & Idloja & "' and excluido=0")
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function


End Module
