' These methods create and read purchase quotations and purchase orders in MySQL tables, always
' filtered by store and by non-deleted rows. Most listing methods run one SELECT through
' RealizaConecaoMysqlDataTable and copy the rows into a new DataTable whose column names are
' display captions. GerarCotacaoPeloProdutoFornecedorFavorito reads the favourites list named by
' _titulo and writes a quotation from it: first every product, then one supplier line for each
' supplier and product pair. The methods take their inputs from instance fields (_idLojaCadastro,
' _numero_cotacao, _numeroPedido, _titulo, fornecedores), so callers must set these before each
' call.
Imports MySql.Data.MySqlClient

Partial Public Class cls_compras_pedido
#Region "variaveis privadas"
#End Region

    ''' <summary>
    ''' Writes one supplier's quoted price into the row matching the store, product, supplier and
    ''' quotation number. The unit price comes from fornecedores.unitario and the total from vTotal,
    ''' and the row is stamped with the current operator, register and time. Set
    ''' fornecedores.codigo_produto, fornecedores.codigo_fornecedor and _numero_cotacao first. A row
    ''' with excluido other than 0 is not touched, and when no row matches nothing changes and no
    ''' error is raised.
    ''' </summary>
    Public Sub AlteraValorImportacaoArquivo(vTotal As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET unitario = '" & FormataMoedaMysql(fornecedores.unitario) & "', total = '" & FormataMoedaMysql(vTotal) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & _numero_caixa & "', idloja = '" & TextoSql(_idLojaCadastro) & "', observacao_fornecedor = '" & TextoSql(fornecedores.observacao_fornecedor) & "' WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND codigo_produto = '" & fornecedores.codigo_produto & "' AND codigo_fornecedor = '" & fornecedores.codigo_fornecedor & "' AND numero_cotacao = '" & _numero_cotacao & "'")
        Catch ex As Exception
            ' Any failure is raised again as an ArgumentException that keeps only the original
            ' message.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the store has no row with excluido = 0 in gw_compras_cotacao for the
    ''' _numero_cotacao field. A number that was never created and one whose rows are all marked
    ''' deleted give the same answer.
    ''' </summary>
    Public Function cotacaoExcluida(vNumeroCotacao As Double) As Boolean
        Try
            Dim dtVerifica As New DataTable
            dtVerifica = RealizaConecaoMysqlDataTable("SELECT excluido FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND numero_cotacao = '" & _numero_cotacao & "'")
            ' A single remaining row is enough to count the quotation as still present.
            If dtVerifica.Rows.Count > 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a quotation from the favourites list named by _titulo in two passes. The second pass
    ''' needs the product rows that the first pass loaded, so the order of the passes matters.
    ''' Errors are raised again as a plain Exception that keeps only the message.
    ''' </summary>
    Public Sub GerarCotacaoPeloProdutoFornecedorFavorito()
        Try
            ' A progress bar helper is created only when none exists. It is set to Nothing at the
            ' end, so the next call creates a new one.
            If IsNothing(UtilitarioBarra) = True Then
                UtilitarioBarra = New cls_utilitarios
            End If
            Dim dtFavProduto As New DataTable
            Dim dtFavFornecedor As New DataTable
            'primeiro irá gerar todos os produtos na tabela da cotação
            dtFavProduto = RealizaConecaoMysqlDataTable("SELECT id, qtd, codigo_produto, descricao, Unidade, obs_produto FROM gw_compras_favproduto WHERE excluido=0 AND idloja='" & TextoSql(_idLojaCadastro) & "' AND titulo='" & TextoSql(_titulo) & "'")
            For i As Integer = 0 To dtFavProduto.Rows.Count - 1
                If IsNothing(UtilitarioBarra) = False Then
                    UtilitarioBarra.BarraProgressoEditaValor(dtFavProduto.Rows.Count, i + 1, "Gravando produtos individuais aguarde..." & i + 1 & " de " & dtFavProduto.Rows.Count)
                End If
                ' The quotation number is taken only when the first product is reached. An empty
                ' favourites list therefore uses up no number, and a number the caller set above
                ' zero is reused.
                If _numero_cotacao <= 0 Then
                    _numero_cotacao = GeraNumeroCotacaoCompra()
                End If
                ' The product, quantity and stock sector are put into instance fields before
                ' GravarProdutoCotacao is called, because that call receives only the number and a
                ' flag. The sector is always set to "ESTOQUE CENTRAL".
                _codigo_produto = dtFavProduto.Rows(i).Item("codigo_produto")
                _qtd = dtFavProduto.Rows(i).Item("qtd")
                _setor_estoque = "ESTOQUE CENTRAL"
                GravarProdutoCotacao(_numero_cotacao, False)
            Next
            'depois com a cotação com produtos, irá gravar todos fornecedores individuais selecionados
            dtFavFornecedor = RealizaConecaoMysqlDataTable("SELECT id, codigo_fornecedor, razao, Fantasia FROM gw_compras_favfornecedor WHERE excluido=0 AND idloja='" & TextoSql(_idLojaCadastro) & "' AND titulo='" & TextoSql(_titulo) & "'")
            ' Second pass: for each favourite supplier, one line is written for each favourite
            ' product. With 3 suppliers and 4 products that is up to 12 calls to
            ' GravarFornecedorCotacao.
            If dtFavFornecedor.Rows.Count > 0 Then
                For i As Integer = 0 To dtFavFornecedor.Rows.Count - 1
                    If IsNothing(UtilitarioBarra) = False Then
                        UtilitarioBarra.BarraProgressoEditaValor(dtFavFornecedor.Rows.Count, i + 1, "Gravando fornecedores individuais aguarde..." & i + 1 & " de " & dtFavFornecedor.Rows.Count)
                    End If
                    If IsNothing(cadastroFornecedor) = True Then
                        cadastroFornecedor = New cls_cadastro_fornecedor
                    End If
                    cadastroFornecedor.CodigoFornecedor = dtFavFornecedor.Rows(i).Item("codigo_fornecedor")
                    cadastroFornecedor.IdLojaCadastro = _idLojaCadastro
                    ' A supplier whose details fail to load is skipped, together with all of its
                    ' product lines.
                    If cadastroFornecedor.CarregaInformacoesFornecedores() = True Then
                        For j As Integer = 0 To dtFavProduto.Rows.Count - 1
                            If IsNothing(cadastroProduto) = True Then
                                cadastroProduto = New cls_produto_venda
                            End If
                            If IsNothing(compras) = True Then
                                compras = New cls_entrada_nota
                            End If
                            cadastroProduto.IdLojaCadastro = _idLojaCadastro
                            cadastroProduto.CodigoProduto = dtFavProduto.Rows(j).Item("codigo_produto")
                            ' A product that fails to load is skipped for this supplier only. The
                            ' remaining products are still written.
                            If cadastroProduto.CarregaVariaveisProdutoSelecionado(dtFavProduto.Rows(j).Item("codigo_produto"), "") = True Then

                                ' The shared fornecedores record is filled again on every
                                ' iteration from the product and supplier helpers, so each field
                                ' must be set here before the write.
                                fornecedores.codigo_produto = dtFavProduto.Rows(j).Item("codigo_produto")
                                IdLojaCadastro = _idLojaCadastro
                                numero_caixa = mdllicenca.NumeroCaixa
                                fornecedores.descricao_produto = cadastroProduto.DescricaoProduto
                                fornecedores.grupo = cadastroProduto.Grupo
                                fornecedores.subgrupo = cadastroProduto.SubGrupo
                                fornecedores.und_compra = cadastroProduto.UnidadeCompra
                                fornecedores.codigo_fornecedor = dtFavFornecedor.Rows(i).Item("codigo_fornecedor")
                                fornecedores.fantasia = cadastroFornecedor.Nome
                                fornecedores.razao = cadastroFornecedor.RazaoSocial
                                fornecedores.forma_pagamento = cadastroFornecedor.DiasPagamento
                                fornecedores.valor_minimo = cadastroFornecedor.ValorMinimoEntrega

                                fornecedores.dias_entrega = cadastroFornecedor.PrazoEntrega

                                compras.IdLojaCadastro = _idLojaCadastro
                                compras.Emitente.CodigoFornecedor = dtFavFornecedor.Rows(i).Item("codigo_fornecedor")
                                compras.ProdutoNfe.CodigoProdutoInterno = dtFavProduto.Rows(j).Item("codigo_produto")
                                ' Last price and unit price start at zero on every generated
                                ' supplier line.
                                fornecedores.ult_preco = 0
                                Dim diasPrevidos As Integer
                                ' The expected delivery date is today plus the supplier's delivery
                                ' days when PrazoEntrega is numeric. Otherwise it is today. For
                                ' example, "5" on the 10th gives the 15th, and an empty or text
                                ' value gives the 10th.
                                If IsNumeric(cadastroFornecedor.PrazoEntrega) Then
                                    diasPrevidos = cadastroFornecedor.PrazoEntrega
                                Else
                                    diasPrevidos = 0
                                End If
                                Dim dataPrevista As Date
                                If diasPrevidos = 0 Then
                                    dataPrevista = DateTime.Now.Date
                                Else
                                    dataPrevista = DateAdd(DateInterval.Day, diasPrevidos, DateTime.Now.Date)
                                End If

                                fornecedores.previsao = dataPrevista

                                fornecedores.telefone = cadastroFornecedor.Telefone
                                fornecedores.email = cadastroFornecedor.Email
                                fornecedores.unitario = 0
                                ' _qtd is set again for each product because the first pass left
                                ' the last product's quantity in it.
                                _qtd = dtFavProduto.Rows(j).Item("qtd")
                                GravarFornecedorCotacao(_numero_cotacao)
                            End If
                        Next
                    End If
                Next
            End If
            ' Releases the helper objects and the progress bar so that a later call creates them
            ' again.
            compras = Nothing
            cadastroProduto = Nothing
            cadastroFornecedor = Nothing
            dtFavProduto = Nothing
            dtFavFornecedor = Nothing
            UtilitarioBarra = Nothing
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the store has a finalised, undelivered and non-deleted row whose order
    ''' number equals _numeroPedido.
    ''' </summary>
    Public Function ConsultaNumeroPedido() As Boolean
        Try
            Dim dtConsulta As New DataTable
            dtConsulta = RealizaConecaoMysqlDataTable("select id from gw_compras_cotacao where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and finalizado=1 and entregue=0 and numero_pedido='" & TextoSql(_numeroPedido) & "'")
            If dtConsulta.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Lists the item lines of order _numeroPedido, sorted by description. An item is listed only
    ''' while it is authorised, finalised, has its order generated and is not yet delivered.
    ''' </summary>
    Public Function CarregaListaPedidosPendentesProduto() As DataTable
        Try
            Dim dtConsulta As New DataTable
            Dim dtDevolve As New DataTable
            dtDevolve.Columns.Add("Código", GetType(Double))
            dtDevolve.Columns.Add("Descrição", GetType(String))
            dtDevolve.Columns.Add("V.Unitário", GetType(Double))
            dtDevolve.Columns.Add("Qtd", GetType(Double))
            dtDevolve.Columns.Add("Und", GetType(String))
            dtDevolve.Columns.Add("Total", GetType(Double))
            dtConsulta = RealizaConecaoMysqlDataTable("select codigo_produto,descricao_produto,unitario,qtd,und_compra,total from gw_compras_cotacao where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and autorizado=1 and finalizado=1 and numero_pedido>0 and entregue=0 and pedido_gerado=1 and numero_pedido='" & TextoSql(_numeroPedido) & "' order by descricao_produto asc")
            If dtConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To dtConsulta.Rows.Count - 1
                    ' A line whose total is NULL is left out of the result.
                    If IsDBNull(dtConsulta.Rows(i)("total")) = False Then
                        dtDevolve.Rows.Add(dtConsulta.Rows(i)("codigo_produto"), dtConsulta.Rows(i)("descricao_produto"), dtConsulta.Rows(i)("unitario"), dtConsulta.Rows(i)("qtd"), dtConsulta.Rows(i)("und_compra"), dtConsulta.Rows(i)("total"))
                    End If
                Next
            End If
            Return dtDevolve
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns one row per open order, newest order number first. Valor is the sum of the line
    ''' totals: for example, order 42 with lines of 10.00 and 15.50 shows 25.50. Supplier, date and
    ''' operators are taken from the group's rows as MySQL returns them.
    ''' </summary>
    Public Function CarregaListaPedidoCompraAgrupado() As DataTable
        Try
            Dim dtConsulta As New DataTable
            Dim dtDevolve As New DataTable
            dtDevolve.Columns.Add("Nº Pedido", GetType(Double))
            dtDevolve.Columns.Add("Fornecedor", GetType(String))
            dtDevolve.Columns.Add("Data", GetType(String))
            dtDevolve.Columns.Add("Comprador", GetType(String))
            dtDevolve.Columns.Add("Autorização", GetType(String))
            dtDevolve.Columns.Add("Valor", GetType(Double))
            dtConsulta = RealizaConecaoMysqlDataTable("select numero_pedido,fantasia_vencedor,datahora,nome_operador,nome_operador_autorizacao,sum(total) as total from gw_compras_cotacao where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and autorizado=1 and finalizado=1 and numero_pedido>0 and entregue=0 and pedido_gerado=1 group by numero_pedido order by numero_pedido desc")
            If dtConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To dtConsulta.Rows.Count - 1
                    ' SUM gives NULL only when every total in the group is NULL, and such an order
                    ' is left out.
                    If IsDBNull(dtConsulta.Rows(i)("total")) = False Then
                        dtDevolve.Rows.Add(dtConsulta.Rows(i)("numero_pedido"), dtConsulta.Rows(i)("fantasia_vencedor"), dtConsulta.Rows(i)("datahora"), dtConsulta.Rows(i)("nome_operador"), dtConsulta.Rows(i)("nome_operador_autorizacao"), dtConsulta.Rows(i)("total"))
                    End If
                Next
            End If
            Return dtDevolve
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists open quotations, meaning those not authorised, not finalised, with no order generated
    ''' and not pending, one row per quotation number. For each quotation, a second query reads one
    ''' row per supplier. Suppliers whose email was sent are counted and split by gerenciador into
    ''' filled and pending, with their names joined by " / ".
    ''' </summary>
    Public Function CarregaListaCotacoesPendentes() As DataTable
        Try
            Dim dtConsulta, dtListaBanco, dtDevolve As New DataTable
            With dtDevolve
                .Columns.Add("Nº da Cotação", GetType(Double))
                .Columns.Add("Data", GetType(Date))
                .Columns.Add("Operador", GetType(String))
                .Columns.Add("Setor de Estoque", GetType(String))
                .Columns.Add("Envio Email", GetType(String))
                .Columns.Add("Total Envio", GetType(String))
                .Columns.Add("Preenchido", GetType(String))
                .Columns.Add("Pendente", GetType(String))
            End With
            dtConsulta = RealizaConecaoMysqlDataTable("SELECT numero_cotacao, datahora, nome_operador, setor_estoque FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' AND autorizado = 0 AND finalizado = 0 AND pedido_gerado = 0 AND pendente = 0 GROUP BY numero_cotacao ASC")
            Dim totEnvioCotacao As Integer = 0
            Dim qtdPreenchidos As Integer = 0
            Dim qtdPendentes As Integer = 0
            Dim envioEmail As String = ""
            Dim preenchidoCotacao As String = ""
            Dim pendenteCotacao As String = ""
            If dtConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To dtConsulta.Rows.Count - 1
                    ' The counters and texts are reset for each quotation so that values do not
                    ' carry over from the previous one.
                    totEnvioCotacao = 0
                    qtdPreenchidos = 0
                    qtdPendentes = 0
                    envioEmail = "NÃO"
                    preenchidoCotacao = ""
                    pendenteCotacao = ""
                    dtListaBanco = RealizaConecaoMysqlDataTable("select email_enviado,gerenciador,fantasia from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & TextoSql(IdLojaCadastro) & "' and numero_cotacao='" & dtConsulta.Rows(i)("numero_cotacao") & "' group by codigo_fornecedor")
                    If dtListaBanco.Rows.Count > 0 Then
                        For j As Integer = 0 To dtListaBanco.Rows.Count - 1
                            ' A supplier whose email was not sent appears in no column. "Envio
                            ' Email" becomes "SIM" as soon as one supplier's email was sent. For
                            ' example, suppliers A (sent, filled), B (sent, not filled) and C (not
                            ' sent) give SIM, 2, "( 1 ) A" and "( 1 ) B".
                            If dtListaBanco.Rows(j)("email_enviado") = "1" Then
                                envioEmail = "SIM"
                                totEnvioCotacao += 1
                                If dtListaBanco.Rows(j)("gerenciador") = "1" Then
                                    qtdPreenchidos += 1
                                    If preenchidoCotacao = "" Then
                                        preenchidoCotacao = dtListaBanco.Rows(j)("fantasia")
                                    Else
                                        preenchidoCotacao = preenchidoCotacao & " / " & dtListaBanco.Rows(j)("fantasia")
                                    End If
                                Else
                                    qtdPendentes += 1
                                    If pendenteCotacao = "" Then
                                        pendenteCotacao = dtListaBanco.Rows(j)("fantasia")
                                    Else
                                        pendenteCotacao = pendenteCotacao & " / " & dtListaBanco.Rows(j)("fantasia")
                                    End If
                                End If
                            End If
                        Next
                    End If
                    ' The count prefix is always present, so a quotation with no filled supplier
                    ' shows "( 0 ) " with no names after it.
                    dtDevolve.Rows.Add(dtConsulta.Rows(i)("numero_cotacao"), FormatDateTime(dtConsulta.Rows(i)("datahora"), DateFormat.GeneralDate), dtConsulta.Rows(i)("nome_operador"), dtConsulta.Rows(i)("setor_estoque"), envioEmail, totEnvioCotacao, "( " & qtdPreenchidos & " ) " & preenchidoCotacao, "( " & qtdPendentes & " ) " & pendenteCotacao)
                Next
            End If
            dtConsulta = Nothing
            Return dtDevolve
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the product lines of the open quotation _numero_cotacao, including the row id so that
    ''' the caller can address a single line.
    ''' </summary>
    Public Function CarregaListaProdutosCotacoesPendentes() As DataTable
        Try
            Dim dtConsulta As New DataTable
            Dim dtDevolve As New DataTable
            dtDevolve.Columns.Add("Id", GetType(Double))
            dtDevolve.Columns.Add("Código", GetType(Double))
            dtDevolve.Columns.Add("Descrição", GetType(String))
            dtDevolve.Columns.Add("Qtd.", GetType(Double))
            dtDevolve.Columns.Add("Und.", GetType(String))
            dtDevolve.Columns.Add("Setor de Estoque", GetType(String))
            dtConsulta = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, qtd, und_compra, setor_estoque FROM gw_compras_cotacao WHERE excluido = 0 AND finalizado = 0 AND autorizado = 0 AND pendente = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND numero_cotacao = '" & _numero_cotacao & "'")
            If dtConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To dtConsulta.Rows.Count - 1
                    dtDevolve.Rows.Add(dtConsulta.Rows(i)("id"), dtConsulta.Rows(i)("codigo_produto"), dtConsulta.Rows(i)("descricao_produto"), dtConsulta.Rows(i)("qtd"), dtConsulta.Rows(i)("und_compra"), dtConsulta.Rows(i)("setor_estoque"))
                Next
            End If
            dtConsulta = Nothing
            Return dtDevolve
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns one row per favourites title in the store, in alphabetical order. Operator and date
    ''' come from one of the title's rows, and the function is declared without a return type.
    ''' </summary>
    Public Function CarregaListaFavoritos()
        Try
            Dim dtConsulta As New DataTable
            Dim dtDevolve As New DataTable
            dtDevolve.Columns.Add("Titulo", GetType(String))
            dtDevolve.Columns.Add("Operador", GetType(String))
            dtDevolve.Columns.Add("Data", GetType(DateTime))
            dtConsulta = RealizaConecaoMysqlDataTable("SELECT titulo, nome_operador, datahora FROM gw_compras_favproduto WHERE excluido=0 AND idloja='" & TextoSql(_idLojaCadastro) & "' GROUP BY titulo ORDER BY titulo ASC")
            If dtConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To dtConsulta.Rows.Count - 1
                    dtDevolve.Rows.Add(dtConsulta.Rows(i)("titulo"), dtConsulta.Rows(i)("nome_operador"), FormatDateTime(dtConsulta.Rows(i)("datahora"), DateFormat.GeneralDate))
                Next
            End If
            dtConsulta = Nothing
            Return dtDevolve
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same query as the first pass of GerarCotacaoPeloProdutoFornecedorFavorito, so this
    ''' list shows the products that a quotation built from _titulo would contain.
    ''' </summary>
    Public Function CarregaListaProdutoFavoritos() As DataTable
        Try
            Dim dtConsulta As New DataTable
            Dim dtDevolve As New DataTable
            dtDevolve.Columns.Add("Id", GetType(Double))
            dtDevolve.Columns.Add("Excluido", GetType(String))
            dtDevolve.Columns.Add("Código", GetType(Double))
            dtDevolve.Columns.Add("Descrição", GetType(String))
            dtDevolve.Columns.Add("Qtd", GetType(Double))
            dtDevolve.Columns.Add("Unid", GetType(String))
            dtDevolve.Columns.Add("Obs", GetType(String))
            dtConsulta = RealizaConecaoMysqlDataTable("SELECT id, qtd, codigo_produto, descricao, Unidade, obs_produto FROM gw_compras_favproduto WHERE excluido=0 AND idloja='" & TextoSql(_idLojaCadastro) & "' AND titulo='" & TextoSql(_titulo) & "'")
            If dtConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To dtConsulta.Rows.Count - 1
                    ' The "Excluido" column is always filled with an empty string here, whatever
                    ' is stored in the database.
                    dtDevolve.Rows.Add(dtConsulta.Rows(i)("id"), "", dtConsulta.Rows(i)("codigo_produto"), dtConsulta.Rows(i)("descricao"), dtConsulta.Rows(i)("qtd"), dtConsulta.Rows(i)("Unidade"), dtConsulta.Rows(i)("obs_produto"))
                Next
            End If
            dtConsulta = Nothing
            Return dtDevolve
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

End Class
