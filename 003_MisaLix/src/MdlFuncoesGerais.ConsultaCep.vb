' Helpers for MySQL-backed data and DevExpress editors: saving and retiring per-operator barcode
' label favorites, filling a weekday combo, looking up an eight-digit postal code and writing its
' address into one of several forms, and seeding default label models. Every database step goes
' through RealizaConecaoMysqlDataTable with SQL built by string concatenation. Most free-text
' values pass through MySqlHelper.EscapeString after Nothing is turned into an empty string.
' Store, register and operator values come from shared module state (Idloja, NumeroCaixa,
' CodigoUsuarioAbertura, NomeUsuarioAbertura). Each routine catches its own exceptions and logs
' them through GravaErroGeral, and the Boolean ones then report False instead of rethrowing.
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient

Partial Module MdlFuncoesGerais

    ''' <summary>
    ''' Saves a label-printing favorite for one product under a favorite name as a replace: an
    ''' active row with the same store, operator, name and product is retired before the new row is
    ''' inserted. Returns True once both statements run, and False only when an exception is caught
    ''' and logged.
    ''' </summary>
    Public Function GravaRelatorioFavoritoProdutoCodigoBarras(StrNomeFavorito As String, vCodigoProduto As Double, vDescricaoProduto As String,
                                                              vQtd As Integer, vIdModeloEtiqueta As Double, vModeloEtiqueta As String, vModeloBarras As String, vExibirCodigo As Boolean, vExibirDescricao As Boolean, vExibirValor As Boolean) As Boolean
        Try
            Dim TbVerificacao = RealizaConecaoMysqlDataTable("select id from gw_produto_favorito where excluido=0 and idloja='" & Idloja & "' and codigo_operador='" & CodigoUsuarioAbertura & "' and nome_favorito ='" & MySqlHelper.EscapeString(If(StrNomeFavorito, "")) & "' and codigo_produto = '" & vCodigoProduto & "'")
            ' Only the first matching row is retired, so if duplicates already exist the others
            ' stay active.
            If TbVerificacao.Rows.Count > 0 Then
                ' The old row is soft-deleted (excluido=1) and restamped with the current operator
                ' and time, not removed.
                RealizaConecaoMysqlDataTable("update gw_produto_favorito set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where id='" & TbVerificacao.Rows(0)("id") & "'")
            End If

            ' The insert runs whether or not a row was retired. Booleans are written as 1 or 0
            ' through IIf, so vExibirCodigo=True stores '1'.
            RealizaConecaoMysqlDataTable("Insert into gw_produto_favorito (Idloja, numero_caixa, codigo_produto, descricao_produto, nome_favorito, qtd, id_modelo_etiqueta, modelo_etiqueta, modelo_barras, exibir_codigo, exibir_descricao, exibir_valor, datahora, codigo_operador, nome_operador) values " &
                                         "('" & Idloja & "','" & NumeroCaixa & "', '" & vCodigoProduto & "', '" & MySqlHelper.EscapeString(If(vDescricaoProduto, "")) & "', '" & MySqlHelper.EscapeString(If(StrNomeFavorito, "")) & "', '" & vQtd & "', '" & vIdModeloEtiqueta & "', '" & MySqlHelper.EscapeString(If(vModeloEtiqueta, "")) & "', '" & MySqlHelper.EscapeString(If(vModeloBarras, "")) & "', '" & IIf(vExibirCodigo, 1, 0) & "', '" & IIf(vExibirDescricao, 1, 0) & "', '" & IIf(vExibirValor, 1, 0) & "', '" & ObterDataHoraPadraoMysql() & "', '" & CodigoUsuarioAbertura & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "')")

            Return True

        Catch ex As Exception
            ' Err.Number and Err.Description describe the caught exception; it is logged and not
            ' rethrown.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Retires favorites by name for the current store and operator. An empty name returns False
    ''' without touching the database.
    ''' </summary>
    Public Function DeletaRelatorioFavoritoProdutoCodigoBarras(StrIdFavorito As String) As Boolean
        Try
            ' In VB a Nothing string compares equal to "", so Nothing also takes the False branch.
            If StrIdFavorito <> "" Then
                ' Matches on nome_favorito, not on an id, within this store and operator.
                ' Every active row of theirs sharing this name is retired together.
                RealizaConecaoMysqlDataTable("UPDATE gw_produto_favorito SET excluido = 1, codigo_operador = '" & CodigoUsuarioAbertura & "' WHERE excluido = 0 AND idloja = '" & Idloja & "' AND codigo_operador = '" & CodigoUsuarioAbertura & "' AND nome_favorito = '" & MySqlHelper.EscapeString(StrIdFavorito) & "'")
                ' True means the statement ran, not that any row matched.
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills a DevExpress combo with the seven weekday names, starting from Monday.
    ''' </summary>
    Public Sub CarregaDiaSemana(Combo As ComboBoxEdit)
        Try
            ' Clearing first lets the routine run again on the same combo without doubling the
            ' list.
            Combo.Properties.Items.Clear()
            Combo.Properties.Items.Add("SEGUNDA")
            Combo.Properties.Items.Add("TERÇA")
            Combo.Properties.Items.Add("QUARTA")
            Combo.Properties.Items.Add("QUINTA")
            Combo.Properties.Items.Add("SEXTA")
            Combo.Properties.Items.Add("SABÁDO")
            Combo.Properties.Items.Add("DOMINGO")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the address fields of the form selected by FormChamado from an eight-character numeric
    ''' postal code. Returns True when the code is found in its state table, and False for invalid
    ''' input, an unknown prefix, no matching row or an exception.
    ''' </summary>
    Public Function ConsultaCep(CepConsulta As String, FormChamado As String) As Boolean
        Try
            'busca cep
            If Not IsNumeric(CepConsulta) Then
                Return False
            End If

            ' Both checks must pass: the value must be numeric and exactly eight characters, so
            ' '01310-100' (nine characters, not numeric) is rejected.
            If Not Len(CepConsulta) = 8 Then
                Return False
            End If

            Dim Cep As String
            Cep = CepConsulta

            ' The first five digits alone pick the state: '01310100' gives cep5 '01310'.
            Cep = Mid(Cep, 1, 5)

            Dim TbBuscaEstado As New DataTable

            TbBuscaEstado = RealizaConecaoMysqlDataTable("select uf from cep_log_index where cep5='" & Cep & "'")

            Dim Estado As String

            If TbBuscaEstado.Rows.Count > 0 Then

                ' The state code is used as the name of the table queried next, so addresses live
                ' in one table per state.
                Estado = TbBuscaEstado.Rows(0)("uf")

                Cep = CepConsulta
                ' Rebuilds the hyphenated form the state table is matched on; Mid(Cep, 6, 8) takes
                ' whatever remains from position 6, so '01310100' becomes '01310-100'.
                Cep = Mid(Cep, 1, 5) & "-" & Mid(Cep, 6, 8)

                Dim tbCep As DataTable
                tbCep = Nothing
                tbCep = RealizaConecaoMysqlDataTable("select * from " & Estado & " where cep='" & Cep & "'")

                If tbCep.Rows.Count > 0 Then

                    ' Only the first matching row is used. The street is type plus name with
                    ' accents removed, and district, city and state are also upper-cased. A
                    ' FormChamado value not listed here changes no form but still returns True.
                    Select Case FormChamado

                        Case "FORM OPERADORES"
                            frm_cadastro_operadores.txtEnderecoOperador.Text = RemoveAcentos(tbCep.Rows(0)("tp_logradouro") & " " & tbCep.Rows(0)("logradouro"))
                            frm_cadastro_operadores.txtBairroOperador.Text = UCase(RemoveAcentos(tbCep.Rows(0)("bairro")))
                            frm_cadastro_operadores.txtCidadeOperador.Text = UCase(RemoveAcentos(tbCep.Rows(0)("cidade")))
                            frm_cadastro_operadores.cboEstadoOperador.Text = UCase(RemoveAcentos(Estado))

                        Case "FORM_BANCO"
                            frm_cadastro_banco.txtEndereco.Text = RemoveAcentos(tbCep.Rows(0)("tp_logradouro") & " " & tbCep.Rows(0)("logradouro"))
                            frm_cadastro_banco.txtBairro.Text = UCase(RemoveAcentos(tbCep.Rows(0)("bairro")))
                            frm_cadastro_banco.txtCidade.Text = UCase(RemoveAcentos(tbCep.Rows(0)("cidade")))
                            frm_cadastro_banco.cboEstado.Text = UCase(RemoveAcentos(Estado))

                        Case "FORM_FORNECEDORES"
                            frm_fornecedores.txtEndereco.Text = RemoveAcentos(tbCep.Rows(0)("tp_logradouro") & " " & tbCep.Rows(0)("logradouro"))
                            frm_fornecedores.txtBairro.Text = UCase(RemoveAcentos(tbCep.Rows(0)("bairro")))
                            frm_fornecedores.txtCidade.Text = UCase(RemoveAcentos(tbCep.Rows(0)("cidade")))
                            frm_fornecedores.cboEstado.Text = UCase(RemoveAcentos(Estado))

                        Case "FORM_CLIENTES"
                            frm_clientes.txtEndereco.Text = RemoveAcentos(tbCep.Rows(0)("tp_logradouro") & " " & tbCep.Rows(0)("logradouro"))
                            frm_clientes.txtBairro.Text = UCase(RemoveAcentos(tbCep.Rows(0)("bairro")))
                            frm_clientes.txtCidade.Text = UCase(RemoveAcentos(tbCep.Rows(0)("cidade")))
                            frm_clientes.cboEstado.Text = UCase(RemoveAcentos(Estado))

                        ' Uses the same client form as the case above, but fills its
                        ' delivery-address fields.
                        Case "FORM_CLIENTES_ENTREGA"
                            frm_clientes.txtEnderecoEntrega.Text = RemoveAcentos(tbCep.Rows(0)("tp_logradouro") & " " & tbCep.Rows(0)("logradouro"))
                            frm_clientes.txtBairroEntrega.Text = UCase(RemoveAcentos(tbCep.Rows(0)("bairro")))
                            frm_clientes.txtCidadeEntrega.Text = UCase(RemoveAcentos(tbCep.Rows(0)("cidade")))
                            frm_clientes.cboEstadoEntrega.Text = UCase(RemoveAcentos(Estado))

                        Case "FORM_ENTREGADOR"
                            frm_cadastro_entregadores.txtEnderecoEntregador.Text = RemoveAcentos(tbCep.Rows(0)("tp_logradouro") & " " & tbCep.Rows(0)("logradouro"))
                            frm_cadastro_entregadores.txtBairroEntregador.Text = UCase(RemoveAcentos(tbCep.Rows(0)("bairro")))
                            frm_cadastro_entregadores.txtCidadeEntregador.Text = UCase(RemoveAcentos(tbCep.Rows(0)("cidade")))
                            frm_cadastro_entregadores.cboEstadoEntregador.Text = UCase(RemoveAcentos(Estado))

                    End Select

                    Return True

                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            ' Any failure during the lookup or the field updates is logged and reported as False.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Seeds four default label and envelope models into gw_etiqueta_modelo, but only when it has
    ''' no active model.
    ''' </summary>
    Public Sub FuncoesPadraoSistema()
        Try
            Dim TbEtiqueta As New DataTable
            TbEtiqueta = RealizaConecaoMysqlDataTable("SELECT * FROM gw_etiqueta_modelo WHERE excluido = 0")

            ' The check has no store filter, so an active model from any store skips seeding. The
            ' inserted rows are still stamped with the current store, register and operator.
            If TbEtiqueta.Rows.Count = 0 Then

                ' For the three sheet models the content width and height equal the label width
                ' and height, so content fills the whole label; for example 26 by 15 here.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_etiqueta_modelo " &
                                             "(titulo, pagina_top, pagina_rodape, pagina_esquerda, pagina_direita, etiqueta_top, etiqueta_esquerda, " &
                                             "etiqueta_altura, etiqueta_largura, etiqueta_espaco, pagina_largura, pagina_altura, espaco_etiqueta_vertical, " &
                                             "total_colunas, total_linhas, texto_invertido, conteudo_margem_esquerda , conteudo_margem_topo, " &
                                             "conteudo_largura, conteudo_altura, " &
                                             "codigo_operador, nome_operador, datahora, idloja, numero_caixa) " &
                                             "VALUES ('A4249 PIMACO', 13, 13, 8, 8, 0, 0, 15, 26, 2, 210, 297, 0, 7, 18, 0, 0, 0, 26, 15, '" & CodigoUsuarioAbertura & "', '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', '" & ObterDataHoraPadraoMysql() & "', '" & Idloja & "', '" & NumeroCaixa & "')")

                RealizaConecaoMysqlDataTable("INSERT INTO gw_etiqueta_modelo " &
                                             "(titulo, pagina_top, pagina_rodape, pagina_esquerda, pagina_direita, etiqueta_top, etiqueta_esquerda, " &
                                             "etiqueta_altura, etiqueta_largura, etiqueta_espaco, pagina_largura, pagina_altura, espaco_etiqueta_vertical, " &
                                             "total_colunas, total_linhas, texto_invertido, conteudo_margem_esquerda , conteudo_margem_topo, " &
                                             "conteudo_largura, conteudo_altura, " &
                                             "codigo_operador, nome_operador, datahora, idloja, numero_caixa) " &
                                             "VALUES ('6283 PIMACO', 12.7, 12.7,4, 4, 0, 0, 50.8, 101.6, 4.7, 215.9, 279.4, 0, 2, 5, 0, 0, 0, 101.6, 50.8, '" & CodigoUsuarioAbertura & "', '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', '" & ObterDataHoraPadraoMysql() & "', '" & Idloja & "', '" & NumeroCaixa & "')")

                RealizaConecaoMysqlDataTable("INSERT INTO gw_etiqueta_modelo " &
                                             "(titulo, pagina_top, pagina_rodape, pagina_esquerda, pagina_direita, etiqueta_top, etiqueta_esquerda, " &
                                             "etiqueta_altura, etiqueta_largura, etiqueta_espaco, pagina_largura, pagina_altura, espaco_etiqueta_vertical, " &
                                             "total_colunas, total_linhas, texto_invertido, conteudo_margem_esquerda , conteudo_margem_topo, " &
                                             "conteudo_largura, conteudo_altura, " &
                                             "codigo_operador, nome_operador, datahora, idloja, numero_caixa) " &
                                             "VALUES ('6183 PIMACO', 21, 21, 4, 4, 0, 0, 33.9, 101.6, 4.7, 215.9, 279.4, 0, 2, 7, 0, 0, 0, 101.6, 33.9, '" & CodigoUsuarioAbertura & "', '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', '" & ObterDataHoraPadraoMysql() & "', '" & Idloja & "', '" & NumeroCaixa & "')")

                ' Unlike the sheet models, this one is a single 1x1 item with texto_invertido=1.
                ' Its content area is offset 80 from the left and 1 from the top, and is 18 wide
                ' and 229 tall.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_etiqueta_modelo " &
                                             "(titulo, pagina_top, pagina_rodape, pagina_esquerda, pagina_direita, etiqueta_top, etiqueta_esquerda, " &
                                             "etiqueta_altura, etiqueta_largura, etiqueta_espaco, pagina_largura, pagina_altura, espaco_etiqueta_vertical, " &
                                             "total_colunas, total_linhas, texto_invertido, conteudo_margem_esquerda , conteudo_margem_topo, " &
                                             "conteudo_largura, conteudo_altura, " &
                                             "codigo_operador, nome_operador, datahora, idloja, numero_caixa) " &
                                             "VALUES ('ENVELOPE 114x229', 0, 0, 0, 0, 0, 0, 229, 114, 0, 114, 229, 0, 1, 1, 1, 80, 1, 18, 229," &
                                             "'" & CodigoUsuarioAbertura & "', '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', '" & ObterDataHoraPadraoMysql() & "', '" & Idloja & "', '" & NumeroCaixa & "')")
            End If

        Catch ex As Exception
            ' If an insert throws, the inserts after it are skipped and the error is logged.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

End Module
