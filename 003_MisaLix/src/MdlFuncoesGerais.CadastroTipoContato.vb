' Saves, soft-deletes and restores rows in three lookup tables: contact sectors, contact types and
' activity branches. Each save function works in two steps. When it has no usable id, it inserts a
' bare row stamped with the module-level Idloja and NumeroCaixa. It then reads back the highest-id
' non-deleted row for that pair and fills in the description, time and operator with an UPDATE on
' that id. Deleting sets excluido to 1 instead of removing the row, and the restore subs set it
' back to 0.
Imports MySql.Data.MySqlClient

Partial Module MdlFuncoesGerais


    ''' <summary>
    ''' Returns the sector id as a string, either the one passed in or the one created here, or an
    ''' empty string when the id lookup or any query fails.
    ''' </summary>
    Function SetorContatoGravar(ByVal vCodigoSetor As String, ByVal vSetorEmpresa As String) As String

        Try

            Dim vTabela As New DataTable

            ' Any non-numeric code, such as an empty string, starts a new row, while "15" goes
            ' straight to updating row 15.
            If Not IsNumeric(vCodigoSetor) Then
                RealizaConecaoMysqlDataTable("INSERT INTO gw_contatos_setores (idLoja, numero_caixa, datahora) VALUES ('" & Idloja & "', '" & NumeroCaixa & "','" & ObterDataHoraPadraoMysql() & "')")

                ' Takes the highest id for this store and register with excluido = 0, which is
                ' taken to be the row just inserted.
                vTabela = RealizaConecaoMysqlDataTable("SELECT id FROM gw_contatos_setores WHERE excluido = 0 AND idloja = '" & Idloja & "' and numero_caixa = '" & NumeroCaixa & "' ORDER BY id desc limit 0,1")

                If vTabela.Rows.Count > 0 Then
                    vCodigoSetor = vTabela.Rows(0).Item("id")
                Else
                    MsgBox("Não foi possível encontrar o id do Fornecedor de dados função de gravação do Banco!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If

            End If
            ' A null CodigoUsuarioAbertura or NomeUsuarioAbertura is written as an empty string.
            ' Unlike the other two lookups, the sector text is stored as given, without
            ' uppercasing or trimming.
            RealizaConecaoMysqlDataTable("UPDATE gw_contatos_setores SET setor_empresa = '" & MySqlHelper.EscapeString(vSetorEmpresa) & "', codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', datahora = '" & ObterDataHoraPadraoMysql() & "' WHERE id = '" & MySqlHelper.EscapeString(vCodigoSetor) & "'")

            SetorContatoGravar = vCodigoSetor

        Catch ex As Exception
            ' GravaErroGeral receives the Err number and description. Callers see only the empty
            ' return value.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Besides setting the flag, it also stamps the time and operator. The Double is concatenated
    ''' into a quoted id, so 12 becomes '12'.
    ''' </summary>
    Function SetoresContatoExcluir(ByVal codigoSetorContato As Double) As Boolean
        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_contatos_setores SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "' WHERE id = '" & codigoSetorContato & "'")

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same insert, read-back and update flow as SetorContatoGravar, but only an empty code counts
    ''' as new. The insert here sets no datahora, because the update that follows sets it.
    ''' </summary>
    Function TipoContatoCadastro(ByVal vCodigoTipoContato As String, ByVal vDescricaoTipoContato As String) As String

        Try

            Dim vTabela As New DataTable

            If vCodigoTipoContato = "" Then

                RealizaConecaoMysqlDataTable("INSERT INTO gw_tipo_telefone (idLoja, numero_caixa) VALUES ('" & Idloja & "', '" & NumeroCaixa & "')")

                vTabela = RealizaConecaoMysqlDataTable("SELECT id FROM gw_tipo_telefone WHERE excluido = 0 AND idloja = '" & Idloja & "' and numero_caixa = '" & NumeroCaixa & "' ORDER BY id desc limit 0,1")

                If vTabela.Rows.Count > 0 Then
                    vCodigoTipoContato = vTabela.Rows(0).Item("id")
                Else
                    MsgBox("Não foi possível encontrar o id do tipo de contato dado na função de gravação do tipo de contato!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If

            End If

            ' The description is uppercased, passed through RemoveAcentos, trimmed and then
            ' escaped. For example, " celular " is stored in capitals with no surrounding spaces.
            RealizaConecaoMysqlDataTable("UPDATE gw_tipo_telefone SET tipo_contato = '" & MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(vDescricaoTipoContato)))) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' WHERE id = '" & MySqlHelper.EscapeString(vCodigoTipoContato) & "'")

            TipoContatoCadastro = vCodigoTipoContato

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Only flips the flag. The time and operator from the last save are left unchanged.
    ''' </summary>
    Sub TipoContatoExcluir(ByVal vCodigoTipoContato As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_tipo_telefone SET excluido = 1 WHERE id = '" & vCodigoTipoContato & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Reverses TipoContatoExcluir, so the row again matches the excluido = 0 filter used by the
    ''' read-back query.
    ''' </summary>
    Sub TipoContatoVoltarExcluido(ByVal vCodigoTipoContato As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_tipo_telefone SET excluido = 0 WHERE id = '" & vCodigoTipoContato & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors TipoContatoCadastro against gw_ramo_atividade and writes the normalized text into
    ''' the ramo column.
    ''' </summary>
    Function RamoAtividadeCadastro(ByVal vCodigoRamoAtividade As String, ByVal vDescricaoRamoAtividade As String) As String

        Try

            Dim vTabela As New DataTable

            If vCodigoRamoAtividade = "" Then

                RealizaConecaoMysqlDataTable("INSERT INTO gw_ramo_atividade (idLoja, numero_caixa) VALUES ('" & Idloja & "', '" & NumeroCaixa & "')")

                vTabela = RealizaConecaoMysqlDataTable("SELECT id FROM gw_ramo_atividade WHERE excluido = 0 AND idloja = '" & Idloja & "' and numero_caixa = '" & NumeroCaixa & "' ORDER BY id desc limit 0,1")

                If vTabela.Rows.Count > 0 Then
                    vCodigoRamoAtividade = vTabela.Rows(0).Item("id")
                Else
                    MsgBox("Não foi possível encontrar o id do tipo de contato dado na função de gravação do tipo de contato!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If

            End If

            ' The same normalization as for contact types applies: capitals, RemoveAcentos and
            ' trimming before escaping.
            RealizaConecaoMysqlDataTable("UPDATE gw_ramo_atividade SET ramo = '" & MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(vDescricaoRamoAtividade)))) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' WHERE id = '" & MySqlHelper.EscapeString(vCodigoRamoAtividade) & "'")

            RamoAtividadeCadastro = vCodigoRamoAtividade

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Soft delete that only sets excluido = 1.
    ''' </summary>
    Sub RamoAtividadeExcluir(ByVal vCodigoRamoAtividade As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_ramo_atividade SET excluido = 1 WHERE id = '" & vCodigoRamoAtividade & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Restores a deleted branch by clearing the excluido flag. Errors are logged rather than
    ''' raised.
    ''' </summary>
    Sub RamoAtividadeVoltarExcluido(ByVal vCodigoRamoAtividade As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_ramo_atividade SET excluido = 0 WHERE id = '" & vCodigoRamoAtividade & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


End Module
