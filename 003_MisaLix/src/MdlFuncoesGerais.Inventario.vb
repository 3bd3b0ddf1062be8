' Records stock-count (inventory) lines and recipe (technical sheet) ingredient lines in MySQL,
' stamping each row with the current store, terminal and logged-in operator. Every statement goes
' through RealizaConecaoMysqlDataTable as built SQL text, with user text passed through
' EscapaTextoMysql. Inserts follow one pattern: insert a skeleton row, read back the newest
' matching id, then fill every column with a single UPDATE on that id. Nothing is physically
' deleted from the inventory or recipe tables; rows are hidden by setting excluido = 1, and every
' query filters on excluido = 0 and idloja. Inventory numbers come from GeraNumeroIventario, which
' InventarioCadastra calls when it receives a non-numeric number.
Imports System.IO.Ports
Imports System.Reflection
Imports System.Xml.XPath
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports System.Math
Imports ACBrNet
Imports ACBrNet.NFSe
Imports ACBrNet.NFSeEletronica
Imports ACBrNet.Zeus
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Parameters
Imports MisaLix.GestorImagens
Imports NTwain
Imports NTwain.Data
Imports System.Drawing.Imaging
Imports DevExpress.XtraEditors

Partial Module MdlFuncoesGerais

    ''' <summary>
    ''' Turns Nothing into an empty string before escaping, so callers can pass unset strings.
    ''' MySqlHelper.EscapeString escapes quotes and backslashes so the value can sit inside the
    ''' single-quoted literals these queries build.
    ''' </summary>
    Private Function EscapaTextoMysql(ByVal vTexto As String) As String
        Return MySqlHelper.EscapeString(If(vTexto, ""))
    End Function

#Region "INVENTARIO"
    ''' <summary>
    ''' Saves one product's count under an inventory and returns the inventory number used, or "" on
    ''' any failure. For example, a blank number gets a new one such as "57", and the caller passes
    ''' it back for the next products so they join the same inventory.
    ''' </summary>
    Public Function InventarioCadastra(ByVal vNumeroInventario As String,
                                      ByVal vData As Date,
                                      ByVal vIdestoque As Double,
                                      ByVal vDescricaoestoque As String,
                                      ByVal vCodigoOperadorContagem As Double,
                                      ByVal vNomeOperadorContagem As String,
                                      ByVal vCodigoProduto As Double,
                                      ByVal vDescricaoProduto As String,
                                      ByVal vUndvenda As String,
                                      ByVal vUundCompra As String,
                                      ByVal vFatorCompra As Double,
                                      ByVal vFatorVenda As Double,
                                      ByVal vUndSelecionada As String,
                                      ByVal vDiferencaVenda As Double,
                                      ByVal vDiferencaCompra As Double,
                                      ByVal vContadaVenda As Double,
                                      ByVal vContadaCompra As Double,
                                      ByVal vQtdanteriorCompra As Double,
                                      ByVal vQtdanteriorVenda As Double,
                                      ByVal vObservacao As String) As String
        Try
            Dim dt As New DataTable
            ' Any non-numeric input, including an empty string, starts a new inventory.
            ' GeraNumeroIventario returns Nothing on error, and IsNumeric(Nothing) is False, so
            ' that case also ends here with "".
            If Not IsNumeric(vNumeroInventario) Then
                vNumeroInventario = GeraNumeroIventario()
                If Not IsNumeric(vNumeroInventario) Then
                    Return ""
                End If
            End If
            ' Looks for an active count of the same product in the same inventory of this store.
            dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_inventario WHERE excluido = 0 AND idloja = '" + Idloja + "' AND numero_inventario = '" + EscapaTextoMysql(vNumeroInventario) + "' AND codigo_produto = '" + CStr(vCodigoProduto) + "'")
            If dt.Rows.Count > 0 Then
                ' A recount replaces the earlier one: the old row is only flagged as excluded, so
                ' at most one active row per product and inventory remains while earlier counts
                ' stay in the table.
                RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario SET excluido = 1 WHERE excluido = 0 AND idloja = '" + Idloja + "' AND numero_inventario = '" + EscapaTextoMysql(vNumeroInventario) + "' AND codigo_produto = '" + CStr(vCodigoProduto) + "'")
            End If
            ' Only ownership fields and the keys go in here; every other column is written by the
            ' UPDATE below once the new id is known.
            RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_inventario (idLoja, datahora, nome_operador, codigo_operador, numero_inventario, codigo_produto,numero_caixa) VALUES ('" + Idloja + "', '" & ObterDataHoraPadraoMysql() & "', '" & EscapaTextoMysql(NomeUsuarioAbertura) & "', '" & EscapaTextoMysql(CodigoUsuarioAbertura) & "', '" & EscapaTextoMysql(vNumeroInventario) & "', '" & vCodigoProduto & "','" & NumeroCaixa & "')")
            ' Reads back the new row as the newest active row of this store and terminal
            ' (numero_caixa), so it relies on no other insert from the same terminal coming in
            ' between.
            dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_inventario WHERE excluido = 0 AND idloja = '" + Idloja + "' and numero_caixa='" & NumeroCaixa & "' ORDER BY id desc limit 0,1")
            If dt.Rows.Count <= 0 Then
                MsgBox("Não foi possível encontrar o id do inventário na função de gravação de invenatário!", MsgBoxStyle.Critical, "Gw")
                Return ""
            End If
            ' vData fills both data and data_contagem. The operator, stock and product names and
            ' the observation are trimmed, uppercased and stripped of accents. descricao_produto
            ' appears twice; MySQL applies single-table SET assignments left to right, so the
            ' normalized value is what stays stored.
            RealizaConecaoMysqlDataTable("update gw_estoque_inventario set " & _
                                          "numero_caixa='" & NumeroCaixa & "', " & _
                                          "codigo_operador = '" & EscapaTextoMysql(CodigoUsuarioAbertura) & "', " & _
                                          "nome_operador='" & EscapaTextoMysql(NomeUsuarioAbertura) & "', " & _
                                          "datahora='" & ObterDataHoraPadraoMysql() & "', " & _
                                          "data='" & FormataDataMysql(vData) & "', " & _
                                          "data_contagem = '" & FormataDataMysql(vData) & "', " & _
                                          "descricao_produto='" & EscapaTextoMysql(vDescricaoProduto) & "', " & _
                                          "qtdanterior_venda='" & FormataMoedaMysql(vQtdanteriorVenda) & "',  " & _
                                          "qtdanterior_compra='" & FormataMoedaMysql(vQtdanteriorCompra) & "', " & _
                                          "contada_compra='" & FormataMoedaMysql(vContadaCompra) & "', " & _
                                          "contada_venda='" & FormataMoedaMysql(vContadaVenda) & "', " & _
                                          "diferenca_compra='" & FormataMoedaMysql(vDiferencaCompra) & "', " & _
                                          "diferenca_venda='" & FormataMoedaMysql(vDiferencaVenda) & "', " & _
                                          "und_selecionada='" & EscapaTextoMysql(vUndSelecionada) & "', " & _
                                          "codigo_operador_contagem='" & vCodigoOperadorContagem & "',  " & _
                                          "nome_operador_contagem='" & EscapaTextoMysql(Trim(RemoveAcentos(UCase(vNomeOperadorContagem)))) & "', " & _
                                          "id_estoque = '" & vIdestoque & "', " & _
                                          "descricao_estoque = '" & EscapaTextoMysql(Trim(RemoveAcentos(UCase(vDescricaoestoque)))) & "', " & _
                                          "und_venda = '" & EscapaTextoMysql(vUndvenda) & "', " & _
                                          "und_compra = '" & EscapaTextoMysql(vUundCompra) & "', " & _
                                          "codigo_produto = '" & vCodigoProduto & "', " & _
                                          "descricao_produto = '" & EscapaTextoMysql(Trim(RemoveAcentos(UCase(vDescricaoProduto)))) & "', " & _
                                          "numero_inventario = '" & EscapaTextoMysql(vNumeroInventario) & "', " & _
                                          "observacao = '" & EscapaTextoMysql(Trim(RemoveAcentos(UCase(vObservacao)))) & "' where id = '" & dt.Rows(0)("id") & "'")
            ' Copies this observation onto every active row of the inventory, so each line shows
            ' the observation typed last.
            RealizaConecaoMysqlDataTable("update gw_estoque_inventario set observacao = '" & EscapaTextoMysql(Trim(RemoveAcentos(UCase(vObservacao)))) & "' where excluido = 0 and idloja = '" & Idloja & "' and numero_inventario = '" & EscapaTextoMysql(vNumeroInventario) & "'")
            dt = Nothing
            InventarioCadastra = vNumeroInventario
        Catch ex As Exception
            ' Errors are logged and reported as "", the same empty result the early returns use.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            InventarioCadastra = ""
        End Try
    End Function

    ''' <summary>
    ''' Produces a new inventory number from the database-assigned id of a row inserted into the
    ''' counter table. For example, with rows 40 and 41 present, the insert yields 42. Rows 40 and
    ''' 41 are then deleted, and "42" is returned.
    ''' </summary>
    Public Function GeraNumeroIventario()
        Try
            Dim dt As New DataTable
            Dim vId As String
            RealizaConecaoMysqlDataTable("insert into gw_estoque_numeroinventario (idloja,numero_caixa,codigo_operador,nome_operador) values ('" & Idloja & "','" & NumeroCaixa & "','" & EscapaTextoMysql(CodigoUsuarioAbertura) & "','" & EscapaTextoMysql(NomeUsuarioAbertura) & "')")
            ' Takes the newest counter row of this store and terminal to be the one just inserted.
            dt = RealizaConecaoMysqlDataTable("select id from gw_estoque_numeroinventario where idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 1")
            If dt.Rows.Count > 0 Then
                ' The query is limited to one row, so the loop runs at most once. DataRow lookup
                ' by name ignores case, so "Id" reads the id column.
                For i = 0 To dt.Rows.Count - 1
                    vId = dt.Rows(i)("Id")
                Next
            End If
            ' Keeps only the latest counter row for this store and terminal; rows of other
            ' terminals are left untouched.
            RealizaConecaoMysqlDataTable("DELETE FROM gw_estoque_numeroinventario WHERE idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and  id < '" & vId & "'")
            dt = Nothing
            Return vId
        Catch ex As Exception
            ' On error the exception is logged and the function returns Nothing, which
            ' InventarioCadastra treats as a failed number.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Closes an inventory by flagging every active row with that number as finalized. It also
    ''' overwrites their observation and stamps the closing operator, time and terminal. Zero or
    ''' negative numbers return without touching the database.
    ''' </summary>
    Public Sub FinalizaInventarioCadastro(ByVal vCodigoInventario As Double, ByVal vObservacao As String)
        Try
            If vCodigoInventario <= 0 Then
                Exit Sub
            End If
            ' CStr of the Double gives plain digits for whole numbers (57 becomes "57"), matching
            ' the text written as numero_inventario by InventarioCadastra.
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario SET finalizado = 1, " & _
                                          "datahora = '" & ObterDataHoraPadraoMysql() & "', " & _
                                          "codigo_operador = '" & EscapaTextoMysql(CodigoUsuarioAbertura) & "', " & _
                                          "nome_operador = '" & EscapaTextoMysql(NomeUsuarioAbertura) & "', " & _
                                          "observacao = '" & EscapaTextoMysql(Trim(UCase(RemoveAcentos(vObservacao)))) & "', " & _
                                          "numero_caixa = '" & NumeroCaixa & "' " & _
                                          "WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_inventario = '" + CStr(vCodigoInventario) + "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Hides a whole inventory: every active row with this number in the current store is flagged
    ''' excluded and stamped with the operator, time and terminal doing it. Unlike
    ''' FinalizaInventarioCadastro there is no guard for zero or negative numbers.
    ''' </summary>
    Public Sub InventarioExcluir(ByVal vNumeroInventario As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario SET excluido = 1, " & _
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " & _
                                         "codigo_operador = '" & EscapaTextoMysql(CodigoUsuarioAbertura) & "', " & _
                                         "nome_operador = '" & EscapaTextoMysql(NomeUsuarioAbertura) & "', " & _
                                         "numero_caixa = '" & NumeroCaixa & "' " & _
                                         "WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_inventario = '" + CStr(vNumeroInventario) + "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Hides a single counted line, matched on the row's primary id rather than the inventory
    ''' number. Operator and time columns are not updated here.
    ''' </summary>
    Public Sub InventarioProdutoExcluir(ByVal vCodigoInventario As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario SET excluido = 1 WHERE excluido = 0 AND idloja = '" + Idloja + "' AND id = '" + CStr(vCodigoInventario) + "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "FICHA TECNICA"

    ''' <summary>
    ''' Adds or updates the ingredient line linking a master product to one ingredient and returns
    ''' that row's id as text. It returns "" when the row cannot be found or an error occurs. One
    ''' active row per master/ingredient pair is kept: an existing active row is reused, so calling
    ''' again with new quantities or prices overwrites it.
    ''' </summary>
    Public Function FichaTecnicaCadastra(ByVal vCodigoprodutomaster As Double,
                                      ByVal vDescricaoprodutomaster As String,
                                      ByVal vGrupomaster As String,
                                      ByVal vSubgrupomaster As String,
                                      ByVal vUndmaster As String,
                                      ByVal vCodigoinsumo As Double,
                                      ByVal vDescricaoinsumo As String,
                                      ByVal vGrupoinsumo As String,
                                      ByVal vSubgrupoinsumo As String,
                                      ByVal vUndinsumo As String,
                                      ByVal vPrecocompra As Double,
                                      ByVal vQtd As Double,
                                      ByVal vValorcusto As Double,
                                      ByVal vValorbruto As Double,
                                      ByVal vFator As Double,
                                      ByVal vUndvendainsumo As String)
        Try
            Dim dt, dt2 As New DataTable
            Dim vId As String = ""
            ' Both codes must be non-zero for a row to be found or created. Otherwise vId stays
            ' empty and that empty value is what gets returned.
            If vCodigoprodutomaster <> 0 And vCodigoinsumo <> 0 Then
                dt2 = RealizaConecaoMysqlDataTable("SELECT id, codigo_produtomaster, codigo_insumo FROM gw_estoque_fichatecnica WHERE excluido = 0 AND idloja = '" + Idloja + "' AND codigo_produtomaster = '" + CStr(vCodigoprodutomaster) + "' AND codigo_insumo = '" + CStr(vCodigoinsumo) + "' ORDER BY id desc limit 0,1")
                If dt2.Rows.Count = 0 Then
                    RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_fichatecnica (idLoja, datahora, nome_operador, codigo_operador) VALUES ('" + Idloja + "', '" & ObterDataHoraPadraoMysql() & "', '" & EscapaTextoMysql(NomeUsuarioAbertura) & "', '" & EscapaTextoMysql(CodigoUsuarioAbertura) & "')")
                    ' Reads back the new row as the newest active recipe row of the store. Unlike
                    ' the inventory insert, this lookup does not filter by terminal.
                    dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_fichatecnica WHERE excluido = 0 AND idloja = '" + Idloja + "' ORDER BY id desc limit 0,1")
                    If dt.Rows.Count > 0 Then
                        vId = dt.Rows(0)("id")
                    Else
                        MsgBox("Não foi possível encontrar o id da ficha técnica na função de gravação do Setor!", MsgBoxStyle.Critical, "Gw")
                        Return ""
                    End If
                Else
                    vId = dt2.Rows(0)("id")
                End If
            End If
            ' Writes every column in one statement. The idloja and excluido filters keep it from
            ' touching rows of another store or lines already removed. Text fields are escaped
            ' but, unlike the inventory fields, not uppercased or stripped of accents.
            RealizaConecaoMysqlDataTable("update gw_estoque_fichatecnica set " & _
                            "codigo_operador='" & EscapaTextoMysql(CodigoUsuarioAbertura) & "'," & _
                            "nome_operador='" & EscapaTextoMysql(NomeUsuarioAbertura) & "'," & _
                            "datahora='" & ObterDataHoraPadraoMysql() & "'," & _
                            "codigo_produtomaster='" & vCodigoprodutomaster & "'," & _
                            "descricao_produtomaster='" & EscapaTextoMysql(vDescricaoprodutomaster) & "'," & _
                            "grupo_master='" & EscapaTextoMysql(vGrupomaster) & "'," & _
                            "und_master='" & EscapaTextoMysql(vUndmaster) & "'," & _
                            "subgrupo_master='" & EscapaTextoMysql(vSubgrupomaster) & "'," & _
                            "codigo_insumo='" & vCodigoinsumo & "'," & _
                            "grupo_insumo='" & EscapaTextoMysql(vGrupoinsumo) & "'," & _
                            "descricao_insumo='" & EscapaTextoMysql(vDescricaoinsumo) & "'," & _
                            "subgrupo_insumo='" & EscapaTextoMysql(vSubgrupoinsumo) & "'," & _
                            "preco_compra='" & FormataMoedaMysql(vPrecocompra) & "'," & _
                            "und_insumo='" & EscapaTextoMysql(vUndinsumo) & "'," & _
                            "qtd='" & FormataMoedaMysql(vQtd) & "'," & _
                            "valor_custo='" & FormataMoedaMysql(vValorcusto) & "'," & _
                            "valor_bruto='" & FormataMoedaMysql(vValorbruto) & "'," & _
                            "fator='" & FormataMoedaMysql(vFator) & "'," & _
                            "und_vendainsumo='" & EscapaTextoMysql(vUndvendainsumo) & "'" & _
                            " where idloja='" & Idloja & "' and excluido = 0" & _
                            " and id ='" & vId & "'")
            dt = Nothing
            dt2 = Nothing
            Return vId
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Removes every ingredient line of the master product's recipe at once. Only rows of the
    ''' current store are marked.
    ''' </summary>
    Public Sub FichaTecnicaExcluir(ByVal codigo As Double)
        Try
            ' Each removed line is stamped with the operator and time of the removal. Rows stay in
            ' the table, only hidden by excluido = 1.
            RealizaConecaoMysqlDataTable("update gw_estoque_fichatecnica set " & _
                        "excluido=1," & _
                        "datahora='" & ObterDataHoraPadraoMysql() & "'," & _
                         "codigo_operador='" & EscapaTextoMysql(CodigoUsuarioAbertura) & "'," & _
                        "nome_operador='" & EscapaTextoMysql(NomeUsuarioAbertura) & "'" & _
                        " where idloja='" & Idloja & "' and codigo_produtomaster='" & codigo & "' and excluido=0")
        Catch
            ' Failures are only logged; the caller gets no sign that nothing was removed.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

End Module
