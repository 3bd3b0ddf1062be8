' Keeps a purchase quotation in MySQL. It issues a quotation number, stores one line per product
' in gw_compras_cotacao and one row per supplier and product in gw_compras_cotacao_fornecedores.
' GravaProdutoFornecedor is the entry point and ends in GravaFornecedoresBaseProduto, which calls
' GravaFornecedor for each missing supplier/product pair; GravaFornecedor uses
' ObtemUltimoContatoeEmailVendedor for contact data. The methods share the class fields
' _idLojaCadastro, _numeroCotacao, _codigoFornecedor, _codigoProduto and _qtdProduto, so callers
' set them first, and the filling loop overwrites the last three. The remaining methods read
' contacts, orders and pending quotation products, and every method rethrows errors as a new
' Exception that carries only the message.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports MySql.Data.MySqlClient
Imports MisaLix.MdlFuncoesGerais

Partial Public Class cls_compras_cotacao

#Region "FUNÇÕES FORNECEDOR"

    ''' <summary>
    ''' Adds one entry per purchasing contact of supplier _codigoFornecedor, sorted by name, to the
    ''' combo. Items are appended without clearing, so a second call on the same combo lists each
    ''' contact twice.
    ''' </summary>
    Public Function CarregaContatosCombo(combo As RepositoryItemComboBox) As Boolean
        Try
            Dim tblcontatos As New DataTable

            Dim dtprincipal As New DataTable
            dtprincipal.Columns.Add("Contato", GetType(String))
            dtprincipal.Columns.Add("Email", GetType(String))

            ' Standard style lets the user type free text as well as pick one of the listed
            ' entries.
            combo.TextEditStyle = TextEditStyles.Standard

            tblcontatos = RealizaConecaoMysqlDataTable("select id,nome_contato,email from gw_contatos_gerais where excluido=0 and codigo_setor='" & _codigoFornecedor & "' and tipo_contato='COMPRAS' and descricao_setor='FORNECEDORES' order by nome_contato asc")
            For i = 0 To tblcontatos.Rows.Count - 1
                dtprincipal.Rows.Add(tblcontatos.Rows(i).Item("nome_contato"), tblcontatos.Rows(i).Item("email"))

                ' Each entry joins name and email with a pipe, so contact name N with email E
                ' shows as "N|E" and a reader must split on "|" to get both back.
                combo.Items.Add(tblcontatos.Rows(i).Item("nome_contato") & "|" & tblcontatos.Rows(i).Item("email"))
            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills _ultimoContato, _ultimoEmail and _telefoneContato. It first tries the newest supplier
    ''' row of an earlier quotation in this store, then the newest purchasing contact for the
    ''' supplier, and uses empty strings when neither exists.
    ''' </summary>
    Private Function ObtemUltimoContatoeEmailVendedor() As Boolean
        Try
            Dim tblrec As New DataTable
            ' The email<>'' filter skips earlier rows saved without an email, and order by id desc
            ' with limit 0,1 picks the latest remaining one.
            tblrec = RealizaConecaoMysqlDataTable("select contato,email,telefone from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_fornecedor='" & _codigoFornecedor & "' and email<>'" & "' order by id desc limit 0,1")
            If tblrec.Rows.Count > 0 Then
                _ultimoContato = tblrec.Rows(0).Item("contato")
                _ultimoEmail = tblrec.Rows(0).Item("email")
                _telefoneContato = tblrec.Rows(0).Item("telefone")
            Else
                tblrec = RealizaConecaoMysqlDataTable("select ddd,telefone,email,nome_contato from gw_contatos_gerais where excluido=0 and codigo_setor='" & _codigoFornecedor & "' and descricao_setor='FORNECEDORES' and tipo_contato='COMPRAS' order by id desc")
                If tblrec.Rows.Count > 0 Then
                    _ultimoContato = tblrec.Rows(0).Item("nome_contato")
                    _ultimoEmail = tblrec.Rows(0).Item("email")

                    ' Here the phone is built as DDD, a space, then the number, so ddd 11 and
                    ' telefone 5555-0000 give "11 5555-0000". The first branch copies telefone as
                    ' it was stored.
                    _telefoneContato = tblrec.Rows(0).Item("ddd") & " " & tblrec.Rows(0).Item("telefone")
                Else
                    _ultimoContato = ""
                    _ultimoEmail = ""
                    _telefoneContato = ""
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the auto-increment id of gw_compras_cotacaonumero as the quotation number. It inserts a
    ''' row tagged with NumeroCaixa, reads the highest id for that caixa and deletes its older rows.
    ''' For example, with row 41 left from before, the insert makes 42, 41 is deleted and 42 is
    ''' returned.
    ''' </summary>
    Private Function GeraNumeroCotacao() As Double
        Try
            Dim tblrel As New DataTable
            RealizaConecaoMysqlDataTable("insert into gw_compras_cotacaonumero (numero_caixa) values ('" & NumeroCaixa & "')")
            tblrel = RealizaConecaoMysqlDataTable("select id from gw_compras_cotacaonumero where numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1")
            If tblrel.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("delete from gw_compras_cotacaonumero where numero_caixa='" & NumeroCaixa & "' and id<'" & tblrel.Rows(0).Item("id") & "'")
                Return tblrel.Rows(0).Item("id")
            Else
                Throw New Exception("Erro ao gerar o numero da cotação!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function GravaProdutoFornecedor() As Boolean
        Try
            Dim tblrel As New DataTable
            Dim valortotalpedido As Double = Nothing
            ' The number is created only when none is set, so the first product of a quotation
            ' creates it and later calls reuse it.
            If _numeroCotacao <= 0 Then
                _numeroCotacao = GeraNumeroCotacao()
            End If

            ' PRODUTOS adds or updates one product line, then fills in supplier rows for it. Any
            ' other sector adds a supplier to an existing quotation.
            If _setorCadastro = SetorCadastroCotacao.PRODUTOS Then
                produto.IdLojaCadastro = _idLojaCadastro
                If Not produto.CarregaVariaveisProdutoSelecionado(_codigoProduto, "") Then
                    Throw New Exception("Produto não encontrado!")
                End If
                ' A product appears at most once per quotation, so an existing line is reused
                ' instead of inserting a second one.
                tblrel = RealizaConecaoMysqlDataTable("select id,qtd from gw_compras_cotacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "'")
                If tblrel.Rows.Count > 0 Then
                    _idLancamento = tblrel.Rows(0).Item("id")
                    ' With _somarQtd the entered quantity is added to the stored one: stored 3
                    ' plus entered 2 gives 5. Without it the entered quantity replaces the stored
                    ' value when the row is updated below.
                    If _somarQtd Then
                        _qtdProduto += tblrel.Rows(0).Item("qtd")
                    End If
                Else
                    ' Only the key columns are inserted here. The row is then read back to learn
                    ' its id, and the full data goes in through the update that follows.
                    RealizaConecaoMysqlDataTable("insert into gw_compras_cotacao (idloja,numero_cotacao,codigo_produto,obs_produto,setor_estoque) values ('" & _idLojaCadastro & "','" & _numeroCotacao & "','" & _codigoProduto & "','" & MySqlHelper.EscapeString(_observacaoProduto & "") & "','" & MySqlHelper.EscapeString(_setorEstoque & "") & "')")
                    tblrel = RealizaConecaoMysqlDataTable("select id from gw_compras_cotacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "'")
                    If tblrel.Rows.Count > 0 Then
                        _idLancamento = tblrel.Rows(0).Item("id")
                    Else
                        Throw New Exception("Erro ao consultar lançamento do produto!")
                    End If
                End If

                ' Prices are not known while quoting, so unitario and total are saved as zero.
                ' Only the last purchase price goes into ult_preco.
                valortotalpedido = 0

                compras.IdLojaCadastro = _idLojaCadastro
                compras.ProdutoNfe.CodigoProdutoInterno = _codigoProduto
                ' A non-numeric purchase price is replaced by "0" so the currency formatting in
                ' the update receives a number.
                If Not IsNumeric(produto.PrecoCompra) Then
                    produto.PrecoCompra = "0"
                End If

                ' Completes the product line with caixa, timestamps, operator, product
                ' description, group data, purchase unit, quantity and last price, matched by the
                ' id found or created above.
                RealizaConecaoMysqlDataTable("update gw_compras_cotacao set numero_caixa='" & NumeroCaixa & "',datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & ObterDataAtualPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',descricao_produto='" & MySqlHelper.EscapeString(produto.DescricaoProduto & "") & "',grupo='" & MySqlHelper.EscapeString(produto.Grupo & "") & "',subgrupo='" & MySqlHelper.EscapeString(produto.SubGrupo & "") & "',und_compra='" & MySqlHelper.EscapeString(produto.UnidadeCompra & "") & "',unitario='" & FormataMoedaMysql("0") & "',qtd='" & FormataMoedaMysql4CasasDecimais(_qtdProduto) & "',total='" & FormataMoedaMysql4CasasDecimais(valortotalpedido) & "',setor_estoque='" & MySqlHelper.EscapeString(_setorEstoque & "") & "',ult_preco='" & FormataMoedaMysql(produto.PrecoCompra) & "' where id='" & _idLancamento & "'")
                ' Copies the new quantity to every supplier row already holding this product in
                ' the quotation, so suppliers are asked for the same amount as the product line.
                ConsultaMysqlParametros("update gw_compras_cotacao_fornecedores set qtd=@p0 where excluido=0 and idloja=@p1 and numero_cotacao=@p2 and codigo_produto=@p3", FormataMoedaMysql4CasasDecimais(_qtdProduto), _idLojaCadastro, _numeroCotacao, _codigoProduto)
                ' Adds rows for each supplier in the quotation that has no row yet for any
                ' product, including the one just saved.
                GravaFornecedoresBaseProduto()
            Else
                'FORNECEDORES
                tblrel = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'")
                ' A supplier can only join a quotation that already has at least one product line.
                If tblrel.Rows.Count = 0 Then
                    Throw New Exception("Necessário o lançamento de pelo menos 1 produto,operação cancelada!")
                End If

                tblrel = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
                If tblrel.Rows.Count <= 0 Then
                    ' This row has no product code. It makes the supplier appear in the grouped
                    ' supplier list of GravaFornecedoresBaseProduto, and GravaFornecedor later
                    ' deletes rows whose codigo_produto is 0.
                    RealizaConecaoMysqlDataTable("insert into gw_compras_cotacao_fornecedores (idloja,numero_cotacao,codigo_fornecedor) values ('" & _idLojaCadastro & "','" & _numeroCotacao & "','" & _codigoFornecedor & "')")
                End If
                GravaFornecedoresBaseProduto()
            End If

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates or updates the row for the current supplier and product, filled with data loaded for
    ''' both. Contact, email and phone are written only when the row is first inserted.
    ''' </summary>
    Private Function GravaFornecedor() As Boolean
        Try
            Dim tblrel As New DataTable
            ' Delivery forecast is today plus the supplier's delivery days: a lead time of 5 days
            ' on the 10th gives the 15th. A zero or negative lead time leaves today's date.
            Dim previsaoentrega As DateTime = Date.Now.Date
            If _numeroCotacao <= 0 Then
                _numeroCotacao = GeraNumeroCotacao()
            End If

            produto.IdLojaCadastro = _idLojaCadastro
            If Not produto.CarregaVariaveisProdutoSelecionado(_codigoProduto, "") Then
                Throw New Exception("Erro ao carregar os dados do produto!")
            End If

            fornecedor.IdLojaCadastro = _idLojaCadastro
            fornecedor.CodigoFornecedor = _codigoFornecedor
            If Not fornecedor.CarregaVariaveisFornecedor(True) Then
                Throw New Exception("Erro ao carregar os dados do forncedor!")
            End If

            ' Sets the contact fields that the insert below uses for a new row.
            ObtemUltimoContatoeEmailVendedor()

            ' Same pattern as the product line: reuse an existing row, or insert the key columns
            ' and read the row back for its id. The method throws if the row still cannot be
            ' found.
            tblrel = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "' and codigo_produto='" & _codigoProduto & "'")
            If tblrel.Rows.Count > 0 Then
                _idLancamento = tblrel.Rows(0).Item("id")
            Else
                RealizaConecaoMysqlDataTable("insert into gw_compras_cotacao_fornecedores (idloja,numero_cotacao,codigo_fornecedor,codigo_produto,telefone,contato,email) values ('" & _idLojaCadastro & "','" & _numeroCotacao & "','" & _codigoFornecedor & "','" & _codigoProduto & "','" & MySqlHelper.EscapeString(_telefoneContato & "") & "','" & MySqlHelper.EscapeString(_ultimoContato & "") & "','" & MySqlHelper.EscapeString(_ultimoEmail & "") & "')")
                tblrel = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "' and codigo_produto='" & _codigoProduto & "'")
                If tblrel.Rows.Count > 0 Then
                    _idLancamento = tblrel.Rows(0).Item("id")
                Else
                    Throw New Exception("Erro ao gravar os dados do fornecedor!")
                End If
            End If

            ' Store and product are set on compras before the update, which reads
            ' compras.ObterUltimoValorCompraPeloProduto for the last purchase price.
            compras.IdLojaCadastro = _idLojaCadastro
            compras.ProdutoNfe.CodigoProdutoInterno = _codigoProduto

            If fornecedor.PrazoEntrega > 0 Then
                previsaoentrega = previsaoentrega.AddDays(fornecedor.PrazoEntrega)
            End If

            RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set numero_caixa='" & NumeroCaixa & "',datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & ObterDataAtualPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',codigo_produto='" & _codigoProduto & "',descricao_produto='" & MySqlHelper.EscapeString(produto.DescricaoProduto & "") & "',grupo='" & MySqlHelper.EscapeString(produto.Grupo & "") & "',subgrupo='" & MySqlHelper.EscapeString(produto.SubGrupo & "") & "',und_compra='" & MySqlHelper.EscapeString(produto.UnidadeCompra & "") & "',qtd='" & FormataMoedaMysql4CasasDecimais(_qtdProduto) & "',fantasia='" & MySqlHelper.EscapeString(fornecedor.Nome & "") & "',razao='" & MySqlHelper.EscapeString(fornecedor.RazaoSocial & "") & "',valor_minimo='" & FormataMoedaMysql(fornecedor.ValorMinimoEntrega) & "',forma_pagamento='" & fornecedor.DiasPagamento & "',dias_entrega='" & IIf(IsNumeric(fornecedor.PrazoEntrega), fornecedor.PrazoEntrega, 0) & "',ult_preco='" & 0 & "',previsao='" & FormataDataMysql(previsaoentrega) & "',ult_preco='" & FormataMoedaMysql(compras.ObterUltimoValorCompraPeloProduto) & "' where id='" & _idLancamento & "'")
            ' Removes the product-less placeholder rows of this quotation once a real
            ' supplier/product row has been written.
            RealizaConecaoMysqlDataTable("delete from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto=0")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

#Region "GRAVA FORNECEDOR UTILIZANDO A BASE DOS PRODUTOS"

    ''' <summary>
    ''' Completes the grid of suppliers by products. For each product line and each distinct
    ''' supplier already in the quotation, a missing pair is written through GravaFornecedor. With 2
    ''' products and 3 suppliers there can be up to 6 rows, and pairs that already exist are
    ''' skipped.
    ''' </summary>
    Private Function GravaFornecedoresBaseProduto() As Boolean
        Try
            Dim tblrel, tblrel1 As New DataTable

            tblrel = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "'")
            For k = 0 To tblrel.Rows.Count - 1
                ' group by codigo_fornecedor returns one row per supplier. The list is read again
                ' for each product, so it includes rows added in earlier passes.
                tblrel1 = RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_fornecedor")
                For z = 0 To tblrel1.Rows.Count - 1
                    If RealizaConecaoMysqlDataTable("select * from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & tblrel1.Rows(z).Item("codigo_fornecedor") & "' and codigo_produto='" & tblrel.Rows(k).Item("codigo_produto") & "'").Rows.Count <= 0 Then
                        ' GravaFornecedor reads its input from these shared fields. After the loop
                        ' they hold the last pair filled, not the values the caller set.
                        _codigoFornecedor = tblrel1.Rows(z).Item("codigo_fornecedor")
                        _codigoProduto = tblrel.Rows(k).Item("codigo_produto")
                        ' The quantity comes from the product line, so new supplier rows quote the
                        ' same amount the product asks for.
                        _qtdProduto = tblrel.Rows(k).Item("qtd")
                        GravaFornecedor()
                    End If
                Next
            Next

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

#Region "FUNÇÕES ANALISE DE PRODUTO"

    ''' <summary>
    ''' Sets store and product on compras and returns its analysis table of that product's recent
    ''' purchases.
    ''' </summary>
    Public Function CarregaUltimasComprasProduto() As DataTable
        Try
            compras.IdLojaCadastro = _idLojaCadastro
            compras.ProdutoNfe.CodigoProdutoInterno = _codigoProduto
            Return compras.AnaliseProdutoUltimas6Compras
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

#Region "FUNÇÕES PEDIDOS"

    ''' <summary>
    ''' Loads _bonificada for order _numeroPedido among the store's orders not yet settled by NF-e
    ''' (baixa_nfe=0). It returns False when no such order exists and leaves the field unchanged.
    ''' </summary>
    Public Function CarregaVariaveisPedido() As Boolean
        Try
            Dim tblrel As New DataTable
            tblrel = RealizaConecaoMysqlDataTable("select bonificada from gw_compras_pedido where excluido=0 and idloja_pedido='" & _idLojaCadastro & "' and baixa_nfe=0 and numero_pedido='" & _numeroPedido & "' limit 0,1")
            If tblrel.Rows.Count > 0 Then
                _bonificada = tblrel.Rows(0).Item("bonificada")
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaPedidoAgrupadoFornecedorLojaEspecifica() As DataTable
        Try
            ' Gives one row per open order, with money columns summed over its items. The other
            ' columns come from a row of the group, and bonificada is shown as SIM or NÃO.
            Return RealizaConecaoMysqlDataTable("select numero_pedido,numero_cotacao,fantasia_fornecedor,datahora,nome_operador,sum(subtotal) as subtotal,sum(acrescimo) as acrescimo,sum(desconto) as desconto,sum(total) as total,observacao_estoque,if(bonificada=1,'SIM','NÃO') as bonificada from gw_compras_pedido where excluido=0 and idloja_pedido='" & _idLojaCadastro & "' and baixa_nfe=0 group by numero_pedido order by numero_pedido desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaProdutosPedidoSelecionado() As DataTable
        Try
            ' Lists the items of order _numeroPedido by description. Unlike
            ' CarregaVariaveisPedido, it does not filter on baixa_nfe.
            Return RealizaConecaoMysqlDataTable("select codigo_produto,descricao_produto,unitario,qtd,und_compra,subtotal,acrescimo,desconto,total from gw_compras_pedido where excluido=0 and idloja_pedido='" & _idLojaCadastro & "' and numero_pedido='" & _numeroPedido & "' order by descricao_produto asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

#Region "FUNÇÕES COTAÇÃO"

    Public Function CarregaProdutosCotacaoPendente() As DataTable
        Try
            ' Lists the product lines of the current quotation by description, with their purchase
            ' unit and quantity.
            Return RealizaConecaoMysqlDataTable("select codigo_produto,descricao_produto,und_compra,qtd from gw_compras_cotacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' order by descricao_produto asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
