' Looks up purchase quotations for the current store, either finalized ones or, when
' _somenteExcluidas is set, manually deleted ones, and soft-deletes favourite entries.
' ConsultaCotacaoFinalizada picks a filter from _opcaoProcura and runs a totals query per
' quotation on gw_compras_cotacao_fornecedores and a totals query per order on gw_compras_pedido.
' From the quotation numbers found it then loads requisition lines and product lines, and joins
' the four tables in one DataSet through numero_cotacao relations. The exclusion methods flag rows
' as excluded and stamp the operator and time instead of deleting them. The search fields
' (_opcaoProcura, _criterio, _dataInicial, _dataFinal, _somenteExcluidas, _tituloFavorito,
' _codigoProduto) must be set on the instance before these methods are called.
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing.Imaging
Imports MySql.Data.MySqlClient

Partial Public Class cls_compras_cotacao

    ''' <summary>
    ''' Turns Nothing into an empty string so the concatenation never breaks, and otherwise hands
    ''' the value to MySqlHelper.EscapeString. That call escapes quotes and similar characters, so
    ''' it only suits values written inside a single-quoted SQL literal.
    ''' </summary>
    Private Shared Function EscapaValorSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Returns Table1, one row per quotation with its totals. Table1 shares a DataSet with Table2
    ''' (orders), Table3 (requisitions) and Table4 (products), linked by relations named "Pedidos",
    ''' "Solicitação" and "Produtos". An unrecognised _opcaoProcura throws "Opção não homologada!".
    ''' </summary>
    Public Function ConsultaCotacaoFinalizada() As DataTable

        Try

            ' These table names matter, because the relations and the final Return look the tables
            ' up by name once they are in the DataSet.
            Dim dtaCotacoes As New DataTable("Table1")
            Dim dtaPedidos As New DataTable("Table2")
            Dim dtaSolicitacao As New DataTable("Table3")
            Dim dtaProdutos As New DataTable("Table4")


            Dim statusCotacao As String = ""
            Dim statusPedido As String = ""

            ' In excluded mode a quotation must also have excluido_manual=1, so quotations
            ' excluded without that flag are not listed, while orders only need excluido=1.
            If _somenteExcluidas = True Then
                statusCotacao = "excluido=1 and excluido_manual=1"
                statusPedido = "excluido=1"
            Else
                statusCotacao = "excluido=0"
                statusPedido = "excluido=0"
            End If

            Dim selectCamposPrincipaisCotacao As String = "numero_cotacao,codigo_produto,descricao_produto,qtd,und_compra"
            ' The subtotal uses qtd_divisao when it is positive and qtd otherwise. For example,
            ' unitario 2.50 with qtd 10 and qtd_divisao 4 gives 10.00, and the same row with
            ' qtd_divisao 0 gives 25.00. Total is the summed subtotal plus summed acrescimo minus
            ' summed desconto over all supplier rows of the quotation.
            Dim selectCampoTotais As String = "excluido,numero_cotacao,datahora,nome_operador,sum(unitario * if(qtd_divisao>0,qtd_divisao,qtd)) as subtotal,sum(acrescimo) as acrescimo,sum(desconto) as desconto,sum(unitario * if(qtd_divisao>0,qtd_divisao,qtd)) + sum(acrescimo) - sum(desconto) as total,if(excluido_manual=1,'SIM','NÃO') as excluido_manual,motivo_exclusao"
            ' When baixa_nfe=1, baixa_numero_controle and baixa_data hold the converted control
            ' number and date. Otherwise both columns repeat baixa_nome_operador, so they are text
            ' in every case.
            Dim selectCampoTotaisPedido As String = "numero_pedido,numero_cotacao,sum(subtotal) as subtotal,sum(acrescimo) as acrescimo,sum(desconto) as desconto,sum(total) as total,fantasia_fornecedor,if(baixa_nfe=1,'SIM','NÃO') as baixa_nfe,if(baixa_nfe=1,CONVERT(baixa_numero_controle,char(50)), baixa_nome_operador) as baixa_numero_controle,baixa_nome_operador,if(baixa_nfe=1,CONVERT(baixa_data,char(50)), baixa_nome_operador) as baixa_data,baixa_valor,fantasia_pedido"
            Dim qryProduto As String = "select " & selectCamposPrincipaisCotacao & " from gw_compras_cotacao_fornecedores where "
            Dim selectCampoSolicitacao As String = "select numero_solicitacao,numero_cotacao,codigo_produto,descricao_produto,qtd,und,nome_operador,datahora,observacao from gw_compras_solicitacao where "
            Dim sWhere As String = ""
            Dim sOrderSolicitacao As String = "order by numero_solicitacao asc"
            ' Grouping by product within each quotation makes a product quoted by several
            ' suppliers appear once per quotation, sorted by description.
            Dim sGrupoProduto As String = " group by codigo_produto,numero_cotacao order by descricao_produto asc"

            ' Every branch fills dtaCotacoes and dtaPedidos, and then builds sWhere as an OR chain
            ' of the quotation numbers found. That chain drives the requisition and product
            ' queries.
            Select Case _opcaoProcura
                Case "Produto"

                    ' Outside excluded mode, only finalized quotations that have a winning
                    ' supplier (codigo_fornecedor_vencedor>0) qualify.
                    dtaCotacoes = RealizaConecaoMysqlDataTable("select " & selectCampoTotais & " from gw_compras_cotacao_fornecedores where " & statusCotacao & " and idloja='" & _idLojaCadastro & "' and descricao_produto like '%" & EscapaValorSql(_criterio) & "%'" & IIf(_somenteExcluidas = True, "", " and finalizado=1 and codigo_fornecedor_vencedor>0") & " group by numero_cotacao order by numero_cotacao desc")
                    ' Orders are matched by the same criterion on their own, not by the quotation
                    ' numbers above, so an order row can have no parent row in Table1.
                    dtaPedidos = RealizaConecaoMysqlDataTable("select " & selectCampoTotaisPedido & " from gw_compras_pedido where " & statusPedido & " and idloja='" & _idLojaCadastro & "' and descricao_produto like '%" & EscapaValorSql(_criterio) & "%' and finalizado=1 group by numero_pedido order by numero_pedido asc")

                    ' Example: quotations 15 and 12 give "excluido=0 and finalizado=1 and
                    ' numero_cotacao='15'or (excluido=0 and finalizado=1 and
                    ' numero_cotacao='12')". Because AND binds tighter than OR, each term selects
                    ' exactly one quotation. These child filters use excluido=0 even in excluded
                    ' mode.
                    For intCotacao As Integer = 0 To dtaCotacoes.Rows.Count - 1
                        If sWhere = "" Then
                            sWhere = "excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "'"
                        Else
                            sWhere = sWhere & "or (excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "')"
                        End If
                    Next

                    ' With no quotations, sWhere stays empty and Table3 and Table4 stay as tables
                    ' with no columns, which the relation step below tests for.
                    If Not sWhere = "" Then
                        dtaSolicitacao = RealizaConecaoMysqlDataTable(selectCampoSolicitacao & sWhere & sOrderSolicitacao)
                        dtaProdutos = RealizaConecaoMysqlDataTable(qryProduto & sWhere & sGrupoProduto)
                    End If

                Case "Por Período"
                    ' Both period bounds on data_base are inclusive, and the dates are written in
                    ' MySQL form by FormataDataMysql.
                    dtaCotacoes = RealizaConecaoMysqlDataTable("select " & selectCampoTotais & " from gw_compras_cotacao_fornecedores where " & statusCotacao & " and idloja='" & _idLojaCadastro & "' and data_base>='" & FormataDataMysql(_dataInicial) & "' and data_base<='" & FormataDataMysql(_dataFinal) & "'" & IIf(_somenteExcluidas = True, "", " and finalizado=1 and codigo_fornecedor_vencedor>0") & " group by numero_cotacao order by numero_cotacao desc")
                    dtaPedidos = RealizaConecaoMysqlDataTable("select " & selectCampoTotaisPedido & " from gw_compras_pedido where " & statusPedido & " and idloja='" & _idLojaCadastro & "' and data_base>='" & FormataDataMysql(_dataInicial) & "' and data_base<='" & FormataDataMysql(_dataFinal) & "' and finalizado=1 group by numero_pedido order by numero_pedido asc")


                    For intCotacao As Integer = 0 To dtaCotacoes.Rows.Count - 1
                        If sWhere = "" Then
                            sWhere = "excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "'"
                        Else
                            sWhere = sWhere & "or (excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "')"
                        End If
                    Next

                    If Not sWhere = "" Then
                        dtaSolicitacao = RealizaConecaoMysqlDataTable(selectCampoSolicitacao & sWhere & sOrderSolicitacao)
                        dtaProdutos = RealizaConecaoMysqlDataTable(qryProduto & sWhere & sGrupoProduto)
                    End If

                Case "Nº Cotação"
                    dtaCotacoes = RealizaConecaoMysqlDataTable("select " & selectCampoTotais & " from gw_compras_cotacao_fornecedores where " & statusCotacao & " and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & EscapaValorSql(_criterio) & "'" & IIf(_somenteExcluidas = True, "", " and finalizado=1 and codigo_fornecedor_vencedor>0") & " group by numero_cotacao order by numero_cotacao desc")
                    dtaPedidos = RealizaConecaoMysqlDataTable("select " & selectCampoTotaisPedido & " from gw_compras_pedido where " & statusPedido & " and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & EscapaValorSql(_criterio) & "' and finalizado=1 group by numero_pedido order by numero_pedido asc")

                    For intCotacao As Integer = 0 To dtaCotacoes.Rows.Count - 1
                        If sWhere = "" Then
                            sWhere = "excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "'"
                        Else
                            sWhere = sWhere & "or (excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "')"
                        End If
                    Next

                    If Not sWhere = "" Then
                        dtaSolicitacao = RealizaConecaoMysqlDataTable(selectCampoSolicitacao & sWhere & sOrderSolicitacao)
                        dtaProdutos = RealizaConecaoMysqlDataTable(qryProduto & sWhere & sGrupoProduto)
                    End If

                Case "Nº Pedido"
                    ' The order number is first resolved to its quotation number, with limit 0,1
                    ' keeping a single row. dtaCotacoes briefly holds this one-column lookup
                    ' before it is replaced by the totals query.
                    dtaCotacoes = RealizaConecaoMysqlDataTable("select numero_cotacao from gw_compras_pedido where " & statusPedido & " and idloja='" & _idLojaCadastro & "' and numero_pedido='" & EscapaValorSql(_criterio) & "' and finalizado=1 limit 0,1")
                    If dtaCotacoes.Rows.Count > 0 Then
                        dtaCotacoes = RealizaConecaoMysqlDataTable("select " & selectCampoTotais & " from gw_compras_cotacao_fornecedores where " & statusCotacao & " and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & dtaCotacoes.Rows(0)("numero_cotacao") & "'" & IIf(_somenteExcluidas = True, "", " and finalizado=1 and codigo_fornecedor_vencedor>0") & " group by numero_cotacao order by numero_cotacao desc")
                        ' Orders are then fetched by quotation number, so all orders of that
                        ' quotation are listed, not only the one searched. If the quotation does
                        ' not qualify, Table2 stays empty and has no columns.
                        If dtaCotacoes.Rows.Count > 0 Then
                            dtaPedidos = RealizaConecaoMysqlDataTable("select " & selectCampoTotaisPedido & " from gw_compras_pedido where " & statusPedido & " and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & dtaCotacoes.Rows(0)("numero_cotacao") & "' and finalizado=1 group by numero_pedido order by numero_pedido asc")
                        End If

                        For intCotacao As Integer = 0 To dtaCotacoes.Rows.Count - 1
                            If sWhere = "" Then
                                sWhere = "excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "'"
                            Else
                                sWhere = sWhere & "or (excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "')"
                            End If
                        Next

                        If Not sWhere = "" Then
                            dtaSolicitacao = RealizaConecaoMysqlDataTable(selectCampoSolicitacao & sWhere & sOrderSolicitacao)
                            dtaProdutos = RealizaConecaoMysqlDataTable(qryProduto & sWhere & sGrupoProduto)
                        End If
                    End If

                Case "Nº Solicitação"
                    ' The requisition must be active and already quoted (cotato=1).
                    ' _somenteExcluidas does not change this lookup, only the quotation and order
                    ' queries that follow.
                    dtaCotacoes = RealizaConecaoMysqlDataTable("select numero_cotacao from gw_compras_solicitacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_solicitacao='" & EscapaValorSql(_criterio) & "' and cotato=1 limit 0,1")
                    If dtaCotacoes.Rows.Count > 0 Then
                        dtaCotacoes = RealizaConecaoMysqlDataTable("select " & selectCampoTotais & " from gw_compras_cotacao_fornecedores where " & statusCotacao & " and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & dtaCotacoes.Rows(0)("numero_cotacao") & "'" & IIf(_somenteExcluidas = True, "", " and finalizado=1 and codigo_fornecedor_vencedor>0") & " group by numero_cotacao order by numero_cotacao desc")
                        If dtaCotacoes.Rows.Count > 0 Then
                            dtaPedidos = RealizaConecaoMysqlDataTable("select " & selectCampoTotaisPedido & " from gw_compras_pedido where " & statusPedido & " and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & dtaCotacoes.Rows(0)("numero_cotacao") & "' and finalizado=1 group by numero_pedido order by numero_pedido asc")
                        End If

                        For intCotacao As Integer = 0 To dtaCotacoes.Rows.Count - 1
                            If sWhere = "" Then
                                sWhere = "excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "'"
                            Else
                                sWhere = sWhere & "or (excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "')"
                            End If
                        Next

                        If Not sWhere = "" Then
                            dtaSolicitacao = RealizaConecaoMysqlDataTable(selectCampoSolicitacao & sWhere & sOrderSolicitacao)
                            dtaProdutos = RealizaConecaoMysqlDataTable(qryProduto & sWhere & sGrupoProduto)

                        End If
                    End If
                Case "Por Operador"
                    ' Operator names are matched as a substring on both quotations and orders.
                    dtaCotacoes = RealizaConecaoMysqlDataTable("select " & selectCampoTotais & " from gw_compras_cotacao_fornecedores where " & statusCotacao & " and idloja='" & _idLojaCadastro & "' and nome_operador like '%" & EscapaValorSql(_criterio) & "%'" & IIf(_somenteExcluidas = True, "", " and finalizado=1 and codigo_fornecedor_vencedor>0") & " group by numero_cotacao order by numero_cotacao desc")
                    dtaPedidos = RealizaConecaoMysqlDataTable("select " & selectCampoTotaisPedido & " from gw_compras_pedido where " & statusPedido & " and idloja='" & _idLojaCadastro & "' and nome_operador like '%" & EscapaValorSql(_criterio) & "%' and finalizado=1 group by numero_pedido order by numero_pedido asc")

                    For intCotacao As Integer = 0 To dtaCotacoes.Rows.Count - 1
                        If sWhere = "" Then
                            sWhere = "excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "'"
                        Else
                            sWhere = sWhere & "or (excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "')"
                        End If
                    Next

                    If Not sWhere = "" Then
                        dtaSolicitacao = RealizaConecaoMysqlDataTable(selectCampoSolicitacao & sWhere & sOrderSolicitacao)
                        dtaProdutos = RealizaConecaoMysqlDataTable(qryProduto & sWhere & sGrupoProduto)
                    End If

                Case "Fantasia Fornecedor"

                    ' In excluded mode the match is on the fantasia column; otherwise it is on the
                    ' winning supplier's name. Orders are always matched on fantasia_fornecedor.
                    If _somenteExcluidas = True Then
                        dtaCotacoes = RealizaConecaoMysqlDataTable("select " & selectCampoTotais & " from gw_compras_cotacao_fornecedores where " & statusCotacao & " and idloja='" & _idLojaCadastro & "' and fantasia like '%" & EscapaValorSql(_criterio) & "%'" & IIf(_somenteExcluidas = True, "", " and finalizado=1 and codigo_fornecedor_vencedor>0") & " group by numero_cotacao order by numero_cotacao desc")
                    Else
                        dtaCotacoes = RealizaConecaoMysqlDataTable("select " & selectCampoTotais & " from gw_compras_cotacao_fornecedores where " & statusCotacao & " and idloja='" & _idLojaCadastro & "' and fantasia_fornecedor_vencedor like '%" & EscapaValorSql(_criterio) & "%'" & IIf(_somenteExcluidas = True, "", " and finalizado=1 and codigo_fornecedor_vencedor>0") & " group by numero_cotacao order by numero_cotacao desc")
                    End If

                    dtaPedidos = RealizaConecaoMysqlDataTable("select " & selectCampoTotaisPedido & " from gw_compras_pedido where " & statusPedido & " and idloja='" & _idLojaCadastro & "' and fantasia_fornecedor like '%" & EscapaValorSql(_criterio) & "%' and finalizado=1 group by numero_pedido order by numero_pedido asc")

                    For intCotacao As Integer = 0 To dtaCotacoes.Rows.Count - 1
                        If sWhere = "" Then
                            sWhere = "excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "'"
                        Else
                            sWhere = sWhere & "or (excluido=0 and finalizado=1 and numero_cotacao='" & dtaCotacoes.Rows(intCotacao)("numero_cotacao") & "')"
                        End If
                    Next

                    If Not sWhere = "" Then
                        dtaSolicitacao = RealizaConecaoMysqlDataTable(selectCampoSolicitacao & sWhere & sOrderSolicitacao)
                        dtaProdutos = RealizaConecaoMysqlDataTable(qryProduto & sWhere & sGrupoProduto)

                    End If

                Case Else
                    Throw New Exception("Opção não homologada!")

            End Select

            If 1 = 1 Then
                Dim relCotacao1 As DataRelation
                Dim relCotacao2 As DataRelation
                Dim relCotacao3 As DataRelation

                Dim ds As New DataSet
                ' The tables keep their Table1 to Table4 names inside the DataSet, and the
                ' relation constructors below resolve columns through those names.
                ds.Tables.AddRange(New DataTable() {dtaCotacoes, dtaPedidos, dtaSolicitacao, dtaProdutos})

                ' A relation is built only for a child that was actually queried, because a table
                ' that never received a result has no numero_cotacao column. Orders and
                ' requisitions are tested by column count, products by row count, so "Produtos"
                ' exists only if at least one product row came back.
                If dtaPedidos.Columns.Count > 0 Then
                    ' With createConstraints False, no unique key is put on Table1.numero_cotacao
                    ' and no foreign key on the child. Orders whose quotation is missing from
                    ' Table1 are therefore accepted rather than raising.
                    relCotacao1 = New DataRelation("Pedidos", New DataColumn() {ds.Tables("Table1").Columns("numero_cotacao")}, New DataColumn() {ds.Tables("Table2").Columns("numero_cotacao")}, False)
                End If

                If dtaSolicitacao.Columns.Count > 0 Then
                    relCotacao2 = New DataRelation("Solicitação", New DataColumn() {ds.Tables("Table1").Columns("numero_cotacao")}, New DataColumn() {ds.Tables("Table3").Columns("numero_cotacao")}, False)
                End If

                If dtaProdutos.Rows.Count > 0 Then
                    relCotacao3 = New DataRelation("Produtos", New DataColumn() {ds.Tables("Table1").Columns("numero_cotacao")}, New DataColumn() {ds.Tables("Table4").Columns("numero_cotacao")}, False)
                End If

                ' Each Add repeats the test used to create the relation, so a relation variable
                ' that was never assigned is never added.
                If dtaPedidos.Columns.Count > 0 Then
                    ds.Relations.Add(relCotacao1)
                End If

                If dtaSolicitacao.Columns.Count > 0 Then
                    ds.Relations.Add(relCotacao2)
                End If

                If dtaProdutos.Rows.Count > 0 Then
                    ds.Relations.Add(relCotacao3)
                End If

                ' Only the master table is returned; callers reach the child rows through its
                ' DataSet or GetChildRows with the relation names.
                Return ds.Tables("Table1")
            End If

        Catch ex As Exception
            ' Callers receive a new plain Exception that carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes every active favourite product and favourite supplier filed under
    ''' _tituloFavorito for this store, recording who did it and when. Returns True when both
    ''' updates complete; any failure surfaces as an exception rather than False.
    ''' </summary>
    Public Function ExcluiFavoritoTitulo() As Boolean
        Try

            ' The product update runs before the supplier update, and each calls
            ' ObterDataHoraPadraoMysql separately for its own timestamp.
            RealizaConecaoMysqlDataTable("update gw_compras_favproduto set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaValorSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' WHERE excluido=0 AND idloja='" & _idLojaCadastro & "' and titulo='" & EscapaValorSql(_tituloFavorito) & "'")
            RealizaConecaoMysqlDataTable("update gw_compras_favfornecedor set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaValorSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' WHERE excluido=0 AND idloja='" & _idLojaCadastro & "' and titulo='" & EscapaValorSql(_tituloFavorito) & "'")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes only the favourite product _codigoProduto within the title _tituloFavorito,
    ''' leaving the title's supplier favourites untouched. Returns True on completion, and errors
    ''' surface as exceptions.
    ''' </summary>
    Public Function ExcluiFavoritoProduto() As Boolean
        Try

            RealizaConecaoMysqlDataTable("update gw_compras_favproduto set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaValorSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' WHERE excluido=0 AND idloja='" & _idLojaCadastro & "' and titulo='" & EscapaValorSql(_tituloFavorito) & "' and codigo_produto='" & _codigoProduto & "'")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
