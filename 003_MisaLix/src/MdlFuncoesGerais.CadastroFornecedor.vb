' Keeps per-code observation notes and supplier records in MySQL, stamping each write with the
' current date-time and the session operator code and name. Deletes here are soft: rows get
' excluido = 1, and the restore methods set it back to 0 on the same rows. SQL text is built by
' concatenation, and text values pass through EscapaSql before being placed inside single quotes.
' Each public method catches its own exceptions and hands them to GravaErroGeral without
' rethrowing. Callers therefore learn of failure only through an empty string, a False result, or
' not at all.
Imports MySql.Data.MySqlClient

Partial Module MdlFuncoesGerais

    ''' <summary>
    ''' Saves the note for one code and subgroup within the current store (Idloja). If a live row
    ''' already exists it is overwritten; otherwise a new row is inserted. Calling it twice with the
    ''' same key updates the same row rather than adding a second one.
    ''' </summary>
    Public Sub CadastroObservacao(ByVal vCodigo As Double, ByVal vObs As String, ByVal vDescricaoSubGrupo As String)

        Try

            Dim TbObs As New DataTable

            If IsNumeric(vCodigo) = True Then

                ' Only live rows (excluido = 0) match, so a soft-deleted note is not revived here;
                ' a new row is inserted next to it instead. LIMIT 0,1 fetches at most one row, so
                ' if several live rows share the key, only that one is changed.
                TbObs = RealizaConecaoMysqlDataTable("SELECT id,codigo, obs FROM gw_cadobs WHERE excluido = 0 AND idloja = '" & Idloja & "' and codigo = '" & vCodigo & "' and subgrupo = '" & EscapaSql(vDescricaoSubGrupo) & "' ORDER BY codigo desc limit 0,1")

                If TbObs.Rows.Count > 0 Then

                    ' The row is addressed by its id from the lookup, so the code, subgroup and
                    ' store columns stay as they were, and only the text and the audit fields
                    ' change.
                    RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', obs = '" & EscapaSql(vObs) & "' where id = '" & TbObs.Rows(0)("id") & "'")

                Else

                    ' A new row also records NumeroCaixa, which the update path never touches.
                    ' excluido is not set, so its value comes from the table definition.
                    RealizaConecaoMysqlDataTable("INSERT INTO gw_cadobs (idLoja, numero_caixa, datahora, codigo, obs, subgrupo, codigo_operador, nome_operador) VALUES ('" & Idloja & "', '" & NumeroCaixa & "', '" & ObterDataHoraPadraoMysql() & "', '" & vCodigo & "', '" & EscapaSql(vObs) & "', '" & EscapaSql(vDescricaoSubGrupo) & "', '" & EscapaSql(CodigoUsuarioAbertura) & "', '" & EscapaSql(NomeUsuarioAbertura) & "')")

                End If

            End If

        Catch EX As Exception
            ' Err.Number and Err.Description come from the VB Err object, which the Catch fills in
            ' alongside EX.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Soft-deletes one note row by its id. Unlike the other note methods, the filter has no store
    ''' or excluido condition, so any row with that id is marked and has its audit fields stamped
    ''' again.
    ''' </summary>
    Public Sub ExcluirObservacaoSubGrupo(ByVal vId As Double)

        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', excluido = 1 where id = '" & vId & "'")

        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Soft-deletes every live note for the code in the current store, across all subgroups. Rows
    ''' already deleted are left as they are, so their audit stamps keep the earlier operator and
    ''' time.
    ''' </summary>
    Public Sub ExcluirObservacao(ByVal vCodigo As String)

        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', excluido = 1 where codigo = '" & EscapaSql(vCodigo) & "' and idloja='" & Idloja & "' and excluido=0")

        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Restores a soft-deleted note, but only if it belongs to the current store and is currently
    ''' deleted.
    ''' </summary>
    Public Function RetornaObservacaoExcluido(ByVal vId As String) As Boolean

        Try
            ' Returns True whenever the statement runs without an exception, even if no row
            ' matched (wrong id, another store, or already live). In the Catch path nothing is
            ' returned explicitly, so the function yields False, the Boolean default.
            RealizaConecaoMysqlDataTable("UPDATE gw_cadobs SET excluido = 0, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' WHERE excluido = 1 AND idloja = '" & Idloja & "' AND id = '" & EscapaSql(vId) & "'")
            Return True
        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Function
    ''' <summary>
    ''' Creates or updates a supplier and returns its code as a string, or "" on failure. A new
    ''' supplier goes through two steps: a stub insert that yields the code, then the same full
    ''' UPDATE used for existing suppliers. Example: vCodigo "" inserts a stub, LAST_INSERT_ID gives
    ''' 57, the UPDATE then fills row 57, and "57" is returned. With vCodigo "42", row 42 is updated
    ''' directly.
    ''' </summary>
    Public Function FornecedorCadastro(ByVal vCodigo As String,
                                       ByVal vTipo As String,
                                       ByVal vNome As String,
                                       ByVal vSobreNomeRazaoSocial As String,
                                       ByVal vDDD As String,
                                       ByVal vTelefone As String,
                                       ByVal vRamoAtividade As String,
                                       ByVal vSite As String,
                                       ByVal vEmail As String,
                                       ByVal vDesabilitado As Boolean,
                                       ByVal vCEP As String,
                                       ByVal vEndereco As String,
                                       ByVal vNumero As String,
                                       ByVal vComplemento As String,
                                       ByVal vReferencia As String,
                                       ByVal vBairro As String,
                                       ByVal vCidade As String,
                                       ByVal vEstado As String,
                                       ByVal vCPFCNPJ As String,
                                       ByVal vIndicadorIE As Integer,
                                       ByVal vInscricaoEstadual As String,
                                       ByVal vInscricaoMunicipal As String,
                                       ByVal vTipoContato As String,
                                       ByVal vConexao As String,
                                       ByVal vSetor As String,
                                       ByVal vDDContato As String,
                                       ByVal vTelefoneContato As String,
                                       ByVal vEmailContato As String,
                                       ByVal vRedeSocialContato As String,
                                       ByVal vPlano1Despesas As String,
                                       ByVal vPlano2Despesas As String,
                                       ByVal vPlano3Despesas As String,
                                       ByVal vPlano4Despesas As String,
                                       ByVal vPlano1Receitas As String,
                                       ByVal vPlano2Receitas As String,
                                       ByVal vPlano3Receitas As String,
                                       ByVal vPlano4Receitas As String,
                                       ByVal vDiasPagamento As String,
                                       ByVal vPrazoEntrega As String,
                                       ByVal vValorMinimoEntrega As String,
                                       ByVal vObservacao As String,
                                       ByVal vInsEstSubTrib As String,
                                       ByVal vReceitaDataAbertura As String,
                                       ByVal vReceitaCodigoAtividade As String,
                                       ByVal vReceitaCodigoAtividadeSec As String,
                                       ByVal vReceitaCodigoNaturezaJuridica As String,
                                       ByVal vReceitaEfr As String,
                                       ByVal vReceitaSituacao As String,
                                       ByVal vReceitaDataCadastral As String,
                                       ByVal vReceitaMotivoCadastral As String,
                                       ByVal vReceitaSituacaoEspecial As String,
                                       ByVal vReceitaDataSituacaoEspecial As String,
                                       ByVal vCodigoMunicipio As String) As String

        Try
            Dim tb As New DataTable

            ' Any non-numeric code, such as "", is treated as a new supplier. A numeric code is
            ' assumed to exist already; if it does not, the UPDATE matches no row and the code is
            ' still returned.
            If IsNumeric(vCodigo) = False Then

                ' Inserts a stub row so the full UPDATE below can fill it. This keeps one code
                ' path for both new and existing suppliers.
                ' The new code is read with LAST_INSERT_ID() in the same statement batch, so it is
                ' the codigo generated for this stub on this connection.
                tb = RealizaConecaoMysqlDataTable("INSERT INTO gw_fornecedores (idLoja, data_cadastro) VALUES ('" & Idloja & "', '" & ObterDataHoraPadraoMysql() & "'); SELECT LAST_INSERT_ID() AS codigo")

                ' If the batch gives no row, the user is alerted and "" is returned. Any stub
                ' already inserted stays in the table.
                If tb.Rows.Count > 0 Then
                    ' The value read here is an Object, and assigning it converts it implicitly to
                    ' the String parameter, which the UPDATE and the return value then use.
                    vCodigo = tb.Rows(0)("codigo")
                Else
                    MsgBox("Não foi possível encontrar o código do Fornecedor na função de gravação do Fornecedor!", MsgBoxStyle.Critical, "Gw")
                    Return ""
                End If

            End If

            ' Descriptive text (names, address, site, e-mail, Receita descriptions) is uppercased,
            ' stripped of accents and trimmed before escaping. Codes, numbers, dates and
            ' CEP/CNPJ/IE are stored exactly as passed. ins_est_sub_trib appears twice; MySQL
            ' applies single-table UPDATE assignments left to right, so the column ends with
            ' vInsEstSubTrib. The WHERE matches on codigo alone, with no store condition.
            RealizaConecaoMysqlDataTable("UPDATE gw_fornecedores SET " & _
                                         "fantasia = '" & EscapaSql(Trim(RemoveAcentos(UCase(vNome)))) & "', " & _
                                         "razao = '" & EscapaSql(Trim(RemoveAcentos(UCase(vSobreNomeRazaoSocial)))) & "', " & _
                                         "ramo = '" & EscapaSql(Trim(RemoveAcentos(UCase(vRamoAtividade)))) & "', " & _
                                         "cep = '" & EscapaSql(vCEP) & "', " & _
                                         "endereco = '" & EscapaSql(Trim(RemoveAcentos(UCase(vEndereco)))) & "', " & _
                                         "numero = '" & EscapaSql(Trim(RemoveAcentos(UCase(vNumero)))) & "', " & _
                                         "complemento = '" & EscapaSql(Trim(RemoveAcentos(UCase(vComplemento)))) & "', " & _
                                         "referencia = '" & EscapaSql(Trim(RemoveAcentos(UCase(vReferencia)))) & "', " & _
                                         "bairro = '" & EscapaSql(Trim(RemoveAcentos(UCase(vBairro)))) & "', " & _
                                         "cidade = '" & EscapaSql(Trim(RemoveAcentos(UCase(vCidade)))) & "', " & _
                                         "uf = '" & EscapaSql(Trim(RemoveAcentos(UCase(vEstado)))) & "', " & _
                                         "site = '" & EscapaSql(Trim(RemoveAcentos(UCase(vSite)))) & "', " & _
                                         "cnpj = '" & EscapaSql(vCPFCNPJ) & "', " & _
                                         "ie = '" & EscapaSql(vInscricaoEstadual) & "', " & _
                                         "plano1 = '" & EscapaSql(vPlano1Despesas) & "', " & _
                                         "plano2 = '" & EscapaSql(vPlano2Despesas) & "', " & _
                                         "obs = '" & EscapaSql(Trim(Replace(vObservacao, "'", ""))) & "', " & _
                                         "minimo_entrega = '" & FormataMoedaMysql(vValorMinimoEntrega) & "', " & _
                                         "prazo_entrega = '" & EscapaSql(vPrazoEntrega) & "', " & _
                                         "desativado = '" & IIf(vDesabilitado, 1, 0) & "', " & _
                                         "inscricao_municipal = '" & EscapaSql(vInscricaoMunicipal) & "', " & _
                                         "ins_est_sub_trib = '', " & _
                                         "plano3 = '" & EscapaSql(vPlano3Despesas) & "', " & _
                                         "plano4 = '" & EscapaSql(vPlano4Despesas) & "', " & _
                                         "dddfixo_empresa = '" & EscapaSql(vDDD) & "', " & _
                                         "Telefone_empresa = '" & EscapaSql(vTelefone) & "', " & _
                                         "email_empresa = '" & EscapaSql(Trim(RemoveAcentos(UCase(vEmail)))) & "', " & _
                                         "dias_pagamento = '" & EscapaSql(vDiasPagamento) & "', " & _
                                         "tipo_fornecedor = '" & EscapaSql(vTipo) & "', " & _
                                         "indicador_ie = '" & vIndicadorIE & "', " & _
                                         "codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', " & _
                                         "nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "', " & _
                                         "data_atualizacao = '" & ObterDataHoraPadraoMysql() & "', " & _
                                         "ins_est_sub_trib= '" & EscapaSql(vInsEstSubTrib) & "', " & _
                                         "receita_data_abertura= '" & EscapaSql(vReceitaDataAbertura) & "', " & _
                                         "receita_codigo_atividade= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaCodigoAtividade)))) & "', " & _
                                         "receita_codigo_atividade_sec= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaCodigoAtividadeSec)))) & "', " & _
                                         "receita_codigo_natureza_juridica= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaCodigoNaturezaJuridica)))) & "', " & _
                                         "receita_efr= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaEfr)))) & "', " & _
                                         "receita_situacao= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaSituacao)))) & "', " & _
                                         "receita_data_cadastral= '" & EscapaSql(vReceitaDataCadastral) & "', " & _
                                         "receita_motivo_cadastral= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaMotivoCadastral)))) & "', " & _
                                         "receita_situacao_especial= '" & EscapaSql(Trim(RemoveAcentos(UCase(vReceitaSituacaoEspecial)))) & "', " & _
                                         "receita_data_situacao_especial= '" & EscapaSql(vReceitaDataSituacaoEspecial) & "', " & _
                                         "codigo_municipio ='" & EscapaSql(vCodigoMunicipio) & "', " & _
                                         "plano1_receita = '" & EscapaSql(vPlano1Receitas) & "' , " & _
                                         "plano2_receita = '" & EscapaSql(vPlano2Receitas) & "', " & _
                                         "plano3_receita = '" & EscapaSql(vPlano3Receitas) & "', " & _
                                         "plano4_receita = '" & EscapaSql(vPlano4Receitas) & "' " & _
                                         "WHERE codigo = '" & EscapaSql(vCodigo) & "'")

            ' For an existing supplier this echoes the caller's input; for a new one it is the
            ' generated code.
            Return vCodigo

        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            ' "" is the same failure signal used when no code could be obtained, so callers can
            ' check for it once.
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Soft-deletes a supplier and then the general contacts linked to it through codigo_setor =
    ''' supplier code and descricao_setor = Setor in the current store. The two statements run one
    ''' after the other; if the contacts update throws, the supplier stays deleted and the error is
    ''' only logged.
    ''' </summary>
    Public Sub FornecedoresExcluir(ByVal CodigoFornecedor As Double, ByVal Setor As String)

        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_fornecedores SET excluido = 1, data_atualizacao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' where codigo = '" & CodigoFornecedor & "'")

            ' Only live contacts are touched, and unlike the supplier row no operator or time is
            ' stamped on them.
            RealizaConecaoMysqlDataTable("update gw_contatos_gerais set excluido = '1' where codigo_setor = '" & CodigoFornecedor & "' and descricao_setor = '" & EscapaSql(Setor) & "' and idLoja = '" & Idloja & "' and excluido=0")

        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Reverses FornecedoresExcluir with the same two steps in the same order. It must receive the
    ''' same Setor used when deleting, or the contacts are not found.
    ''' </summary>
    Public Sub FornecedoresVoltaExcluir(ByVal CodigoFornecedor As Double, ByVal Setor As String)

        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_fornecedores SET excluido = 0, data_atualizacao = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscapaSql(CodigoUsuarioAbertura) & "', nome_operador = '" & EscapaSql(NomeUsuarioAbertura) & "' where codigo = '" & CodigoFornecedor & "'")

            ' Every deleted contact for this supplier and setor is restored, including any that
            ' were deleted on their own before the supplier was.
            RealizaConecaoMysqlDataTable("update gw_contatos_gerais set excluido = 0 where codigo_setor = '" & CodigoFornecedor & "' and descricao_setor = '" & EscapaSql(Setor) & "' and idLoja = '" & Idloja & "' and excluido=1")

        Catch EX As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Turns any value into text safe to place inside a single-quoted MySQL literal.
    ''' MySqlHelper.EscapeString backslash-escapes quotes and backslashes, so O'Brien becomes
    ''' O\'Brien. Taking Object lets numbers and database values be passed without converting them
    ''' first.
    ''' </summary>
    Private Function EscapaSql(ByVal vValor As Object) As String

        ' Nothing becomes an empty string, so the column is written as '' instead of CStr being
        ' applied to Nothing.
        If vValor Is Nothing Then
            Return ""
        End If

        Return MySqlHelper.EscapeString(CStr(vValor))

    End Function

End Module
