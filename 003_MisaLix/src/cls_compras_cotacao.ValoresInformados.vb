' Saves one edit made on a purchase quotation, and the class field _setorAlteracao picks which
' kind of edit it is. Supplier-level edits go both to the supplier record, through the fornecedor
' object, and to the quotation's supplier rows. Price, quantity, discount and surcharge edits
' recompute totals and then refresh separation data through AlteraDadosProdutoSeparacao. Every
' input is a class field the caller sets beforehand: _idLojaCadastro, _numeroCotacao,
' _codigoFornecedor, _codigoProduto and the value for the chosen edit. Some branches overwrite
' those same fields while looping. Each statement is built as a string, run through
' RealizaConecaoMysqlDataTable, and text values pass through EscapaSql first.
Imports MySql.Data.MySqlClient

Partial Public Class cls_compras_cotacao

    ''' <summary>
    ''' The subGrid flag matters only for QTD_COTACAO and VENCEDOR. When it is True, those two cases
    ''' touch the single gw_compras_cotacao_fornecedores row whose id is _idLancamento instead of
    ''' every row of the product.
    ''' </summary>
    Sub AlteracaoValoresInformados(Optional ByVal subGrid As Boolean = False)
        Dim tabela_checagem As DataTable
        Dim tabela_produtos As DataTable
        Dim tabelaAux As DataTable
        Dim total As Double
        Dim dataPrevisaoEntrega As Date

        Try

            total = 0
            tabela_produtos = New DataTable
            tabelaAux = New DataTable
            tabela_checagem = New DataTable

            ' There is no Case Else, so any other value of _setorAlteracao returns without
            ' touching the database.
            Select Case _setorAlteracao
                Case SetorAlteracaoCotacao.QTD_FORNECEDOR_SEPARACAO
                    AlteraDadosProdutoSeparacao(True)

                Case SetorAlteracaoCotacao.VALOR_MINIMO_FORNECEDOR, SetorAlteracaoCotacao.FORMA_PAGAMENTO_FORNECEDOR, SetorAlteracaoCotacao.OBSERVACAO_PEDIDO, SetorAlteracaoCotacao.TELEFONE_FORNECEDOR, SetorAlteracaoCotacao.DIAS_ENTREGA_FORNECEDOR, SetorAlteracaoCotacao.CONTATO_FORNECEDOR, SetorAlteracaoCotacao.EMAIL_FORNECEDOR, SetorAlteracaoCotacao.NOTA_BONIFICADA

                    ' The delivery forecast starts from today's date. For example, _diasPagamento
                    ' = 5 on the 10th gives the 15th, while zero or a negative value leaves it at
                    ' today.
                    dataPrevisaoEntrega = Date.Now.Date

                    fornecedor.IdLojaCadastro = _idLojaCadastro
                    fornecedor.CodigoFornecedor = _codigoFornecedor
                    ' The supplier's current data is loaded first, and only the fields assigned
                    ' below are changed before Gravar is called.
                    Call fornecedor.CarregaVariaveisFornecedor(True)

                    If _setorAlteracao = SetorAlteracaoCotacao.DIAS_ENTREGA_FORNECEDOR Then
                        If _diasPagamento > 0 Then
                            dataPrevisaoEntrega = dataPrevisaoEntrega.AddDays(_diasPagamento)
                        End If
                        fornecedor.PrazoEntrega = _diasPagamento
                    ElseIf _setorAlteracao = SetorAlteracaoCotacao.FORMA_PAGAMENTO_FORNECEDOR Then
                        fornecedor.DiasPagamento = _formaPagamento
                    ElseIf _setorAlteracao = SetorAlteracaoCotacao.VALOR_MINIMO_FORNECEDOR Then
                        fornecedor.ValorMinimoEntrega = _valorMinimoFornecedor
                    End If

                    ' Contact, phone and email are copied to the supplier on every branch of this
                    ' group, not only on their own edit type.
                    fornecedor.NomeContato = _ultimoContato
                    fornecedor.TelefoneContato = _telefoneContato
                    fornecedor.EmailContato = _ultimoEmail
                    fornecedor.Gravar()

                    ' The upper-casing happens after Gravar. The supplier record therefore keeps
                    ' the contact as typed, while the CONTATO_FORNECEDOR update below stores it
                    ' upper-cased.
                    _ultimoContato = UCase(_ultimoContato)

                    If _setorAlteracao = SetorAlteracaoCotacao.DIAS_ENTREGA_FORNECEDOR Then
                        ' This filter has no codigo_produto, so the new delivery days and forecast
                        ' apply to every non-deleted row of this supplier in the quotation, across
                        ' all its products.
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set dias_entrega='" & _diasPagamento & "',previsao='" & FormataDataMysql(dataPrevisaoEntrega) & "' " _
                        & "where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")

                    ElseIf _setorAlteracao = SetorAlteracaoCotacao.CONTATO_FORNECEDOR Then
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set contato='" & EscapaSql(_ultimoContato) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")

                    ElseIf _setorAlteracao = SetorAlteracaoCotacao.EMAIL_FORNECEDOR Then
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set email='" & EscapaSql(_ultimoEmail) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")

                    ElseIf _setorAlteracao = SetorAlteracaoCotacao.TELEFONE_FORNECEDOR Then
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set telefone='" & EscapaSql(_telefoneContato) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")

                    ElseIf _setorAlteracao = SetorAlteracaoCotacao.FORMA_PAGAMENTO_FORNECEDOR Then
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set forma_pagamento='" & EscapaSql(_formaPagamento) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")

                    ElseIf _setorAlteracao = SetorAlteracaoCotacao.VALOR_MINIMO_FORNECEDOR Then
                        ' The minimum value is written to the quotation's supplier rows and, on
                        ' the next line, to the separation rows, so both tables carry the same
                        ' figure.
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set valor_minimo='" & FormataMoedaMysql(_valorMinimoFornecedor) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")

                        Call RealizaConecaoMysqlDataTable("update gw_compras_separacao set faturamento_minimo='" & FormataMoedaMysql(_valorMinimoFornecedor) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")

                    ElseIf _setorAlteracao = SetorAlteracaoCotacao.NOTA_BONIFICADA Then
                        ' _notaBonificada is concatenated without quotes, so its string form must
                        ' already be a valid SQL literal.
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set bonificada=" & _notaBonificada & " where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")

                    Else
                        ' The observation is cut to its first 499 characters and has single quotes
                        ' removed before it is escaped and stored.
                        _obsPedido = Replace(Mid(_obsPedido, 1, 499), "'", "")
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set observacao='" & EscapaSql(_obsPedido) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
                    End If

                ' Discount and surcharge are stored only on rows matching this product and this
                ' supplier, and the amounts are then recalculated below.
                Case SetorAlteracaoCotacao.DESCONTO, SetorAlteracaoCotacao.ACRESCIMO
                    If _setorAlteracao = SetorAlteracaoCotacao.ACRESCIMO Then
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set acrescimo='" & FormataMoedaMysql(_acrescimo) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
                    Else
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set desconto='" & FormataMoedaMysql(_desconto) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
                    End If
                    tabela_checagem = RealizaConecaoMysqlDataTable("select * from gw_compras_separacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
                    ' If the product has separation rows, each one is recalculated using the
                    ' separation's own store (idloja_separada) and quantity, with True passed.
                    ' Otherwise the quotation rows are used instead, with False passed.
                    If tabela_checagem.Rows.Count > 0 Then
                        For tabela_qtd = 0 To tabela_checagem.Rows.Count - 1
                            ' The loop overwrites class fields, so after it they hold the values
                            ' of the last row processed, and the caller sees those values.
                            _codigoFornecedor = tabela_checagem.Rows(tabela_qtd).Item("codigo_fornecedor")
                            _idLojaSeparacao = tabela_checagem.Rows(tabela_qtd).Item("idloja_separada")
                            _codigoProduto = tabela_checagem.Rows(tabela_qtd).Item("codigo_produto")
                            _qtdProduto = tabela_checagem.Rows(tabela_qtd).Item("qtd")
                            Call AlteraDadosProdutoSeparacao(True)
                        Next
                    Else
                        tabela_checagem = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
                        For tabela_qtd = 0 To tabela_checagem.Rows.Count - 1
                            _codigoFornecedor = tabela_checagem.Rows(tabela_qtd).Item("codigo_fornecedor")
                            _idLojaSeparacao = tabela_checagem.Rows(tabela_qtd).Item("idloja")
                            _codigoProduto = tabela_checagem.Rows(tabela_qtd).Item("codigo_produto")
                            ' qtd_divisao wins when positive. For example, qtd_divisao 4 with qtd
                            ' 12 uses 4, and qtd_divisao 0 with qtd 12 uses 12. A DBNull here
                            ' makes CDbl throw, which ends up in the Catch.
                            If CDbl(tabela_checagem.Rows(tabela_qtd).Item("qtd_divisao")) > 0 Then
                                _qtdProduto = tabela_checagem.Rows(tabela_qtd).Item("qtd_divisao")
                            Else
                                _qtdProduto = tabela_checagem.Rows(tabela_qtd).Item("qtd")
                            End If
                            Call AlteraDadosProdutoSeparacao(False)
                        Next
                    End If

                Case SetorAlteracaoCotacao.QTD_COTACAO
                    ' Without subGrid, every supplier row for the product gets the new qtd and
                    ' total = unitario × _qtdProduto. For example, unitario 2.50 and qty 4 give a
                    ' total of 10.00.
                    If subGrid = False Then
                        tabelaAux = RealizaConecaoMysqlDataTable("select id,unitario from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "'")
                        For tabela_qtd = 0 To tabelaAux.Rows.Count - 1
                            total = CDbl(tabelaAux.Rows(tabela_qtd).Item("unitario")) * _qtdProduto
                            Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set total='" & FormataMoedaMysql(total) & "',qtd='" & FormataMoedaMysql4CasasDecimais(_qtdProduto) & "' where id='" & tabelaAux.Rows(tabela_qtd).Item("id") & "'")
                            ' This statement sits inside the loop, so it runs once per supplier
                            ' row. It does not run at all when the product has no supplier rows,
                            ' which leaves gw_compras_cotacao unchanged.
                            Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao set qtd='" & FormataMoedaMysql4CasasDecimais(_qtdProduto) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "'")
                        Next
                    Else
                        ' With subGrid, only the row _idLancamento is read. Its qtd_divisao and
                        ' total change, while qtd is left as it was.
                        tabelaAux = RealizaConecaoMysqlDataTable("select id,unitario from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' and id='" & _idLancamento & "'")
                        If tabelaAux.Rows.Count > 0 Then
                            total = CDbl(tabelaAux.Rows(0).Item("unitario")) * _qtdProduto
                            Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set total='" & FormataMoedaMysql(total) & "',qtd_divisao='" & FormataMoedaMysql4CasasDecimais(_qtdProduto) & "' where id='" & _idLancamento & "'")
                        End If

                    End If

                Case SetorAlteracaoCotacao.OBS_PRODUTO
                    ' Accents are removed and the text is cut to 499 characters, so both tables
                    ' below receive exactly the same observation.
                    _observacaoProduto = Mid(RemoveAcentos(_observacaoProduto), 1, 499)
                    Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set obs_produto='" & EscapaSql(_observacaoProduto) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "'")
                    Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao set obs_produto='" & EscapaSql(_observacaoProduto) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "'")

                ' Choosing a winner first clears the winner on all rows of the product, unless
                ' subGrid is set. It then marks the rows of the chosen supplier, limited to row
                ' _idLancamento when subGrid is set.
                Case SetorAlteracaoCotacao.VENCEDOR
                    fornecedor.IdLojaCadastro = _idLojaCadastro
                    fornecedor.CodigoFornecedor = _codigoFornecedor
                    ' The supplier is loaded only for a positive code, and fornecedor.Nome is read
                    ' only in the branch below that requires the same condition.
                    If _codigoFornecedor > 0 Then
                        Call fornecedor.CarregaVariaveisFornecedor(True)
                    End If
                    If Not subGrid Then
                        Call RealizaConecaoMysqlDataTable _
                    ("update gw_compras_cotacao_fornecedores set codigo_fornecedor_vencedor='" & 0 & "',fantasia_fornecedor_vencedor='" & "" & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao _
                    & "' and codigo_produto='" & _codigoProduto & "'")
                    End If


                    ' A code of zero or less without subGrid just leaves the product cleared. With
                    ' subGrid, only row _idLancamento is reset, with the code as given and an
                    ' empty name.
                    If _codigoFornecedor > 0 Then
                        Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set codigo_fornecedor_vencedor='" & _codigoFornecedor & "',fantasia_fornecedor_vencedor='" & EscapaSql(fornecedor.Nome) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao _
                        & "' and codigo_produto='" & _codigoProduto & "' and codigo_fornecedor='" & _codigoFornecedor & "'" & If(subGrid, " and id='" & _idLancamento & "'", ""))
                    Else
                        If subGrid Then
                            Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set codigo_fornecedor_vencedor='" & _codigoFornecedor & "',fantasia_fornecedor_vencedor='" & "" & "' where id='" & _idLancamento & "'")
                        End If
                    End If

                Case SetorAlteracaoCotacao.VALOR_UNITARIO
                    ' The total uses the current _qtdProduto, so the caller must set it. It is
                    ' saved with the four-decimal formatter as total and with the money formatter
                    ' as subtotal.
                    total = _valorUnitario * _qtdProduto
                    Call RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set unitario='" & FormataMoedaMysql4CasasDecimais(_valorUnitario) _
                    & "',total='" & FormataMoedaMysql4CasasDecimais(total) & "',subtotal='" & FormataMoedaMysql(total) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' and codigo_fornecedor='" & _codigoFornecedor & "'")

                    ' Only separation rows are refreshed here. Unlike the discount branch, there
                    ' is no fallback to the quotation rows when none exist.
                    tabela_checagem = RealizaConecaoMysqlDataTable("select * from gw_compras_separacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
                    For tabela_qtd = 0 To tabela_checagem.Rows.Count - 1
                        _codigoFornecedor = tabela_checagem.Rows(tabela_qtd).Item("codigo_fornecedor")
                        _idLojaSeparacao = tabela_checagem.Rows(tabela_qtd).Item("idloja_separada")
                        _codigoProduto = tabela_checagem.Rows(tabela_qtd).Item("codigo_produto")
                        _qtdProduto = tabela_checagem.Rows(tabela_qtd).Item("qtd")
                        Call AlteraDadosProdutoSeparacao(True)
                    Next

            End Select
        Catch ex As Exception
            ' Any failure is rethrown as a new plain Exception that keeps only the message, so
            ' callers cannot tell the original exception type.
            Throw New System.Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing. Otherwise it uses MySqlHelper.EscapeString so quotes
    ''' and backslashes in the value cannot end the single-quoted literal it is placed in.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

End Class
