' Manages two kinds of MySQL records: discount subgroup rows tied to a discount, and stock
' sectors. New rows are created in two steps. First a bare row holding store, operator and
' timestamp is inserted, then the newest non-deleted id for the store is read back and that row is
' updated with the real fields. Deletion is soft: excluido is set to 1 with the operator and time
' stamped, and the restore routines set it back to 0. Each routine catches exceptions and passes
' Err.Number and Err.Description to GravaErroGeral instead of rethrowing, so callers learn of a
' failure only through the empty return of SetorEstoqueCadastro.
Imports MySql.Data.MySqlClient

Partial Module MdlFuncoesGerais

#Region "Desconto"
    ''' <summary>
    ''' Adds one subgroup percentage under discount vCodigoDesconto. The subgroup name goes through
    ''' UCase, then RemoveAcentos, then Trim before storage, so " bebidas " reaches RemoveAcentos as
    ''' " BEBIDAS " and has its spaces trimmed afterwards.
    ''' </summary>
    Public Sub SubGrupoDescontoCadastro(ByVal vCodigoDesconto As String, ByVal vSubGrupo As String, ByVal vPorcentagem As Double, ByVal vDescricaoReferencia As String)
        Try
            Dim rsreferencia As New DataTable, vIDSubGreupo As String

            ' The placeholder row gets only store, till, timestamp and operator; id_referencia,
            ' subgrupo, porcentagem and descricao_referencia are filled by the UPDATE further
            ' down.
            RealizaConecaoMysqlDataTable("INSERT INTO gw_caddesconto_subgrupo (idLoja, numero_caixa, data_atualizacao, nome_operador, codigo_operador) VALUES ('" & mdllicenca.Idloja & "', '" & mdllicenca.NumeroCaixa & "', '" & ObterDataHoraPadraoMysql & "', '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "')")

            ' The highest non-deleted id for this store and till is taken as the row just
            ' inserted; limit 0,1 returns at most one row.
            rsreferencia = RealizaConecaoMysqlDataTable("SELECT id FROM gw_caddesconto_subgrupo WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' and numero_caixa = '" & mdllicenca.NumeroCaixa & "' ORDER BY id desc limit 0,1")
            If rsreferencia.Rows.Count > 0 Then
                vIDSubGreupo = rsreferencia.Rows(0).Item("id")
            Else
                ' When no id is found, a critical message is shown and the id is left empty, which
                ' skips the UPDATE, so the inserted row keeps its unset fields.
                MsgBox("Não foi possível encontrar o id do subgrupo no desconto na função de gravação do subgrupo no desconto !", MsgBoxStyle.Critical, "Gw")
                vIDSubGreupo = ""
            End If

            If Not vIDSubGreupo = "" Then
                ' The row is addressed by the id read back above; porcentagem is formatted by
                ' FormataMoedaMysql, and the timestamp and operator are written again.
                RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto_subgrupo SET " &
                                        "id_referencia = '" & MySqlHelper.EscapeString(If(vCodigoDesconto, "")) & "', " &
                                        "subgrupo = '" & MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(vSubGrupo)))) & "', " &
                                        "porcentagem = '" & FormataMoedaMysql(vPorcentagem) & "', " &
                                        "descricao_referencia = '" & MySqlHelper.EscapeString(If(vDescricaoReferencia, "")) & "', " &
                                        "data_atualizacao = '" & ObterDataHoraPadraoMysql() & "', " &
                                        "codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', " &
                                        "nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' " &
                                        "where id = '" & vIDSubGreupo & "'")
            End If
        Catch ex As Exception
            ' Failures are only passed to GravaErroGeral; as a Sub this gives the caller no sign
            ' that the save did not happen.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes a discount and then its subgroups; the untyped id is converted to a string and
    ''' escaped for both statements.
    ''' </summary>
    Public Sub DescontoExcluir(ByVal vCodigoDesconto)
        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto SET " &
                                         "excluido = 1, " &
                                         "data_atualizacao = '" & ObterDataHoraPadraoMysql & "', " &
                                         "codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', " &
                                         "nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' " &
                                         "where id = '" & MySqlHelper.EscapeString(Convert.ToString(vCodigoDesconto)) & "'")

            ' The cascade touches only this store's subgroups that are still active, while the
            ' discount update above filters by id alone.
            RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto_subgrupo set " &
                                         "excluido = 1,  " &
                                         "data_atualizacao = '" & ObterDataHoraPadraoMysql() & "', " &
                                         "codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', " &
                                         "nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' " &
                                         "where id_referencia = '" & MySqlHelper.EscapeString(Convert.ToString(vCodigoDesconto)) & "' and idLoja = '" & mdllicenca.Idloja & "' and excluido = 0")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes a single subgroup row; the Double id is turned into text by implicit
    ''' conversion, so 15 is sent as '15'.
    ''' </summary>
    Public Sub SubGrupoDescontoExcluir(ByVal vCodigoDescontoSubGrupo As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto_subgrupo set " &
                                         "excluido = 1,  " &
                                         "data_atualizacao = '" & ObterDataHoraPadraoMysql() & "', " &
                                         "codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', " &
                                         "nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' " &
                                         "where id = '" & (vCodigoDescontoSubGrupo) & "' and idLoja = '" & mdllicenca.Idloja & "' and excluido = 0")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Restores a discount and revives its deleted subgroups, skipping any subgroup name that
    ''' already has an active row under the same discount for this store.
    ''' </summary>
    Public Sub DescontoVoltarExcluido(ByVal vCodigoDesconto As Double)
        Try
            Dim rssubgrupo As New DataTable, rscheksubgrupo As New DataTable, i As Integer

            RealizaConecaoMysqlDataTable("UPDATE gw_caddesconto SET " &
                                         "excluido = 0, " &
                                         "data_atualizacao = '" & ObterDataHoraPadraoMysql & "', " &
                                         "codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', " &
                                         "nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' " &
                                         "where id = '" & vCodigoDesconto & "'")

            ' These empty tables are replaced by the query results below.
            rssubgrupo = New DataTable
            rscheksubgrupo = New DataTable

            ' Newest rows come first, so among deleted duplicates the newest wins. For example,
            ' with deleted ids 9 and 4 both named BEBIDAS and no active one, id 9 is revived, and
            ' the check for id 4 then finds 9 active and leaves 4 deleted.
            rssubgrupo = RealizaConecaoMysqlDataTable("SELECT id, subgrupo, porcentagem FROM gw_caddesconto_subgrupo where id_referencia = '" & vCodigoDesconto & "' and idLoja = '" & mdllicenca.Idloja & "' and excluido = 1 order by id desc")

            If rssubgrupo.Rows.Count > 0 Then
                For i = 0 To rssubgrupo.Rows.Count - 1

                    rscheksubgrupo = RealizaConecaoMysqlDataTable("select * from gw_caddesconto_subgrupo " &
                                                                      "where id_referencia = '" & (vCodigoDesconto) & "' and " &
                                                                      "idLoja = '" & mdllicenca.Idloja & "' and " &
                                                                      "excluido = 0 and " &
                                                                      "subgrupo='" & MySqlHelper.EscapeString(Convert.ToString(rssubgrupo.Rows(i).Item("subgrupo"))) & "'")

                    ' A row is revived only if no active row with the same subgroup name exists;
                    ' this update, unlike the others, does not stamp time or operator.
                    If rscheksubgrupo.Rows.Count <= 0 Then

                        RealizaConecaoMysqlDataTable("update gw_caddesconto_subgrupo set " &
                                                         "excluido = 0 " &
                                                         "where id_referencia = '" & (vCodigoDesconto) & "' and " &
                                                         "idLoja = '" & mdllicenca.Idloja & "' and " &
                                                         "excluido = 1 and " &
                                                         "id='" & rssubgrupo.Rows(i).Item("id") & "'")

                    End If

                Next

            End If

        Catch ex As Exception
            ' Errors after the discount update leave the discount restored with only part of its
            ' subgroups revived.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region


#Region "Setor Estoque"
    ''' <summary>
    ''' Creates a stock sector when vCodigoSetorEstoque is empty, otherwise updates that id. Returns
    ''' the id used, or an empty string if the new id cannot be read back or an exception occurs.
    ''' </summary>
    Public Function SetorEstoqueCadastro(ByVal vCodigoSetorEstoque As String, ByVal vDescricaoSetorEstoque As String, ByVal vDesativado As Boolean) As String

        Try
            Dim rs As New DataTable

            If vCodigoSetorEstoque = "" Then

                ' Placeholder insert; the description and the desativado flag are written by the
                ' shared UPDATE below.
                RealizaConecaoMysqlDataTable("INSERT INTO gw_setores_estoque (idLoja, datahora, nome_operador, codigo_operador) VALUES ('" & mdllicenca.Idloja & "', '" & ObterDataHoraPadraoMysql & "', '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "')")

                ' Unlike the subgroup lookup, this one filters by store only and not by till.
                rs = RealizaConecaoMysqlDataTable("SELECT id FROM gw_setores_estoque WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' ORDER BY id desc limit 0,1")

                If rs.Rows.Count > 0 Then
                    vCodigoSetorEstoque = rs.Rows(0).Item("id")
                Else
                    MsgBox("Não foi possível encontrar o id do Setor de Estoque na função de gravação do Setor!", MsgBoxStyle.Critical, "Gw")
                    ' Returns before the UPDATE, so the inserted row keeps no description.
                    Return ""
                End If

            End If

            ' The same UPDATE serves new and existing sectors; desativado is stored as 1 or 0
            ' through IIf.
            RealizaConecaoMysqlDataTable("UPDATE gw_setores_estoque SET " &
            "descricao = '" & MySqlHelper.EscapeString(If(vDescricaoSetorEstoque, "")) & "', " &
            "desativado = '" & IIf(vDesativado = True, 1, 0) & "', " &
            "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
            "codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', " &
            "nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' " &
            "WHERE id = '" & MySqlHelper.EscapeString(If(vCodigoSetorEstoque, "")) & "'")

            ' Returns either the id the caller passed in or the one just read back.
            SetorEstoqueCadastro = vCodigoSetorEstoque

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            ' An exception also yields an empty string, the same as a failed lookup, so callers
            ' can test for "" alone.
            SetorEstoqueCadastro = ""
        End Try

    End Function

    ''' <summary>
    ''' Soft-deletes a sector by id alone, with no store filter.
    ''' </summary>
    Public Sub SetorEstoqueExcluir(ByVal vCodigoSetorEstoque As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_setores_estoque SET " &
                                         "excluido = 1, " &
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                         "codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', " &
                                         "nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' " &
                                         "where id = '" & (vCodigoSetorEstoque) & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the deleted flag by id and restamps time and operator; no related rows are touched,
    ''' unlike the discount restore.
    ''' </summary>
    Public Sub SetorEstoqueVoltarExcluido(ByVal vCodigoSetorEstoque As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_setores_estoque SET " &
                                         "excluido = 0, " &
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " &
                                         "codigo_operador = '" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "', " &
                                         "nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "' " &
                                         "where id = '" & (vCodigoSetorEstoque) & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

End Module
