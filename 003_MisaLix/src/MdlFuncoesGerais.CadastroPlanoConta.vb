Imports MySql.Data.MySqlClient

Partial Module MdlFuncoesGerais


    ''' <summary>
    ''' Registers a company profile for the current store only if an identical live entry is not
    ''' already there. It returns True both when it inserts a row and when a matching row already
    ''' exists; False means an exception was logged.
    ''' </summary>
    Public Function CadastroPerfilEmpresa(Perfil As String, idLojaEmpresa As String, FantasiaEmpresa As String) As Boolean

        Try

            ' The duplicate check matches perfil, idLoja and Fantasia, scoped to the store in
            ' Idloja and to rows with excluido = 0. A soft-deleted match therefore does not block
            ' a new insert.
            Sql = "SELECT * FROM gw_perfil_empresas WHERE perfil = '" & EscapaTexto(Perfil) & "' and idLoja = '" & EscapaTexto(idLojaEmpresa) & "'" & _
                "and idloja_config = " & Idloja & " and Fantasia = '" & EscapaTexto(FantasiaEmpresa) & "' and excluido = 0"
            Call RealizaConecaoMysql(Sql)

            ' The result of the lookup is read from RsTabela. The INSERT goes through the second
            ' connection helper, so RsTabela is not disturbed while it is still open.
            If RsTabela.HasRows = False Then

                ' Records the session's operator code and name and a timestamp from
                ' ObterDataHoraPadraoMysql with each profile. idloja holds the company's store id,
                ' and idloja_config holds the current store.
                Sql = "INSERT INTO gw_perfil_empresas (datahora, codigo_operador, nome_operador, idloja, fantasia, perfil, idloja_config) VALUES ('" & ObterDataHoraPadraoMysql() & "', " &
                "" & CodigoUsuarioAbertura & ", '" & EscapaTexto(NomeUsuarioAbertura) & "', '" & EscapaTexto(idLojaEmpresa) & "', '" & EscapaTexto(FantasiaEmpresa) & "', '" & EscapaTexto(Perfil) & "', " & Idloja & ")"
                Call RealizaConecaoMysql2(Sql)

            End If

            RsTabela.Close()
            RsTabela2.Close()

            Return True

        Catch ex As Exception
            ' Inside Catch, the VB Err object carries the number and message of the caught
            ' exception. Those are what gets logged.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Replaces accented and special characters with plain ASCII letters by position. The character
    ''' at index i of comAcentos becomes the character at index i of semAcentos.
    ''' </summary>
    Public Function RemoveAcentos(texto As String) As String
        Try

            Dim comAcentos As String
            Dim semAcentos As String

            ' The two strings are parallel tables, so any character added to one needs a partner
            ' at the same index in the other. For example, "ação" becomes "acao": ç maps to c and
            ' ã maps to a. The final apostrophe and acute accent each map to a space.
            comAcentos = "ŠŒŽšœžŸ¥µÀÁÂÃÄÅÆÇÈÉÊËÌÍÎÏÐÑÒÓÔÕÖØÙÚÛÜÝßàáâãäåæçèéêëìíîïðñòóôõöøùúûüýÿ'´"
            semAcentos = "SOZsozYYuAAAAAAACEEEEIIIIDNOOOOOOUUUUYsaaaaaaaceeeeiiiionoooooouuuuyy  "

            ' Each pass runs Replace over the whole text for one character, so the cost grows with
            ' the text length times the table length.
            For i As Integer = 0 To comAcentos.Length - 1
                texto = Replace(texto, comAcentos(i), semAcentos(i))
            Next

            Return texto

        Catch ex As Exception
            ' texto is reassigned on every pass of the loop. An exception therefore returns the
            ' text with whatever replacements were already applied.
            Return texto
        End Try
    End Function

    ''' <summary>
    ''' Inserts one chart-of-accounts entry with its four levels into the table named by
    ''' FormChamadaPlanoConta. It does no duplicate check, so repeated calls with the same levels
    ''' add repeated rows.
    ''' </summary>
    Public Function CadastroPlanoConta(Plano1 As String, Plano2 As String, Plano3 As String, Plano4 As String) As Boolean

        Try

            ' The table name is concatenated unescaped, while each level text goes through
            ' EscapaTexto. Idloja is written as a quoted literal here, unlike the numeric form
            ' used in ExcluirPlanoConta.
            Sql = "INSERT INTO " & FormChamadaPlanoConta & " (idloja, plano1, plano2, codigo_operador, nome_operador, datahora, plano3, plano4) VALUES (" &
            "'" & Idloja & "', '" & EscapaTexto(Plano1) & "', '" & EscapaTexto(Plano2) & "', " & CodigoUsuarioAbertura & ", '" & EscapaTexto(NomeUsuarioAbertura) & "', " &
            "'" & ObterDataHoraPadraoMysql() & "', '" & EscapaTexto(Plano3) & "', '" & EscapaTexto(Plano4) & "')"

            Call RealizaConecaoMysql(Sql)

            RsTabela.Close()

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Soft-deletes chart-of-accounts rows by setting excluido = 1. The three arguments are
    ''' ready-made SQL conditions that are appended after "and" in the WHERE clause, not values.
    ''' PlanoContaPai decides, through a count, whether the PlanoPai or the PlanoTabela condition
    ''' selects the rows.
    ''' </summary>
    Public Function ExcluirPlanoConta(PlanoTabela As String, PlanoPai As String, PlanoContaPai As String) As Boolean

        Try
            Dim TotalLinha As Double

            TotalLinha = 0


            ' With an empty PlanoContaPai there is no count, and the PlanoTabela condition is
            ' applied directly.
            If PlanoContaPai <> "" Then

                ' A count(*) without GROUP BY always returns one row, so HasRows is true here in
                ' practice. The count only covers live rows of the current store.
                Sql = "select count(*) as Linhas from " & FormChamadaPlanoConta & " where excluido = 0 and idloja = " & Idloja & " and " & PlanoContaPai
                Call RealizaConecaoMysql(Sql)
                If RsTabela.HasRows Then

                    ' Sums the Linhas column over all returned rows. With the single count row,
                    ' TotalLinha ends up equal to that count.
                    Do While RsTabela.Read

                        TotalLinha = TotalLinha + RsTabela("Linhas")

                    Loop

                    ' A count of exactly 1 switches the update to the PlanoPai condition. For
                    ' example, a count of 1 flags the rows matching PlanoPai, while a count of 0
                    ' or 3 flags the rows matching PlanoTabela.
                    If TotalLinha = 1 Then

                        Sql = "UPDATE " & FormChamadaPlanoConta & " SET excluido = 1 WHERE idloja = " & Idloja & " and " & PlanoPai & ""

                    Else

                        Sql = "UPDATE " & FormChamadaPlanoConta & " SET excluido = 1 WHERE idloja = " & Idloja & " and " & PlanoTabela & ""

                    End If

                    Call RealizaConecaoMysql2(Sql)

                    RsTabela2.Close()

                End If

                RsTabela.Close()

                ' Returns True regardless of how many rows the UPDATE actually changed.
                Return True

            Else

                ' This path runs the UPDATE through the first connection helper, so RsTabela is
                ' the handle that gets closed.
                Sql = "UPDATE " & FormChamadaPlanoConta & " SET excluido = 1 WHERE idloja = " & Idloja & " and " & PlanoTabela & ""

                Call RealizaConecaoMysql(Sql)

                RsTabela.Close()

                Return True

            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Adds a customer category for the current store, stamped with the session operator and the
    ''' current date-time. It does not check for an existing category with the same text.
    ''' </summary>
    Public Function CadastroCategoriaCliente(descricaoCategoria As String) As Boolean

        Try
            Sql = "INSERT INTO gw_clientes_categoria (Idloja, codigo_operador, nome_operador, categoria, datahora) VALUES (" & Idloja & ", '" & EscapaTexto(CodigoUsuarioAbertura) & "', '" & EscapaTexto(NomeUsuarioAbertura) & "', '" & EscapaTexto(descricaoCategoria) & "', '" & ObterDataHoraPadraoMysql() & "')"

            Call RealizaConecaoMysql(Sql)
            RsTabela.Close()

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try

    End Function


    Public Function ExcluiCategoria(idCategoria As Double) As Boolean

        Try
            ' The update only touches live rows of the current store. An id that is unknown or
            ' already deleted changes nothing, yet the function still returns True.
            Sql = "UPDATE gw_clientes_categoria SET excluido = 1 WHERE excluido = 0 and idloja = " & Idloja & " and id = " & idCategoria

            Call RealizaConecaoMysql(Sql)

            RsTabela.Close()

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Saves an operator by codigo within the current store: it updates the live row with that code
    ''' if one exists, otherwise it inserts a new one. Dates pass through FormataDataMysql, the
    ''' salary through FormataMoedaMysql, and desabilitado is stored as 0 or 1.
    ''' </summary>
    Public Function CadastroOperadores(codigoOperador As Double, nomeOperador As String, sobrenomeOperador As String, _
    cepOperador As String, enderecoOperador As String, numeroOperador As String, complementoOperador As String, _
    bairroOperador As String, cidadeOperador As String, estadoOperador As String, cpfOperador As String, rgOperador As String, _
    carteiraOperador As String, funcaoOperador As String, salarioOperador As Double, _
    perfilOperador As String, datanascimentoOperador As String, admissaoOperador As String, _
    dispensaOperador As String, desabilitadoOperador As Boolean, _
    plano1Operador As String, plano2Operador As String, plano3Operador As String, plano4Operador As String, setorTrabalhoOperador As String, pontosOperador As String, orcamentocomissaoOperador As String, _
    observacaoOperador As String, cnhOperador As String) As Boolean
        Try
            Dim Dt As New DataTable

            ' This lookup decides between UPDATE and INSERT. Only rows with excluido = 0 count, so
            ' a soft-deleted operator with the same code leads to a new row.
            Dt = RealizaConecaoMysqlDataTable("SELECT id, codigo, nome FROM gw_usuarios WHERE excluido = 0 AND idloja = '" & Idloja & "' AND codigo = '" & codigoOperador & "'")
            If Dt.Rows.Count > 0 Then

                ' Only the row count was needed, so the table is released before the write. The
                ' write helper's return value is ignored.
                Dt = Nothing

                ' The UPDATE leaves codigo_operador, nome_operador and data_cadastro untouched, so
                ' the original creator and creation time survive edits. Only data_atualizacao is
                ' refreshed.
                RealizaConecaoMysqlDataTable("UPDATE gw_usuarios SET " &
                                             "codigo = " & codigoOperador & ", " &
                                             "nome = '" & EscapaTexto(nomeOperador) & "', " &
                                             "sobrenome = '" & EscapaTexto(sobrenomeOperador) & "', " &
                                             "cep = '" & EscapaTexto(cepOperador) & "', " &
                                             "endereco = '" & EscapaTexto(enderecoOperador) & "', " &
                                             "numero = '" & EscapaTexto(numeroOperador) & "', " &
                                             "complemento = '" & EscapaTexto(complementoOperador) & "', " &
                                             "bairro = '" & EscapaTexto(bairroOperador) & "', " &
                                             "cidade = '" & EscapaTexto(cidadeOperador) & "', " &
                                             "estado = '" & EscapaTexto(estadoOperador) & "', " &
                                             "cpf = '" & EscapaTexto(cpfOperador) & "', " &
                                             "rg = '" & EscapaTexto(rgOperador) & "', " &
                                             "carteira = '" & EscapaTexto(carteiraOperador) & "', " &
                                             "funcao = '" & EscapaTexto(funcaoOperador) & "', " &
                                             "salario = '" & FormataMoedaMysql(salarioOperador) & "', " &
                                             "perfil = '" & EscapaTexto(perfilOperador) & "', " &
                                             "data_nascimento = '" & EscapaTexto(FormataDataMysql(datanascimentoOperador)) & "', " &
                                             "admissao = '" & EscapaTexto(FormataDataMysql(admissaoOperador)) & "', " &
                                             "dispensa = '" & EscapaTexto(FormataDataMysql(dispensaOperador)) & "', " &
                                             "desabilitado = '" & IIf(desabilitadoOperador = False, 0, 1) & "', " &
                                             "plano1 = '" & EscapaTexto(plano1Operador) & "', " &
                                             "plano2 = '" & EscapaTexto(plano2Operador) & "', " &
                                             "plano3 = '" & EscapaTexto(plano3Operador) & "', " &
                                             "plano4 = '" & EscapaTexto(plano4Operador) & "', " &
                                             "setor_trabalho = '" & EscapaTexto(setorTrabalhoOperador) & "', " &
                                             "pontos = '" & EscapaTexto(pontosOperador) & "', " &
                                             "orcamento_comissao = '" & EscapaTexto(orcamentocomissaoOperador) & "', " &
                                             "observacao = '" & EscapaTexto(observacaoOperador) & "', " &
                                             "cnh = '" & EscapaTexto(cnhOperador) & "', " &
                                             "data_atualizacao = '" & ObterDataHoraPadraoMysql() & "' WHERE excluido = 0 AND idloja = '" & Idloja & "' AND codigo = '" & codigoOperador & "'")

            Else

                ' The INSERT fills both data_cadastro and data_atualizacao, each from its own call
                ' to ObterDataHoraPadraoMysql. The column list and the VALUES list must stay in
                ' the same order, because values are matched to columns by position.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_usuarios (" &
                                             "codigo, " &
                                             "nome, " &
                                             "sobrenome, " &
                                             "cep, " &
                                             "endereco, " &
                                             "numero, " &
                                             "complemento, " &
                                             "bairro, " &
                                             "cidade, " &
                                             "estado, " &
                                             "cpf, " &
                                             "rg, " &
                                             "carteira, " &
                                             "funcao, " &
                                             "salario, " &
                                             "perfil, " &
                                             "data_nascimento, " &
                                             "admissao, " &
                                             "dispensa, " &
                                             "desabilitado, " &
                                             "codigo_operador, " &
                                             "nome_operador, " &
                                             "data_cadastro, " &
                                             "idloja, " &
                                             "plano1, " &
                                             "plano2, " &
                                             "plano3, " &
                                             "plano4, " &
                                             "setor_trabalho, " &
                                             "pontos, " &
                                             "orcamento_comissao, " &
                                             "observacao, " &
                                             "cnh, " &
                                             "data_atualizacao) " &
                                             " VALUES (" & codigoOperador & ", '" & EscapaTexto(nomeOperador) & "', '" & EscapaTexto(sobrenomeOperador) & "', '" & EscapaTexto(cepOperador) & "', " & _
                                             "'" & EscapaTexto(enderecoOperador) & "', '" & EscapaTexto(numeroOperador) & "', '" & EscapaTexto(complementoOperador) & "', '" & EscapaTexto(bairroOperador) & "', " & _
                                             "'" & EscapaTexto(cidadeOperador) & "', '" & EscapaTexto(estadoOperador) & "', '" & EscapaTexto(cpfOperador) & "', '" & EscapaTexto(rgOperador) & "', " & _
                                             "'" & EscapaTexto(carteiraOperador) & "', '" & EscapaTexto(funcaoOperador) & "', '" & FormataMoedaMysql(salarioOperador) & "', '" & EscapaTexto(perfilOperador) & "', '" & EscapaTexto(FormataDataMysql(datanascimentoOperador)) & "', " & _
                                             "'" & EscapaTexto(FormataDataMysql(admissaoOperador)) & "', '" & EscapaTexto(FormataDataMysql(dispensaOperador)) & "', " & IIf(desabilitadoOperador = False, 0, 1) & ", " & _
                                             "'" & EscapaTexto(CodigoUsuarioAbertura) & "', '" & EscapaTexto(NomeUsuarioAbertura) & "', '" & ObterDataHoraPadraoMysql() & "', " & _
                                             "'" & Idloja & "', '" & EscapaTexto(plano1Operador) & "', '" & EscapaTexto(plano2Operador) & "', '" & EscapaTexto(plano3Operador) & "', '" & EscapaTexto(plano4Operador) & "', '" & EscapaTexto(setorTrabalhoOperador) & "', '" & EscapaTexto(pontosOperador) & "', '" & EscapaTexto(orcamentocomissaoOperador) & "', '" & EscapaTexto(observacaoOperador) & "', '" & EscapaTexto(cnhOperador) & "', " & _
                                             "'" & ObterDataHoraPadraoMysql() & "')")

            End If

            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Turns Nothing into an empty string, then escapes quotes and backslashes with
    ''' MySqlHelper.EscapeString. Every caller in this module places the result inside single-quoted
    ''' SQL literals.
    ''' </summary>
    Private Function EscapaTexto(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

End Module
