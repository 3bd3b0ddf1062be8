' Handles a purchase quotation's favorite lists, soft-deletes a quotation, cancels an order that
' has not been invoiced, and answers summary queries about the quotation. The methods share state
' through class fields such as _idLojaCadastro, _numeroCotacao, _numeroPedido and _tituloFavorito,
' which the caller must set before each call. Several methods copy each database row into fields
' like _codigoProduto, _qtdProduto and _setorCadastro and then call GravaProdutoFornecedor, which
' takes no parameters and so reads those fields. Every SQL statement is built by string
' concatenation, with free text passed through MySqlHelper.EscapeString. Every method catches any
' exception and throws a new Exception carrying only the message, so callers lose the original
' type and stack trace.
Imports System.Drawing.Text
Imports MisaLix.GDASTipos
Imports Newtonsoft.Json
Imports ACBrLib.Core.NFe
Imports ACBrLib.NFe
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports System.Web.Script.Serialization
Imports MisaLix.GwTipos
Imports MySql.Data.MySqlClient
Partial Public Class cls_compras_cotacao

    ''' <summary>
    ''' Saves every active product of the quotation under the favorite title, then the quotation's
    ''' suppliers. Products are upserted: an existing row is found by store, title and product code,
    ''' or one is inserted, and then its details are overwritten.
    ''' </summary>
    Public Sub GravaFavorito()
        Try
            Dim dst As New DataTable
            Dim dst2 As New DataTable
            dst = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'")
            If dst.Rows.Count > 0 Then
                For i As Integer = 0 To dst.Rows.Count - 1
                    ' A numeric _qtdPadraoFavorito overrides each line's quantity. For example,
                    ' "5" saves every product with qtd 5 whatever the quotation held. Otherwise
                    ' the quotation row's own qtd is used.
                    If IsNumeric(_qtdPadraoFavorito) Then
                        _qtdProduto = _qtdPadraoFavorito
                    Else
                        _qtdProduto = dst.Rows(i)("qtd")
                    End If
                    ' The key is store plus title plus product code, so saving the same title
                    ' again updates the existing rows instead of duplicating them.
                    dst2 = RealizaConecaoMysqlDataTable("select id from gw_compras_favproduto where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & MySqlHelper.EscapeString(_tituloFavorito & "") & "' and codigo_produto='" & dst.Rows(i)("codigo_produto") & "'")
                    If dst2.Rows.Count > 0 Then
                        _idLancamento = dst2.Rows(0)("id")
                    Else
                        'INSERE
                        RealizaConecaoMysqlDataTable("insert into gw_compras_favproduto (idloja,titulo,codigo_produto) values ('" & _idLojaCadastro & "','" & MySqlHelper.EscapeString(_tituloFavorito & "") & "','" & dst.Rows(i)("codigo_produto") & "')")
                        ' The insert is read back with the same key to obtain its id. If it still
                        ' cannot be found, the method aborts, and rows written in earlier
                        ' iterations are not undone by this code.
                        dst2 = RealizaConecaoMysqlDataTable("select id from gw_compras_favproduto where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & MySqlHelper.EscapeString(_tituloFavorito & "") & "' and codigo_produto='" & dst.Rows(i)("codigo_produto") & "'")
                        If dst2.Rows.Count > 0 Then
                            _idLancamento = dst2.Rows(0)("id")
                        Else
                            Throw New Exception("Não foi possível selecionar o produto no favorito,operação cancelada!")
                        End If
                    End If

                    ' Runs for both new and existing favorite rows. It replaces quantity,
                    ' description, unit, notes, operator and timestamps with the current
                    ' quotation's values, and the quantity is formatted to four decimals.
                    RealizaConecaoMysqlDataTable(
                        "update gw_compras_favproduto set " _
                        & "numero_caixa='" & NumeroCaixa & "'," _
                        & "codigo_operador='" & CodigoUsuarioAbertura & "'," _
                        & "nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "'," _
                        & "datahora='" & ObterDataHoraPadraoMysql() & "'," _
                        & "data_base='" & ObterDataAtualPadraoMysql() & "'," _
                        & "descricao='" & MySqlHelper.EscapeString(dst.Rows(i)("descricao_produto").ToString()) & "'," _
                        & "unidade='" & MySqlHelper.EscapeString(dst.Rows(i)("und_compra").ToString()) & "'," _
                        & "qtd='" & FormataMoedaMysql4CasasDecimais(_qtdProduto) & "'," _
                        & "obs_produto='" & MySqlHelper.EscapeString(dst.Rows(i)("obs_produto").ToString()) & "'" _
                        & " where id='" & _idLancamento & "'")
                Next

                ' Grouping by codigo_fornecedor handles each supplier once even if it has several
                ' rows in the quotation. fantasia and razao come from one row of the group.
                dst = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_fornecedor")
                If dst.Rows.Count > 0 Then
                    For i As Integer = 0 To dst.Rows.Count - 1
                        dst2 = RealizaConecaoMysqlDataTable("select id from gw_compras_favfornecedor where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & MySqlHelper.EscapeString(_tituloFavorito & "") & "' and codigo_fornecedor='" & dst.Rows(i)("codigo_fornecedor") & "'")
                        ' Suppliers are only added when missing. Unlike products, an existing
                        ' favorite supplier row is left unchanged.
                        If dst2.Rows.Count = 0 Then
                            'INSERE
                            RealizaConecaoMysqlDataTable("insert into gw_compras_favfornecedor (idloja,numero_caixa,codigo_operador,nome_operador,datahora,data_base,codigo_fornecedor,fantasia,razao,titulo) values (" _
                                                         & "'" & _idLojaCadastro & "'," _
                                                         & "'" & NumeroCaixa & "'," _
                                                         & "'" & CodigoUsuarioAbertura & "'," _
                                                         & "'" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "'," _
                                                         & "'" & ObterDataHoraPadraoMysql() & "'," _
                                                         & "'" & ObterDataAtualPadraoMysql() & "'," _
                                                         & "'" & dst.Rows(i)("codigo_fornecedor") & "'," _
                                                         & "'" & MySqlHelper.EscapeString(dst.Rows(i)("fantasia").ToString()) & "'," _
                                                         & "'" & MySqlHelper.EscapeString(dst.Rows(i)("razao").ToString()) & "'," _
                                                         & "'" & MySqlHelper.EscapeString(_tituloFavorito & "") & "'" _
                                                         & ")")
                        End If
                    Next
                End If
            Else
                ' Reached when the quotation has no active lines. Nothing is written, including
                ' suppliers.
                Throw New Exception("Não foi possível selecionar os produtos desta cotação,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Does the reverse of GravaFavorito. Each row from CarregaFavoritoProdutos and then
    ''' CarregaFavoritoFornecedores is copied into fields and passed to GravaProdutoFornecedor.
    ''' </summary>
    Public Sub CarregaFavoritoCotacao()
        Try
            Dim dst As New DataTable
            dst = CarregaFavoritoProdutos()
            If dst.Rows.Count > 0 Then
                For i As Integer = 0 To dst.Rows.Count - 1
                    ' _setorCadastro is set to PRODUTOS on every pass because
                    ' GravaProdutoFornecedor reads it, along with the code, quantity, note and
                    ' _somarQtd fields, to handle this row.
                    _setorCadastro = SetorCadastroCotacao.PRODUTOS
                    _codigoProduto = dst.Rows(i)("codigo_produto")
                    _qtdProduto = dst.Rows(i)("qtd")
                    _observacaoProduto = dst.Rows(i)("obs_produto")
                    _somarQtd = True
                    GravaProdutoFornecedor()
                Next
            Else
                ' The favorite must contain at least one product, or the method fails before any
                ' supplier is loaded. An empty supplier list, by contrast, is accepted silently.
                Throw New Exception("Não foi possível selecionar nenhum produto do favorito!")
            End If


            ' Suppliers are processed after products. The product fields from the last product row
            ' are still set when the supplier calls run.
            dst = CarregaFavoritoFornecedores()
            If dst.Rows.Count > 0 Then
                For i As Integer = 0 To dst.Rows.Count - 1
                    _setorCadastro = SetorCadastroCotacao.FORNECEDORES
                    _codigoFornecedor = dst.Rows(i)("codigo_fornecedor")
                    GravaProdutoFornecedor()
                Next
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes the quotation by setting excluido=1 and recording the operator, time and
    ''' reason. Only rows with excluido=0 are touched, so a repeated call does not overwrite the
    ''' first deletion's audit data.
    ''' </summary>
    Public Sub ExcluiCotacao()
        Try
            RealizaConecaoMysqlDataTable("update gw_compras_cotacao set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "',motivo_exclusao='" & MySqlHelper.EscapeString(_motivoExclusao & "") & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'")
            ' Supplier rows are additionally flagged excluido_manual and get a data_base, which
            ' the quotation lines do not.
            RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set excluido=1,excluido_manual=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "',motivo_exclusao='" & MySqlHelper.EscapeString(_motivoExclusao & "") & "',data_base='" & ObterDataAtualPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds an order's items into quotation entries and then soft-deletes the order rows. It
    ''' only works on rows with baixa_nfe=0, meaning orders not yet invoiced.
    ''' </summary>
    Public Sub CancelaPedidoRealizado()
        Try
            Dim dst As New DataTable
            dst = RealizaConecaoMysqlDataTable("select * from gw_compras_pedido where excluido=0 and numero_cotacao='" & _numeroCotacao & "' and numero_pedido='" & _numeroPedido & "' and baixa_nfe=0")
            If dst.Rows.Count > 0 Then
                ' Both numbers are zeroed after the query, so GravaProdutoFornecedor and
                ' AlteracaoValoresInformados run with quotation and order number 0. The fields
                ' stay 0 after return, so a caller that needs the originals must keep its own
                ' copy.
                _numeroCotacao = 0
                _numeroPedido = 0
                For i As Integer = 0 To dst.Rows.Count - 1
                    ' The stock sector is fixed to this literal for every item.
                    _setorEstoque = "ESTOQUE CENTRAL"
                    _setorCadastro = SetorCadastroCotacao.PRODUTOS
                    _codigoProduto = dst.Rows(i)("codigo_produto")
                    _qtdProduto = dst.Rows(i)("qtd")
                    _valorUnitario = dst.Rows(i)("unitario")

                    GravaProdutoFornecedor()
                    ' The supplier is registered once, after the first product. Every item is tied
                    ' to the supplier of the first row, dst.Rows(0).
                    If i = 0 Then
                        _setorCadastro = SetorCadastroCotacao.FORNECEDORES
                        _codigoFornecedor = dst.Rows(0)("codigo_fornecedor")
                        GravaProdutoFornecedor()
                    End If

                    ' The unit price for that supplier is applied first. The next block then marks
                    ' the winner.
                    _setorAlteracao = SetorAlteracaoCotacao.VALOR_UNITARIO
                    _valorUnitario = dst.Rows(i)("unitario")
                    _codigoFornecedor = dst.Rows(0)("codigo_fornecedor")
                    AlteracaoValoresInformados(False)

                    _setorAlteracao = SetorAlteracaoCotacao.VENCEDOR
                    _codigoProduto = dst.Rows(i)("codigo_produto")
                    ' This assigns the CodigoFornecedor property rather than the _codigoFornecedor
                    ' field that was set above.
                    CodigoFornecedor = dst.Rows(0)("codigo_fornecedor")
                    AlteracaoValoresInformados(False)

                    ' Each order row is soft-deleted by id right after its item is rebuilt. A
                    ' failure partway through leaves earlier rows deleted and later rows still
                    ' active.
                    RealizaConecaoMysqlDataTable("update gw_compras_pedido set excluido=1," _
                                                 & "datahora='" & ObterDataHoraPadraoMysql() & "'," _
                                                 & "codigo_operador='" & CodigoUsuarioAbertura & "'," _
                                                 & "nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "'" _
                                                 & " where id='" & dst.Rows(i)("id") & "'")

                Next
            Else
                ' Also raised when the order exists but is already invoiced, because of the
                ' baixa_nfe=0 filter.
                Throw New Exception("Não foi possível econtrar o pedido informado,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads baixa_nfe from the first active row matching the quotation and order numbers. A
    ''' missing order throws instead of returning False.
    ''' </summary>
    Public Function VerificaPedidoBaixado() As Boolean
        Try
            Dim dst As New DataTable
            dst = RealizaConecaoMysqlDataTable("select baixa_nfe from gw_compras_pedido where excluido=0 and numero_cotacao='" & _numeroCotacao & "' and numero_pedido='" & _numeroPedido & "' limit 0,1")
            If dst.Rows.Count > 0 Then
                ' Compared with the string "1" using VB's loose comparison, so a stored 1 gives
                ' True and 0 gives False.
                If dst.Rows(0)("baixa_nfe") = "1" Then
                    Return True
                Else
                    Return False
                End If
            Else
                Throw New Exception("Não foi possível econtrar o pedido informado,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True if any active supplier row of the quotation has a winner code above 0 or a
    ''' split quantity above 0.
    ''' </summary>
    Public Function ExisteVencedores() As Boolean
        Try
            Dim dt As New DataTable
            ' In SQL, AND binds tighter than OR, so the unparenthesised first branch still filters
            ' by excluido, store and quotation. LIMIT 0,1 is used because only existence matters.
            dt = RealizaConecaoMysqlDataTable("select id from gw_compras_cotacao_fornecedores where " _
                                              & "excluido=0 and idloja='" & _idLojaCadastro & "'" _
                                              & " and numero_cotacao='" & _numeroCotacao & "'" _
                                              & " and codigo_fornecedor_vencedor>0 or (" _
                                                 & "excluido=0 and idloja='" & _idLojaCadastro & "'" _
                                                 & " and numero_cotacao='" & _numeroCotacao & "'" _
                                                 & " and qtd_divisao>0" _
                                             & ") limit 0,1")
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Like the second branch of ExisteVencedores but also requires finalizado=0, so split
    ''' quantities on finalized rows are ignored.
    ''' </summary>
    Public Function ExisteLancamentoQtdDivida() As Boolean
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("select id from gw_compras_cotacao_fornecedores where " _
                                              & "excluido=0 and finalizado=0 and idloja='" & _idLojaCadastro & "'" _
                                              & " and numero_cotacao='" & _numeroCotacao & "'" _
                                              & " and qtd_divisao>0")
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds an in-memory table with one row per separated store and supplier pair. It sums
    ''' subtotal, surcharge, discount and total from gw_compras_separacao, orders by total
    ''' descending, and compares each total with the supplier's minimum billing.
    ''' </summary>
    Public Function CarregaResumoEmpresaDivisao() As DataTable
        Try
            Dim dsEmpresas As New DataTable
            Dim dsFornecedor As New DataTable
            Dim dst As New DataTable
            Dim _VlDiferenca As Double = 0
            dst.Columns.Add("IdLoja", GetType(Double))
            dst.Columns.Add("Empresa", GetType(String))
            dst.Columns.Add("Fornecedor", GetType(String))
            dst.Columns.Add("SubTotal", GetType(Double))
            dst.Columns.Add("Acrescimo", GetType(Double))
            dst.Columns.Add("Desconto", GetType(Double))
            dst.Columns.Add("Total", GetType(Double))
            dst.Columns.Add("Faturamento Mínimo", GetType(Double))
            dst.Columns.Add("Diferença", GetType(Double))
            dsEmpresas = RealizaConecaoMysqlDataTable("select idloja_separada,fantasia_separada,codigo_fornecedor,fantasia,sum(subtotal) as subtotal," _
                                                        & "sum(acrescimo) as acrescimo," _
                                                        & "sum(desconto) as desconto," _
                                                        & "sum(total) as total," _
                                                        & "sum(qtd) as qtd" _
                                                        & " from gw_compras_separacao" _
                                                        & " where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'" _
                                                        & " group by idloja_separada,codigo_fornecedor" _
                                                        & " order by total desc")
            For i As Integer = 0 To dsEmpresas.Rows.Count - 1
                ' One query per summary row reads valor_minimo from the first matching supplier
                ' row of the quotation.
                dsFornecedor = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_fornecedor='" & dsEmpresas.Rows(i)("codigo_fornecedor") & "' and numero_cotacao='" & _numeroCotacao & "' limit 0,1")
                If dsFornecedor.Rows.Count > 0 Then
                    If Not IsDBNull(dsEmpresas.Rows(i)("total")) Then
                        ' Diferença is total minus minimum; for example, a total of 1200 against a
                        ' minimum of 1500 gives -300. A null total or a missing supplier row gives
                        ' 0.
                        _VlDiferenca = dsEmpresas.Rows(i)("total") - dsFornecedor.Rows(0)("valor_minimo")
                    Else
                        _VlDiferenca = 0
                    End If
                Else
                    _VlDiferenca = 0
                End If
                ' The Fornecedor column joins the trade name and code, for example "Alfa(12)".
                ' When no supplier row exists, the minimum column is DBNull.
                dst.Rows.Add(dsEmpresas.Rows(i)("idloja_separada"), dsEmpresas.Rows(i)("fantasia_separada"), dsEmpresas.Rows(i)("fantasia") & "(" & dsEmpresas.Rows(i)("codigo_fornecedor") & ")", dsEmpresas.Rows(i)("subtotal"), dsEmpresas.Rows(i)("acrescimo"), dsEmpresas.Rows(i)("desconto"), dsEmpresas.Rows(i)("total"), If(dsFornecedor.Rows.Count > 0, dsFornecedor.Rows(0)("valor_minimo"), DBNull.Value), _VlDiferenca)
            Next
            Return dst
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
