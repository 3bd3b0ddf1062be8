''' <summary>
''' Records stock inventories in the MySQL table gw_estoque_inventario, one row per product per
''' inventory number, and saved product lists (favoritos) in gw_estoque_inventario_favorito; rows
''' are removed only by setting excluido = 1. Callers fill the public holders (DadosOperacional,
''' Produto, Data, Estoque, SetorEstoque, Favoritos) before a call, the methods build SQL text from
''' them, and loaders write results back into them. A typical sequence is Gravar per product, then
''' quantity edits, then FinalizaInventarioCadastro, which posts each difference through historico
''' and sets finalizado = 1. Filters use either DadosOperacional.idlojaCadastro or
''' mdllicenca.Idloja, so both must name the same store for an inventory's reads and writes to meet.
''' </summary>
Public Class cls_inventario

    Public SetorEstoque As New cls_setor_estoque
    Public Estoque As New cls_inventario_estoque
    Public Produto As New cls_inventario_produto
    Public Data As New cls_inventario_data
    Public DadosOperacional As New cls_inventario_dados_operacional
    ''' <summary>
    ''' Stock-history helper that supplies previous quantities and movement dates and receives the
    ''' stock entries written at finalization. Its Produto, Data and DadosEstoque fields are
    ''' overwritten before each call, so values left from an earlier call only matter where a method
    ''' does not reset them.
    ''' </summary>
    Private historico As New cls_historico_estoque
    Public Favoritos As New cls_inventario_favorito
    ''' <summary>
    ''' Product master record used to read purchase price, factor and units. IdLojaCadastro is set
    ''' before each load so the lookup runs in the inventory's store.
    ''' </summary>
    Private CadastroProduto As New cls_produto_venda
    ''' <summary>
    ''' Not created by the constructor. Methods create it on first use, GravaAlteracaoQtdGrid
    ''' replaces it on every call, and CarregaListaRelatorioInventario sets it back to Nothing at
    ''' its end, so no method may assume it already exists.
    ''' </summary>
    Private utilitarios As cls_utilitarios

    ''' <summary>
    ''' Soft-deletes every active row of the given inventory number in the store held by
    ''' DadosOperacional.idlojaCadastro, stamping the current operator, time and cash register
    ''' number. Errors are logged through GravaErroGeral and not raised, so the caller receives no
    ''' sign of failure.
    ''' </summary>
    Public Sub InventarioExcluir(ByVal vNumeroInventario As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario " & _
                                         "SET excluido = 1, " & _
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " & _
                                         "codigo_operador = '" & CodigoUsuarioAbertura & "', " & _
                                         "nome_operador = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "', " & _
                                         "numero_caixa = '" & mdllicenca.NumeroCaixa & "' " & _
                                         "WHERE excluido = 0 AND idloja = '" & DadosOperacional.idlojaCadastro & "' " & _
                                         "AND numero_inventario = '" & vNumeroInventario & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the header fields of an inventory from its first active row into DadosOperacional,
    ''' Data and Estoque. When no active row matches, nothing is assigned and the holders keep
    ''' whatever they held before. Failures are rethrown as an ArgumentException carrying only the
    ''' message.
    ''' </summary>
    Public Sub CarregaCamposFormulario(ByVal vNumeroInventario As Double)
        Try
            Dim DataTable As New DataTable
            DataTable = RealizaConecaoMysqlDataTable("SELECT id, numero_inventario, data, descricao_estoque, codigo_operador_contagem, nome_operador_contagem, observacao FROM gw_estoque_inventario WHERE excluido = 0 AND idloja = '" & DadosOperacional.idlojaCadastro & "' AND numero_inventario = '" & vNumeroInventario & "'")
            ' Only row 0 is read, so its header values are taken to represent the whole inventory.
            If DataTable.Rows.Count > 0 Then
                With DadosOperacional
                    .id = DataTable.Rows(0)("id")
                    .numero_inventario = DataTable.Rows(0)("numero_inventario")
                End With
                Data.data = DataTable.Rows(0)("data")
                Estoque.descricao_estoque = DataTable.Rows(0)("descricao_estoque")
                With DadosOperacional
                    .codigo_operador_contagem = DataTable.Rows(0)("codigo_operador_contagem")
                    .nome_operador_contagem = DataTable.Rows(0)("nome_operador_contagem")
                    .observacao = DataTable.Rows(0)("observacao")
                End With
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the observation trimmed, uppercased and with accents removed, the same form Gravar
    ''' and FinalizaInventarioCadastro write. The WHERE clause tests the inventory number only, so
    ''' rows with that number are updated whatever their excluido flag or store, and each gets
    ''' idloja set to DadosOperacional.idlojaCadastro.
    ''' </summary>
    Public Sub AtualizaObservacaoInventario(ByVal vObservacao As String, ByVal vNumeroInventario As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario " & _
                                         "SET observacao = '" & Trim(RemoveAcentos(UCase(vObservacao))) & "', " & _
                                         "idloja = '" & DadosOperacional.idlojaCadastro & "', " & _
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " & _
                                         "codigo_operador = '" & CodigoUsuarioAbertura & "', " & _
                                         "nome_operador = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "' " & _
                                         "WHERE numero_inventario = '" & vNumeroInventario & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes a single inventory row by its id, the value shown in the Id column of
    ''' CarregaListaProdutosInventario, within the store from mdllicenca.Idloja. Like
    ''' InventarioExcluir, it logs errors instead of raising them.
    ''' </summary>
    Public Sub InventarioProdutoExcluir(ByVal vCodigoInventario As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario " & _
                                         "SET excluido = 1 " & _
                                         "WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' " & _
                                         "AND id = '" & vCodigoInventario & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one row's counted quantities and differences in both purchase and sale units, each
    ''' with four decimals, plus the purchase factor and the unit that was chosen (und_selecionada).
    ''' fator_venda is written as 1 because the sale unit is the base unit that the purchase factor
    ''' divides, as FinalizaInventarioCadastro shows. The row is found by id within
    ''' mdllicenca.Idloja and must still be active.
    ''' </summary>
    Public Sub AlteraQtdContadaInventario(ByVal vQtdCompra As Double, ByVal vQtdVenda As Double, ByVal vDiferencaCompra As Double, ByVal vDiferencaVenda As Double, ByVal vFatorCompra As Double, ByVal vTipoUnidade As Integer, ByVal vId As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario SET " & _
                                         "contada_compra = '" & FormataMoedaMysql4CasasDecimais(vQtdCompra) & "', " & _
                                         "contada_venda = '" & FormataMoedaMysql4CasasDecimais(vQtdVenda) & "', " & _
                                         "diferenca_compra = '" & FormataMoedaMysql4CasasDecimais(vDiferencaCompra) & "', " & _
                                         "diferenca_venda = '" & FormataMoedaMysql4CasasDecimais(vDiferencaVenda) & "', " & _
                                         "fator_compra = '" & FormataMoedaMysql(vFatorCompra) & "', " & _
                                         "fator_venda = '" & "1" & "', " & _
                                         "und_selecionada = '" & vTipoUnidade & "' WHERE excluido = 0" & _
                                         " AND idloja = '" & mdllicenca.Idloja & "'" & _
                                         " AND id = '" & vId & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the inventory named by DadosOperacional.numero_inventario. For each active row it
    ''' compares the counted sale-unit total with the stock the history reports for the counting
    ''' date, saves differences and values on the row, and writes a stock entry through historico;
    ''' then it marks every row finalized. Data.data_contagem, SetorEstoque.descricaoSetorEstoque
    ''' and DadosOperacional.observacao must be set beforehand. Any failure stops the loop and is
    ''' rethrown as an ArgumentException.
    ''' </summary>
    Public Sub FinalizaInventarioCadastro()
        'aqui vai a rotina de finalização e fechamento
        Try


            Dim dados As New DataTable
            Dim valorproduto, valrestoque, valorestoqueatual, qtdrealinventariada As Decimal

            ' Every column is read because the loop needs codigo_produto, qtd_total_venda,
            ' fator_compra and id from each row.
            dados = RealizaConecaoMysqlDataTable("select * from gw_estoque_inventario where excluido=0 and idloja='" & Me.DadosOperacional.idlojaCadastro & "' and numero_inventario='" & Me.DadosOperacional.numero_inventario & "'")

            For index = 0 To dados.Rows.Count - 1 Step 1

                ' Set before each load so CarregaVariaveisProdutoSelecionado looks the product up
                ' in the inventory's store; its PrecoCompra and FatorProduto feed the value
                ' calculation below.
                CadastroProduto.IdLojaCadastro = Me.DadosOperacional.idlojaCadastro

                ' A product that cannot be loaded aborts the whole finalization, while rows
                ' handled earlier in the loop have already been sent their updates and history
                ' entries.
                If CadastroProduto.CarregaVariaveisProdutoSelecionado(dados.Rows(index)("codigo_produto"), "") = False Then
                    Throw New Exception("Não foi possível selecionar o produto: " & dados.Rows(index)("codigo_produto") & " ,operação cancelada!")
                End If

                ' The helper is created here when absent; the company name recorded in the history
                ' entry is looked up from idlojaCadastro.
                If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
                historico.Produto.NomeFantasiaEmpresaOperacao = utilitarios.ObterNomeEmpresaPeloCodigoInformado(Me.DadosOperacional.idlojaCadastro)

                historico.DadosEstoque.setorEstoque = Me.SetorEstoque.descricaoSetorEstoque
                ' Marks the history entry as an inventory operation. Together with the sector,
                ' counting date, product code and store set next, this is the context both
                ' ObterQuantidadeProduto and GravaProdutoEstoqueNovo read.
                historico.DadosEstoque.SetorOperacao = SetorOperacao.INVENTARIO

                historico.Data.DataEstoque = Me.Data.data_contagem
                historico.Produto.CodigoProduto = dados.Rows(index)("codigo_produto")
                historico.Produto.IdLojaCadastro = Me.DadosOperacional.idlojaCadastro
                historico.Produto.SetorEstoque = Me.SetorEstoque.descricaoSetorEstoque
                ' Gets the stock on record for the product as of the counting date. When the
                ' lookup returns False the previous stock is taken as zero, so the whole counted
                ' quantity becomes the difference.
                If historico.ObterQuantidadeProduto(True) = True Then
                    Me.Produto.qtdanterior_compra = Me.historico.Produto.QtdUndCompra
                    Me.Produto.qtdanterior_venda = Me.historico.Produto.QtdUndVenda


                Else
                    'zera as variaveis produt
                    Me.Produto.qtdanterior_compra = 0
                    Me.Produto.qtdanterior_venda = 0
                End If

                ' The count is kept as a sale-unit total; the purchase-unit count is derived by
                ' dividing by the row's fator_compra and formatting to four decimals. Example:
                ' qtd_total_venda 30 with fator_compra 12 gives contada_compra 2.5 and
                ' contada_venda 30.
                Me.Produto.contada_compra = MdlFuncoesGerais.FormataMoedaBrasil4CasasDecimais(dados.Rows(index)("qtd_total_venda") / dados.Rows(index)("fator_compra"))
                Me.Produto.contada_venda = dados.Rows(index)("qtd_total_venda")

                ' Differences are counted minus previous, so a positive value is a surplus.
                ' Continuing the example, a previous stock of 2 purchase units and 24 sale units
                ' gives diferenca_compra 0.5 and diferenca_venda 6.
                Me.Produto.diferenca_compra = Me.Produto.contada_compra - Me.Produto.qtdanterior_compra
                Me.Produto.diferenca_venda = Me.Produto.contada_venda - Me.Produto.qtdanterior_venda

                'pega o preco de venda atual
                valorproduto = MdlFuncoesGerais.FormataMoedaBrasil2CasasDecimais(Me.CadastroProduto.PrecoCompra / Me.CadastroProduto.FatorProduto)

                'calculo do valor da diferença
                valrestoque = valorproduto * Me.Produto.diferenca_venda

                'calculo para o valor total do estoque atual
                valorestoqueatual = valorproduto * Me.Produto.contada_venda

                ' The unit value is the product's PrecoCompra divided by its FatorProduto at two
                ' decimals; the difference value and the stock value are that unit value times
                ' diferenca_venda and contada_venda. Example: PrecoCompra 24.00 and FatorProduto
                ' 12 give 2.00, so a difference of 6 is worth 12.00 and a count of 30 is worth
                ' 60.00. The price uses the factor from the product master, while the counts above
                ' use the factor stored on the row.
                MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_estoque_inventario set " & _
                                                             "qtdanterior_venda='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.qtdanterior_venda) & "'," & _
                                                             "qtdanterior_compra='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.qtdanterior_compra) & "'," & _
                                                             "diferenca_compra='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.diferenca_compra) & "'," & _
                                                             "diferenca_venda='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.diferenca_venda) & "'," & _
                                                             "qtd_total_compra='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.contada_compra) & "'," & _
                                                             "valor_diferenca='" & MdlFuncoesGerais.FormataMoedaMysql(valrestoque) & "'," & _
                                                             "valor_unitario_venda='" & MdlFuncoesGerais.FormataMoedaMysql(valorproduto) & "'," & _
                                                             "valor_estoque_atual='" & MdlFuncoesGerais.FormataMoedaMysql(valorestoqueatual) & "'" & _
                                                             " where id='" & dados.Rows(index)("id") & "'")

                'gravar o produto
                historico.Produto.QtdTotalCompraInformada = MdlFuncoesGerais.FormataMoedaBrasil4CasasDecimais(dados.Rows(index)("qtd_total_venda") / dados.Rows(index)("fator_compra"))
                ' historico receives the sale-unit total as counted, alongside the purchase total
                ' recomputed from the row exactly as contada_compra was.
                historico.Produto.QtdTotalVendaInformada = dados.Rows(index)("qtd_total_venda")

                'aqui vai o valor total do estoque
                historico.DadosEstoque.DescricaoOperacao = "inventário Nº: " & Me.DadosOperacional.numero_inventario & vbCrLf & "Operador: " & MdlFuncoesGerais.NomeUsuarioAbertura & vbCrLf & "Data Operacao: " & DateTime.Now & " Data do Estoque: " & Mid(Me.Data.data_contagem, 1, 10) & vbCrLf & "Diferença Und Venda: " & Me.Produto.diferenca_venda & " " & Me.Produto.und_venda & vbCrLf & "Fator: " & Me.CadastroProduto.FatorProduto & " Diferença Und Compra: " & MdlFuncoesGerais.FormataMoedaBrasil4CasasDecimais(Me.Produto.diferenca_compra) & " " & Me.Produto.und_compra
                ' The description text includes und_venda and und_compra from the Produto holder
                ' as last set by the caller, not from the row being processed. NumeroReferencia
                ' ties the stock entry to the inventory number before GravaProdutoEstoqueNovo
                ' writes it.
                historico.DadosEstoque.NumeroReferencia = Me.DadosOperacional.numero_inventario
                historico.GravaProdutoEstoqueNovo()

            Next


            ' Reached only after every row has gone through. Marks all active rows of the
            ' inventory finalized and copies the operator, time, cash register and normalized
            ' observation onto them, filtering the store by mdllicenca.Idloja rather than the
            ' idlojaCadastro used in the SELECT above.
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario SET" & _
                                                          " finalizado = 1, " & _
                                                          "datahora = '" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "', " & _
                                                          "codigo_operador = '" & MdlFuncoesGerais.CodigoUsuarioAbertura & "', " & _
                                                          "nome_operador = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(MdlFuncoesGerais.NomeUsuarioAbertura & "") & "', " & _
                                                          "observacao = '" & Trim(UCase(MdlFuncoesGerais.RemoveAcentos(Me.DadosOperacional.observacao))) & "', " & _
                                                          "numero_caixa = '" & mdllicenca.NumeroCaixa & "'" & _
                                                          " WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' AND numero_inventario = '" & Me.DadosOperacional.numero_inventario & "'")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites purchase price and both factors on the active rows of Produto.codigo_produto in the
    ''' current inventory, stamping operator and time. All three are formatted with
    ''' FormataMoedaMysql, whereas Gravar formats preco_compra with FormataMoedaMysql4CasasDecimais.
    ''' </summary>
    Public Sub AtualizaPrecoCompraFatorInventario()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario " & _
                                         "SET preco_compra = '" & FormataMoedaMysql(Produto.preco_compra) & "', " & _
                                         "fator_compra = '" & FormataMoedaMysql(Produto.fator_compra) & "', " & _
                                         "fator_venda = '" & FormataMoedaMysql(Me.Produto.fator_venda) & "', " & _
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " & _
                                         "codigo_operador = '" & CodigoUsuarioAbertura & "', " & _
                                         "nome_operador = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "' WHERE excluido = 0 AND idloja = '" & DadosOperacional.idlojaCadastro & "' " & _
                                         "AND numero_inventario = '" & DadosOperacional.numero_inventario & "' AND codigo_produto = '" & Produto.codigo_produto & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes, and clears finalizado on, the product's active rows in every other inventory
    ''' with the same stock sector and base date, so the product remains only in the inventory given
    ''' by numeroInventario. The Estoque parameter is the sector description and hides the Estoque
    ''' field inside this method.
    ''' </summary>
    Public Sub AnalizaProdutoFinalizado(ByVal vCodigoProduto As Double, ByVal Estoque As String, ByVal dataBaseInventario As String, ByVal numeroInventario As String)
        Try
            ' Keeps the first ten characters so a value that carries a time part is reduced to its
            ' date before FormataDataMysql; it is compared with the data column that Gravar fills
            ' from Data.data.
            dataBaseInventario = Mid(dataBaseInventario, 1, 10)

            RealizaConecaoMysqlDataTable("update gw_estoque_inventario set excluido=1,finalizado=0,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & Me.DadosOperacional.idlojaCadastro & "' and descricao_estoque='" & Estoque & "' and data='" & FormataDataMysql(dataBaseInventario) & "' and codigo_produto='" & vCodigoProduto & "' and numero_inventario<>'" & numeroInventario & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds Favoritos.codigo_produto to the favorite list named by Favoritos.titulo. The title is
    ''' stored trimmed, uppercased and without accents, so lookups elsewhere that pass a title
    ''' unchanged only match when given it in that form.
    ''' </summary>
    Public Sub gravarFavoritos()
        Try
            Dim dados As New DataTable
            dados = RealizaConecaoMysqlDataTable("SELECT titulo FROM gw_estoque_inventario_favorito WHERE excluido = 0 AND idloja = '" & Favoritos.idloja & "' AND titulo = '" & Trim(RemoveAcentos(UCase(Favoritos.titulo))) & "' AND codigo_produto = '" & Favoritos.codigo_produto & "'")
            ' An existing active entry for the same title and product is soft-deleted first, so
            ' saving a product twice leaves one active row carrying the newest operator and time.
            If dados.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario_favorito SET excluido = 1 WHERE excluido = 0 AND idloja = '" & Favoritos.idloja & "' AND Titulo = '" & Trim(RemoveAcentos(UCase(Favoritos.titulo))) & "' AND codigo_produto = '" & Favoritos.codigo_produto & "'")
            End If
            ' The insert runs in both cases, copying setor_estoque and descricao_produto from
            ' Favoritos.
            RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_inventario_favorito (idloja, codigo_operador, nome_operador, datahora, titulo, setor_estoque, codigo_produto, descricao_produto) VALUES ('" & Favoritos.idloja & "','" & CodigoUsuarioAbertura & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & ObterDataHoraPadraoMysql() & "','" & Trim(RemoveAcentos(UCase(Favoritos.titulo))) & "', '" & Favoritos.setor_estoque & "', '" & Favoritos.codigo_produto & "','" & Favoritos.descricao_produto & "')")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes every product of the favorite whose title equals vFavorito as given, within
    ''' Favoritos.idloja.
    ''' </summary>
    Public Sub ExcluirFavorito(ByVal vFavorito As String)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario_favorito SET excluido = 1 WHERE excluido = 0 AND idloja = '" & Favoritos.idloja & "' AND Titulo = '" & vFavorito & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes one product from a favorite; the title is matched as given, without the
    ''' normalization gravarFavoritos applies.
    ''' </summary>
    Public Sub ExcluirProdutosFavorito(ByVal vFavorito As String, ByVal vCodigoProduto As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario_favorito SET excluido = 1 WHERE excluido = 0 AND idloja = '" & Favoritos.idloja & "' AND Titulo = '" & vFavorito & "' AND codigo_produto = '" & vCodigoProduto & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a new inventory holding every product of the favorite Favoritos.titulo with zero
    ''' counted quantities and returns its number. The first Gravar call receives an empty string
    ''' and so generates a number; each later call receives the number returned before, so all
    ''' products go into the same inventory.
    ''' </summary>
    Public Function GravaProdutosFavoritosInventario() As Double
        Try
            Dim _dataTable As New DataTable
            Dim _dtbProduto As New DataTable
            Dim NumeroInventario As String = ""
            Dim ultimoinventario As DateTime
            Dim qtdanterior_compra, qtdanterior_venda As Double

            ' The title is compared as passed, so Favoritos.titulo must already be in the stored
            ' normalized form.
            _dataTable = RealizaConecaoMysqlDataTable("SELECT id, idloja, codigo_operador, nome_operador, datahora, excluido, titulo, setor_estoque, codigo_produto, descricao_produto FROM gw_estoque_inventario_favorito WHERE excluido = 0 AND idloja = '" & Favoritos.idloja & "' AND titulo = '" & Favoritos.titulo & "'")

            If _dataTable.Rows.Count > 0 Then
                ' Store and stock sector are taken from the first favorite row and applied to
                ' every product of the list.
                DadosOperacional.idlojaCadastro = _dataTable.Rows(0)("idloja")
                Estoque.descricao_estoque = _dataTable.Rows(0)("setor_estoque")

                For index As Integer = 0 To _dataTable.Rows.Count - 1

                    historico.Produto.IdLojaCadastro = DadosOperacional.idlojaCadastro
                    historico.Produto.CodigoProduto = _dataTable.Rows(index)("codigo_produto")
                    historico.Produto.SetorEstoque = Estoque.descricao_estoque
                    historico.Data.DataEstoque = DateTime.Now.Date
                    ' Previous stock is read as of today and rounded to two decimals; the two
                    ' locals are assigned only when the lookup returns True.
                    If historico.ObterQuantidadeProduto(True) Then
                        qtdanterior_compra = FormataMoedaBrasil2CasasDecimais(historico.Produto.QtdUndCompra)
                        qtdanterior_venda = FormataMoedaBrasil2CasasDecimais(historico.Produto.QtdUndVenda)
                    End If


                    ' Base date and counting date are both today, the same date used for the
                    ' previous stock above.
                    Data.data = DateTime.Now.Date

                    Data.data_contagem = DateTime.Now.Date

                    With Produto
                        .qtdanterior_venda = qtdanterior_venda
                        .qtdanterior_compra = qtdanterior_compra

                        ' A new inventory starts uncounted: counts, differences and the selected
                        ' unit stay zero until AlteraQtdContadaInventario or GravaAlteracaoQtdGrid
                        ' changes them.
                        .contada_compra = 0
                        .contada_venda = 0


                        .diferenca_compra = 0
                        .diferenca_venda = 0
                        .und_selecionada = 0

                    End With

                    With DadosOperacional
                        .codigo_operador_contagem = CodigoUsuarioAbertura
                        .nome_operador_contagem = NomeUsuarioAbertura
                    End With


                    ' The sector code is resolved from its description in the license store and
                    ' saved as id_estoque by Gravar.
                    SetorEstoque.idLojaCadastro = mdllicenca.Idloja
                    SetorEstoque.CarregaSetorEstoqueDescricao(Estoque.descricao_estoque)
                    Estoque.id_estoque = SetorEstoque.codigoSetorEstoque

                    Produto.codigo_produto = _dataTable.Rows(index)("codigo_produto")
                    Produto.descricao_produto = _dataTable.Rows(index)("descricao_produto")

                    ' Gives 0 for the first product, while NumeroInventario is still empty, and
                    ' the number returned by Gravar afterwards.
                    DadosOperacional.numero_inventario = IIf(IsNumeric(NumeroInventario), NumeroInventario, 0)

                    DadosOperacional.observacao = ""


                    CadastroProduto.IdLojaCadastro = mdllicenca.Idloja
                    ' Row 0 of the search result supplies group, subgroup, price, factor and
                    ' units; a product missing from the master makes Rows(0) fail and the error is
                    ' logged by the Catch below.
                    _dtbProduto = CadastroProduto.PesquisaProduto(_dataTable.Rows(index)("codigo_produto"), False)

                    Produto.grupo = _dtbProduto.Rows(0)("Grupo")
                    Produto.subgrupo = _dtbProduto.Rows(0)("SubGrupo")

                    Produto.preco_compra = _dtbProduto.Rows(0)("Preco_compra")
                    Produto.fator_compra = _dtbProduto.Rows(0)("fator_conversao")
                    Produto.fator_venda = "1"

                    Produto.und_compra = _dtbProduto.Rows(0)("Und_compra")
                    Produto.und_venda = _dtbProduto.Rows(0)("Und_Venda")
                    ' Gravar returns an empty string on failure, in which case the next product
                    ' would start another inventory number.
                    NumeroInventario = Gravar(NumeroInventario)

                Next
            End If

            ' When the favorite has no rows NumeroInventario is still empty, so CDbl raises and
            ' control goes to the Catch.
            Return CDbl(NumeroInventario)
        Catch ex As Exception
            ' Errors are logged and not raised; the function then ends without a Return and yields
            ' the Double default 0.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Function

    ''' <summary>
    ''' Lists inventories not yet finalized for the idlojaCadastro store, one line per inventory
    ''' number. Because of GROUP BY numero_inventario, the date, operator and sector shown come from
    ''' one row of each group chosen by MySQL, and groups are ordered by id descending.
    ''' </summary>
    Public Function CarregaListaInventariosPendentes() As DataTable
        Try

            Dim DataTable As New DataTable
            Dim Listagem As New DataTable
            Listagem.Columns.Add("Nº de Inventário", GetType(Double))
            Listagem.Columns.Add("Data", GetType(DateTime))
            Listagem.Columns.Add("Operador", GetType(String))
            Listagem.Columns.Add("Setor", GetType(String))
            DataTable = RealizaConecaoMysqlDataTable("SELECT numero_inventario, datahora, nome_operador, descricao_estoque  FROM gw_estoque_inventario WHERE excluido = 0 AND finalizado = 0 AND idloja = '" & DadosOperacional.idlojaCadastro & "' group by numero_inventario order by id desc")

            If DataTable.Rows.Count > 0 Then
                For Index As Integer = 0 To DataTable.Rows.Count - 1
                    ' FormatDateTime turns datahora into text, which the DateTime column converts
                    ' back when the row is added.
                    Listagem.Rows.Add(DataTable.Rows(Index)("numero_inventario"), FormatDateTime(DataTable.Rows(Index)("datahora")), DataTable.Rows(Index)("nome_operador"), DataTable.Rows(Index)("descricao_estoque"))
                Next
            End If
            DataTable = Nothing
            Return Listagem
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the product grid of an inventory from its active rows, newest first. The values
    ''' passed to Rows.Add follow the column order declared above, so both lists must change
    ''' together.
    ''' </summary>
    Public Function CarregaListaProdutosInventarioSelecionados(ByVal vCodigoInventario As Double) As DataTable
        Try

            Dim DataTable As New DataTable
            Dim Listagem As New DataTable
            Listagem.Columns.Add("Código", GetType(Double))
            Listagem.Columns.Add("Descrição", GetType(String))
            Listagem.Columns.Add("Fator", GetType(Double))
            Listagem.Columns.Add("Est. Ant. Compra", GetType(Double))
            Listagem.Columns.Add("Qtd Compra", GetType(Double))
            Listagem.Columns.Add("Dif. Compra", GetType(Double))
            Listagem.Columns.Add("Unid. Compra", GetType(String))
            Listagem.Columns.Add("Est. Ant. Venda", GetType(Double))
            Listagem.Columns.Add("Qtd Venda", GetType(Double))
            Listagem.Columns.Add("Dif. Venda", GetType(Double))
            Listagem.Columns.Add("Unid. Venda", GetType(String))

            Listagem.Columns.Add("Qtd Total", GetType(Double))

            DataTable = RealizaConecaoMysqlDataTable("SELECT codigo_produto, descricao_produto, und_selecionada, qtdanterior_compra, contada_compra, diferenca_compra, qtdanterior_venda, contada_venda, diferenca_venda, fator_compra, fator_venda, und_compra, und_venda,qtd_total_venda FROM gw_estoque_inventario WHERE excluido = 0 AND idloja = '" & DadosOperacional.idlojaCadastro & "' AND numero_inventario = '" & vCodigoInventario & "' order by id desc")

            If DataTable.Rows.Count > 0 Then
                For Index As Integer = 0 To DataTable.Rows.Count - 1
                    Listagem.Rows.Add(DataTable.Rows(Index)("codigo_produto"), DataTable.Rows(Index)("descricao_produto"), DataTable.Rows(Index)("fator_compra"), DataTable.Rows(Index)("qtdanterior_compra"), DataTable.Rows(Index)("contada_compra"), DataTable.Rows(Index)("diferenca_compra"), DataTable.Rows(Index)("und_compra"), DataTable.Rows(Index)("qtdanterior_venda"), DataTable.Rows(Index)("contada_venda"), DataTable.Rows(Index)("diferenca_venda"), DataTable.Rows(Index)("und_venda"), DataTable.Rows(Index)("qtd_total_venda"))
                Next
            End If
            DataTable = Nothing
            Return Listagem
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Overload filtered by the given finalizado value instead of excluido, so soft-deleted rows
    ''' are included; it has no total column and its Rows.Add arguments follow this overload's own
    ''' column order.
    ''' </summary>
    Public Function CarregaListaProdutosInventarioSelecionados(ByVal vCodigoInventario As Double, ByVal vFinalizado As Integer) As DataTable
        Try

            Dim DataTable As New DataTable
            Dim Listagem As New DataTable
            Listagem.Columns.Add("Código", GetType(Double))
            Listagem.Columns.Add("Descrição", GetType(String))
            Listagem.Columns.Add("Est. Ant. Compra", GetType(Double))
            Listagem.Columns.Add("Est. Atual Compra", GetType(Double))
            Listagem.Columns.Add("Dif. Compra", GetType(Double))
            Listagem.Columns.Add("Unid. Compra", GetType(String))
            Listagem.Columns.Add("Fator", GetType(Double))
            Listagem.Columns.Add("Est. Ant. Venda", GetType(Double))
            Listagem.Columns.Add("Est. Atual Venda", GetType(Double))
            Listagem.Columns.Add("Dif. Venda", GetType(Double))
            Listagem.Columns.Add("Unid. Venda", GetType(String))

            DataTable = RealizaConecaoMysqlDataTable("SELECT codigo_produto, descricao_produto, und_selecionada, qtdanterior_compra, contada_compra, diferenca_compra, qtdanterior_venda, contada_venda, diferenca_venda, fator_compra, fator_venda, und_venda, und_compra FROM gw_estoque_inventario WHERE finalizado = '" & vFinalizado & "' AND idloja = '" & DadosOperacional.idlojaCadastro & "' AND numero_inventario = '" & vCodigoInventario & "'")

            If DataTable.Rows.Count > 0 Then
                For Index As Integer = 0 To DataTable.Rows.Count - 1
                    Listagem.Rows.Add(DataTable.Rows(Index)("codigo_produto"), DataTable.Rows(Index)("descricao_produto"), DataTable.Rows(Index)("qtdanterior_compra"), DataTable.Rows(Index)("contada_compra"), DataTable.Rows(Index)("diferenca_compra"), DataTable.Rows(Index)("und_compra"), DataTable.Rows(Index)("fator_compra"), DataTable.Rows(Index)("qtdanterior_venda"), DataTable.Rows(Index)("contada_venda"), DataTable.Rows(Index)("diferenca_venda"), DataTable.Rows(Index)("und_venda"))
                Next
            End If
            DataTable = Nothing
            Return Listagem
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the editing grid, keeping the row id so a line can be passed to
    ''' InventarioProdutoExcluir or AlteraQtdContadaInventario.
    ''' </summary>
    Public Function CarregaListaProdutosInventario(ByVal vNumeroInventario As Double) As DataTable
        Try

            Dim DataTable As New DataTable
            Dim Listagem As New DataTable
            Listagem.Columns.Add("Id", GetType(Double))
            Listagem.Columns.Add("Código", GetType(Double))
            Listagem.Columns.Add("Descrição", GetType(String))
            Listagem.Columns.Add("Fator", GetType(Double))
            Listagem.Columns.Add("Est. Ant. Compra", GetType(Double))
            Listagem.Columns.Add("Qtd. Compra", GetType(Double))
            Listagem.Columns.Add("Est. Atual Compra", GetType(Double))
            Listagem.Columns.Add("Dif. Compra", GetType(Double))
            Listagem.Columns.Add("Unid. Compra", GetType(String))


            Listagem.Columns.Add("Est. Ant. Venda", GetType(Double))
            Listagem.Columns.Add("Qtd. Venda", GetType(Double))
            Listagem.Columns.Add("Est. Atual Venda", GetType(Double))
            Listagem.Columns.Add("Dif. Venda", GetType(Double))
            Listagem.Columns.Add("Unid. Venda", GetType(String))

            Listagem.Columns.Add("Total", GetType(Double))

            Listagem.Columns.Add("Tipo Qtd.", GetType(String))

            Listagem.Columns.Add("Setor Estoque", GetType(String))

            Listagem.Columns.Add("Grupo", GetType(String))
            Listagem.Columns.Add("SubGrupo", GetType(String))
            Listagem.Columns.Add("Observação", GetType(String))
            Listagem.Columns.Add("Obs. Produto", GetType(String))

            DataTable = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, und_selecionada, qtdanterior_compra, contada_compra, diferenca_compra, und_compra," & _
                                                     "qtdanterior_venda, contada_venda, diferenca_venda, descricao_estoque, und_venda, grupo, subgrupo, observacao, obs_produto,qtd_total_venda, fator_venda, fator_compra FROM gw_estoque_inventario WHERE excluido = 0 AND idloja = '" & DadosOperacional.idlojaCadastro & "' AND numero_inventario = '" & vNumeroInventario & "'")

            If DataTable.Rows.Count > 0 Then
                For Index As Integer = 0 To DataTable.Rows.Count - 1
                    ' contada_compra and contada_venda each fill two columns (Qtd. and Est.
                    ' Atual), qtd_total_venda fills Total and und_selecionada fills Tipo Qtd.
                    Listagem.Rows.Add(DataTable.Rows(Index)("id"),
                                      DataTable.Rows(Index)("codigo_produto"),
                                      DataTable.Rows(Index)("descricao_produto"),
                                      DataTable.Rows(Index)("fator_compra"),
                                      DataTable.Rows(Index)("qtdanterior_compra"),
                                      DataTable.Rows(Index)("contada_compra"),
                                      DataTable.Rows(Index)("contada_compra"),
                                      DataTable.Rows(Index)("diferenca_compra"),
                                      DataTable.Rows(Index)("und_compra"),
                                      DataTable.Rows(Index)("qtdanterior_venda"),
                                      DataTable.Rows(Index)("contada_venda"),
                                      DataTable.Rows(Index)("contada_venda"),
                                      DataTable.Rows(Index)("diferenca_venda"),
                                      DataTable.Rows(Index)("und_venda"),
                                      DataTable.Rows(Index)("qtd_total_venda"),
                                      DataTable.Rows(Index)("und_selecionada"),
                                      DataTable.Rows(Index)("descricao_estoque"),
                                      DataTable.Rows(Index)("grupo"),
                                      DataTable.Rows(Index)("subgrupo"),
                                      DataTable.Rows(Index)("observacao"),
                                      DataTable.Rows(Index)("obs_produto"))
                Next
            End If
            DataTable = Nothing
            Return Listagem
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves the Produto holder into an inventory and returns the inventory number, generating a
    ''' new one through GeraNumeroIventario whenever vNumeroInventario is not numeric, such as an
    ''' empty string. On any error it logs and returns an empty string instead of raising.
    ''' </summary>
    Public Function Gravar(ByVal vNumeroInventario As String) As String
        Try
            Dim DataTable As New DataTable
            Dim quantidade_almoxarifado As Double

            If Not IsNumeric(vNumeroInventario) Then
                vNumeroInventario = GeraNumeroIventario()
            End If

            ' An active row for the same product in this inventory is soft-deleted first, so each
            ' product keeps at most one active row per inventory and a second save replaces the
            ' first.
            DataTable = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_inventario WHERE excluido = 0 AND idloja = '" & DadosOperacional.idlojaCadastro & "' AND numero_inventario = '" & vNumeroInventario & "' AND codigo_produto = '" & Produto.codigo_produto & "'")
            If DataTable.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("UPDATE gw_estoque_inventario SET excluido = 1 WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' AND numero_inventario = '" & vNumeroInventario & "' AND codigo_produto = '" & Produto.codigo_produto & "'")
            End If

            ' A minimal row is inserted here and then located again to be filled by the long
            ' UPDATE below.
            RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_inventario (idLoja, datahora, nome_operador, codigo_operador, numero_inventario, codigo_produto,numero_caixa) VALUES ('" & DadosOperacional.idlojaCadastro & "', '" & ObterDataHoraPadraoMysql() & "', '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(MdlFuncoesGerais.NomeUsuarioAbertura & "") & "', '" & MdlFuncoesGerais.CodigoUsuarioAbertura & "', '" & vNumeroInventario & "', '" & Produto.codigo_produto & "','" & mdllicenca.NumeroCaixa & "')")

            ' The inserted row is taken to be the newest active row, by highest id, for this store
            ' and cash register; a row inserted by the same register in between would be picked
            ' instead.
            DataTable = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_inventario WHERE excluido = 0 AND idloja = '" & mdllicenca.Idloja & "' and numero_caixa='" & mdllicenca.NumeroCaixa & "' ORDER BY id desc limit 0,1")
            If DataTable.Rows.Count <= 0 Then Throw New Exception("Não foi possível selecionar este produto no iventário,operação cancelada!")

            ' Fills every column of that row from the holders. qtdanterior_venda is written with
            ' three decimals and the other quantities with four; texts such as descriptions,
            ' sector, counting operator and observations are trimmed, uppercased and stripped of
            ' accents.
            RealizaConecaoMysqlDataTable("update gw_estoque_inventario set numero_caixa='" & mdllicenca.NumeroCaixa & "', codigo_operador = '" & MdlFuncoesGerais.CodigoUsuarioAbertura & "', nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(MdlFuncoesGerais.NomeUsuarioAbertura & "") & "', datahora='" & ObterDataHoraPadraoMysql() & "', data='" & MdlFuncoesGerais.FormataDataHoraMysql(Me.Data.data) & "', data_contagem = '" & MdlFuncoesGerais.FormataDataHoraMysql(Me.Data.data_contagem) & "', descricao_produto='" & Me.Produto.descricao_produto & "', qtdanterior_venda='" & MdlFuncoesGerais.FormataMoedaMysql3CasasDecimais(Me.Produto.qtdanterior_venda) & "', qtdanterior_compra='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.qtdanterior_compra) & "', contada_compra='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.contada_compra) & "', contada_venda='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.contada_venda) & "', diferenca_compra='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.diferenca_compra) & "', diferenca_venda='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.diferenca_venda) & "', und_selecionada='" & Me.Produto.und_selecionada & "', codigo_operador_contagem='" & Me.DadosOperacional.codigo_operador_contagem & "',  nome_operador_contagem='" & Trim(MdlFuncoesGerais.RemoveAcentos(UCase(Me.DadosOperacional.nome_operador_contagem))) & "', id_estoque = '" & Me.Estoque.id_estoque & "', descricao_estoque = '" & Trim(MdlFuncoesGerais.RemoveAcentos(UCase(Me.Estoque.descricao_estoque))) & "', und_venda = '" & Me.Produto.und_venda & "', und_compra = '" & Me.Produto.und_compra & "', codigo_produto = '" & Me.Produto.codigo_produto & "', descricao_produto = '" & Trim(MdlFuncoesGerais.RemoveAcentos(UCase(Me.Produto.descricao_produto))) & "', grupo = '" & Me.Produto.grupo & "', subgrupo = '" & Me.Produto.subgrupo & "', preco_compra = '" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.preco_compra) & "', fator_compra = '" & MdlFuncoesGerais.FormataMoedaMysql(Me.Produto.fator_compra) & "', fator_venda = '" & MdlFuncoesGerais.FormataMoedaMysql(Me.Produto.fator_venda) & "', numero_inventario = '" & vNumeroInventario & "', observacao = '" & Trim(MdlFuncoesGerais.RemoveAcentos(UCase(Me.DadosOperacional.observacao))) & "', obs_produto = '" & Trim(MdlFuncoesGerais.RemoveAcentos(UCase(Me.Produto.observacao_produto))) & "',qtd_total_venda='" & MdlFuncoesGerais.FormataMoedaMysql4CasasDecimais(Me.Produto.QtdTotalVenda) & "' where id = '" & DataTable.Rows(0)("id") & "'")

            ' The observation is copied to every active row of the inventory so all products carry
            ' the same value.
            RealizaConecaoMysqlDataTable("update gw_estoque_inventario set observacao = '" & Trim(MdlFuncoesGerais.RemoveAcentos(UCase(Me.DadosOperacional.observacao))) & "' where excluido = 0 and idloja = '" & mdllicenca.Idloja & "' and numero_inventario = '" & vNumeroInventario & "'")

            DataTable = Nothing
            Gravar = vNumeroInventario

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Gravar = ""
        End Try
    End Function

    ''' <summary>
    ''' Returns the raw quantity, difference, factor and unit columns of one product's active row in
    ''' an inventory, filtered by the license store; an empty table means the product is not in that
    ''' inventory.
    ''' </summary>
    Public Function ConsultaValorProdutoInventario(ByVal vNumeroInventario As Double, ByVal vCodigoProduto As Double) As DataTable
        Try
            Dim DataTable As New DataTable
            DataTable = RealizaConecaoMysqlDataTable("SELECT contada_compra, contada_venda, diferenca_compra, diferenca_venda, " & _
                                                     " fator_compra, fator_venda,und_selecionada, qtdanterior_compra, qtdanterior_venda FROM gw_estoque_inventario WHERE excluido = 0 AND " & _
                                                     "idloja  = '" & mdllicenca.Idloja & "' AND numero_inventario =  '" & vNumeroInventario & "' AND codigo_produto = '" & vCodigoProduto & "'")
            Return DataTable
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists finalized inventories, one line per number, highest number first. excluido is not
    ''' tested, and the id, dates, operator and sector come from one row of each group chosen by
    ''' MySQL.
    ''' </summary>
    Public Function CarregaListaInventariosRealizados() As DataTable
        Try
            Dim DataTable As New DataTable
            Dim Listagem As New DataTable
            Listagem.Columns.Add("id", GetType(Double))
            Listagem.Columns.Add("Nº Inventário", GetType(Double))
            Listagem.Columns.Add("Data Contagem", GetType(DateTime))
            Listagem.Columns.Add("Data Finalizado", GetType(DateTime))
            Listagem.Columns.Add("Operador", GetType(String))
            Listagem.Columns.Add("Setor", GetType(String))
            DataTable = RealizaConecaoMysqlDataTable("SELECT id, numero_inventario, data_contagem, datahora, nome_operador, descricao_estoque FROM gw_estoque_inventario " & _
                                                      " WHERE idloja = '" & DadosOperacional.idlojaCadastro & "' AND finalizado = 1 GROUP BY numero_inventario ORDER BY numero_inventario DESC")

            If DataTable.Rows.Count > 0 Then
                For Index As Integer = 0 To DataTable.Rows.Count - 1
                    Listagem.Rows.Add(DataTable.Rows(Index)("id"), DataTable.Rows(Index)("numero_inventario"), DataTable.Rows(Index)("data_contagem"), FormatDateTime(DataTable.Rows(Index)("datahora")), DataTable.Rows(Index)("nome_operador"), DataTable.Rows(Index)("descricao_estoque"))
                Next
            End If
            DataTable = Nothing
            Return Listagem
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the inventory report over data_contagem from dataInicial to dataFinal inclusive, for
    ''' every store listed in DadosOperacional.Lojas. undProdutoSelecionado equal to "Compra"
    ''' reports in purchase units, any other value in sale units. Excluido True reads active
    ''' finalized rows; False reads deleted rows whose finalizado is 0. The declared return type is
    ''' omitted, and the value returned is the Listagem DataTable.
    ''' </summary>
    Public Function CarregaListaRelatorioInventario(ByVal dataInicial As String, ByVal dataFinal As String, ByVal undProdutoSelecionado As String, Optional Excluido As Boolean = True)
        Try
            Dim Lojas() As String
            Dim DataTable As New DataTable
            Dim Listagem As New DataTable
            Dim sql_1, sql_2, sql_3 As String
            Dim precocompra As Double
            Dim codigoBarra As String
            Dim valSaiMes As Double
            Dim valslm As Double
            Dim estoqueLiq As Double
            Dim undProSelect As Double
            Dim undMedidaProSelect As String
            Dim valTravado As Double
            Dim varCodBarra As String
            Dim vFator As Double
            Dim valDiferenca As Double

            Listagem.Columns.Add("Nº Inventário", GetType(Double))
            Listagem.Columns.Add("Código", GetType(Double))
            Listagem.Columns.Add("Descrição", GetType(String))
            Listagem.Columns.Add("Preço Compra", GetType(Double))
            Listagem.Columns.Add("Fator", GetType(Double))
            Listagem.Columns.Add("Qtd. Ant.", GetType(Double))
            Listagem.Columns.Add("Und. Qtd. Ant.", GetType(String))
            Listagem.Columns.Add("V. Qtd. Ant.", GetType(Double))
            Listagem.Columns.Add("Qtd. Inf.", GetType(Double))
            Listagem.Columns.Add("Unidade", GetType(String))
            Listagem.Columns.Add("V. Qtd. Inf.", GetType(Double))

            Listagem.Columns.Add("Qtd. Dif.", GetType(Double))
            Listagem.Columns.Add("Und. Qtd. Dif.", GetType(String))
            Listagem.Columns.Add("V. Dif.", GetType(Double))

            Listagem.Columns.Add("V. Estoque", GetType(Double))

            Listagem.Columns.Add("Nome Operador da Contagem", GetType(String))

            Listagem.Columns.Add("Setor do Inventário", GetType(String))

            Listagem.Columns.Add("Data do Inventário", GetType(DateTime))

            Listagem.Columns.Add("Data da Operação", GetType(DateTime))

            Listagem.Columns.Add("idLoja", GetType(Double))

            Listagem.Columns.Add("Loja", GetType(String))

            Listagem.Columns.Add("Observação", GetType(String))

            Listagem.Columns.Add("Observação Produto", GetType(String))

            Listagem.Columns.Add("Grupo", GetType(String))
            Listagem.Columns.Add("SubGrupo", GetType(String))

            sql_2 = ""
            sql_3 = ""
            sql_1 = ""

            ' Lojas holds store ids separated by |, each becoming one clause of the WHERE.
            Lojas = Split(DadosOperacional.Lojas, "|")
            sql_1 = "select * from gw_estoque_inventario WHERE "

            For index = 0 To Lojas.Length - 1 Step 1
                If sql_3 = "" Then
                    ' The first clause has no parentheses and later ones are wrapped and joined
                    ' with OR; since AND binds tighter than OR, each clause still restricts its
                    ' own store and date range.
                    sql_3 = "excluido = " & IIf(Excluido = True, 0, 1) & " AND finalizado = " & IIf(Excluido = False, 0, 1) & " AND idloja='" & Lojas(index) & "' and data_contagem>='" & FormataDataMysql(dataInicial) & "' and data_contagem<='" & FormataDataMysql(dataFinal) & "'"
                Else
                    sql_3 = sql_3 & " or " & "(excluido = " & IIf(Excluido = True, 0, 1) & " AND finalizado = " & IIf(Excluido = False, 0, 1) & " AND idloja='" & Lojas(index) & "' and data_contagem>='" & FormataDataMysql(dataInicial) & "' and data_contagem<='" & FormataDataMysql(dataFinal) & "')"
                End If
            Next

            DataTable = RealizaConecaoMysqlDataTable(sql_1 & sql_3 & sql_2)

            ' The running values are zeroed once before the loop and then reassigned for every
            ' row.
            valSaiMes = 0
            valslm = 0
            undProSelect = 0
            valTravado = 0
            vFator = 0
            codigoBarra = ""
            varCodBarra = ""
            valDiferenca = 0
            precocompra = 0
            estoqueLiq = 0

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            If DataTable.Rows.Count > 0 Then
                For Index As Double = 0 To DataTable.Rows.Count - 1
                    ' Progress is reported through the bar object held by DadosOperacional once
                    ' per row.
                    DadosOperacional.utilitariosBarra.BarraProgressoEditaValor(DataTable.Rows.Count, Index + 1, "Carregando os Inventario (" & Index + 1 & " de " & DataTable.Rows.Count & ")")

                    ' A zero factor is replaced by 1 so the divisions below never divide by zero.
                    vFator = IIf(DataTable.Rows(Index)("Fator_compra") = 0, 1, DataTable.Rows(Index)("Fator_compra"))

                    precocompra = FormataMoedaBrasil2CasasDecimais(DataTable.Rows(Index)("Preco_compra"))

                    ' Sale-unit mode converts the purchase price into a price per sale unit,
                    ' truncated rather than rounded to five decimals. Example: price 10.00 and
                    ' factor 3 give 3.33333.
                    If undProdutoSelecionado <> "Compra" Then
                        If vFator = 0 Then
                            vFator = 1
                        End If

                        If precocompra > 0 Then
                            precocompra = Math.Truncate(precocompra / vFator * 100000) / 100000
                        End If

                        ' Either branch takes the previous quantity, the total count and the
                        ' difference from the sale-unit columns and reports Fator as 1. Continuing
                        ' the example, a previous stock of 6 gives 19.99998, shown as 20.00, and a
                        ' count of 9 gives 29.99997, shown as 30.00.
                        If DataTable.Rows(Index)("qtdanterior_venda") = DataTable.Rows(Index)("qtdanterior_compra") Then
                            vFator = 1

                            undProSelect = CDbl(DataTable.Rows(Index)("qtdanterior_venda"))
                            valSaiMes = precocompra * undProSelect
                            valSaiMes = FormataMoedaBrasil2CasasDecimais(valSaiMes)

                            valTravado = CDbl(DataTable.Rows(Index)("qtd_total_venda"))
                            estoqueLiq = precocompra * valTravado
                            estoqueLiq = FormataMoedaBrasil2CasasDecimais(estoqueLiq)
                            valslm = DataTable.Rows(Index)("diferenca_venda")
                        Else
                            vFator = 1

                            undProSelect = DataTable.Rows(Index)("qtdanterior_venda")
                            valSaiMes = precocompra * undProSelect
                            valSaiMes = FormataMoedaBrasil2CasasDecimais(valSaiMes)

                            valTravado = DataTable.Rows(Index)("qtd_total_venda")
                            estoqueLiq = FormataMoedaBrasil2CasasDecimais(precocompra * valTravado)
                            estoqueLiq = FormataMoedaBrasil2CasasDecimais(estoqueLiq)
                            valslm = DataTable.Rows(Index)("diferenca_venda")
                        End If

                        ' With diferenca_venda 3 the difference value is 9.99999, reported as
                        ' 10.00.
                        valDiferenca = valslm * precocompra

                        undMedidaProSelect = DataTable.Rows(Index)("Und_venda")
                    Else

                        ' Purchase-unit mode uses the stored preco_compra without rounding and
                        ' converts the sale-unit total into purchase units at four decimals.
                        ' Example: price 24.00, factor 12 and qtd_total_venda 30 give 2.5 units
                        ' worth 60.00; the difference comes from diferenca_compra.
                        precocompra = DataTable.Rows(Index)("preco_compra")

                        If DataTable.Rows(Index)("qtdanterior_venda") = DataTable.Rows(Index)("qtdanterior_compra") Then
                            undProSelect = DataTable.Rows(Index)("qtdanterior_compra")
                            valSaiMes = precocompra * undProSelect
                            valSaiMes = FormataMoedaBrasil2CasasDecimais(valSaiMes)
                            valTravado = CDbl(MdlFuncoesGerais.FormataMoedaBrasil4CasasDecimais(CDec(DataTable.Rows(Index)("qtd_total_venda")) / vFator))
                            estoqueLiq = precocompra * valTravado
                            estoqueLiq = FormataMoedaBrasil2CasasDecimais(estoqueLiq)
                            valslm = DataTable.Rows(Index)("diferenca_compra")
                        Else
                            undProSelect = DataTable.Rows(Index)("qtdanterior_compra")
                            valSaiMes = precocompra * undProSelect
                            valSaiMes = FormataMoedaBrasil2CasasDecimais(valSaiMes)
                            valTravado = CDbl(MdlFuncoesGerais.FormataMoedaBrasil4CasasDecimais(CDec(DataTable.Rows(Index)("qtd_total_venda")) / vFator))
                            estoqueLiq = precocompra * valTravado
                            estoqueLiq = FormataMoedaBrasil2CasasDecimais(estoqueLiq)
                            valslm = DataTable.Rows(Index)("diferenca_compra")
                        End If

                        valDiferenca = valslm * precocompra
                        undMedidaProSelect = DataTable.Rows(Index)("Und_Compra")
                    End If

                    ' The store's fantasia name is looked up for every row and reported in the
                    ' Loja column.
                    varCodBarra = utilitarios.CarregaDadosEmpresa(DataTable.Rows(Index)("idLoja")).Rows(0)("fantasia")
                    ' Values follow the column order declared above; estoqueLiq fills both V. Qtd.
                    ' Inf. and V. Estoque, and the unit text is repeated for the three quantity
                    ' columns.
                    Listagem.Rows.Add(DataTable.Rows(Index)("numero_inventario"),
                                      DataTable.Rows(Index)("codigo_produto"),
                                      DataTable.Rows(Index)("descricao_produto"),
                                      precocompra,
                                      vFator,
                                      FormataMoedaBrasil3CasasDecimais(undProSelect),
                                      undMedidaProSelect,
                                      FormataMoedaBrasil2CasasDecimais(valSaiMes),
                                      FormataMoedaBrasil2CasasDecimais(valTravado),
                                      undMedidaProSelect,
                                      FormataMoedaBrasil2CasasDecimais(estoqueLiq),
                                      FormataMoedaBrasil2CasasDecimais(valslm),
                                      undMedidaProSelect,
                                      FormataMoedaBrasil2CasasDecimais(valDiferenca),
                                      FormataMoedaBrasil2CasasDecimais(estoqueLiq),
                                      DataTable.Rows(Index)("Nome_Operador_contagem"),
                                      DataTable.Rows(Index)("descricao_estoque"),
                                      DataTable.Rows(Index)("data"),
                                      FormatDateTime(DataTable.Rows(Index)("datahora")),
                                      DataTable.Rows(Index)("idloja"),
                                      varCodBarra,
                                      DataTable.Rows(Index)("observacao"),
                                      DataTable.Rows(Index)("obs_produto"),
                                      DataTable.Rows(Index)("grupo"),
                                      DataTable.Rows(Index)("subgrupo"))
                Next
            End If
            ' Dropping the helper makes the next method that needs it create a fresh instance.
            utilitarios = Nothing
            DataTable = Nothing
            Return Listagem
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Asks historico for the stock movement date of Produto in the Estoque sector between
    ''' Data.DataInicial and Data.DataFinal in the idlojaCadastro store. On success the date is
    ''' stored in Data.UltimaDataInventario and True is returned; otherwise False is returned and
    ''' the field is left unchanged.
    ''' </summary>
    Public Function ObterUltimaDataInventarioPelaDataInformada() As Boolean
        Try
            Dim _DataBaseEstoque As New DataTable
            Dim variavel As String
            variavel = ""

            historico.Produto.CodigoProduto = Produto.codigo_produto
            historico.Produto.SetorEstoque = Estoque.descricao_estoque
            historico.Data.DataInicial = Data.DataInicial
            historico.Data.DataFinal = Data.DataFinal
            historico.Produto.IdLojaCadastro = DadosOperacional.idlojaCadastro


            If historico.ObterDataMovimentacaoEstoque() Then
                variavel = historico.Data.DataEstoque
                Me.Data.UltimaDataInventario = CDate(historico.Data.DataEstoque)
                Return True
            Else
                variavel = ""
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists favorite titles alphabetically, one line per title; Codigo holds the id of one of the
    ''' title's rows chosen by MySQL, not a key for the whole list.
    ''' </summary>
    Public Function CarregaListaFavoritos() As DataTable
        Try
            Dim DataTable As New DataTable
            Dim Listagem As New DataTable
            Listagem.Columns.Add("Codigo", GetType(String))
            Listagem.Columns.Add("Titulo", GetType(String))
            Listagem.Columns.Add("data atualização", GetType(String))
            Listagem.Columns.Add("operador", GetType(String))
            Listagem.Columns.Add("setor estoque", GetType(String))
            DataTable = RealizaConecaoMysqlDataTable("SELECT id, titulo, datahora, nome_operador, setor_estoque FROM gw_estoque_inventario_favorito " &
                                                     "WHERE excluido = 0 AND idloja = '" & DadosOperacional.idlojaCadastro & "' GROUP BY titulo ORDER BY titulo ASC")

            If DataTable.Rows.Count > 0 Then
                For Index As Double = 0 To DataTable.Rows.Count - 1
                    Listagem.Rows.Add(DataTable.Rows(Index)("id"),
                                      DataTable.Rows(Index)("titulo"),
                                      DataTable.Rows(Index)("datahora"),
                                      DataTable.Rows(Index)("nome_operador"),
                                      DataTable.Rows(Index)("setor_estoque"))
                Next Index

            End If
            DataTable = Nothing
            Return Listagem
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the products of the favorite Favoritos.titulo, adding factor and units from the
    ''' product master loaded into CadastroProduto for each row.
    ''' </summary>
    Public Function CarregaListaProdutosFavoritos() As DataTable
        Try
            Dim DataTable As New DataTable
            Dim Listagem As New DataTable
            Listagem.Columns.Add("Código", GetType(String))
            Listagem.Columns.Add("Descrição", GetType(String))
            Listagem.Columns.Add("Fator", GetType(String))
            Listagem.Columns.Add("Und.Compra", GetType(String))
            Listagem.Columns.Add("Und.Venda", GetType(String))
            DataTable = RealizaConecaoMysqlDataTable("SELECT codigo_produto, descricao_produto FROM gw_estoque_inventario_favorito " & _
                                                     "WHERE excluido = 0 AND idloja = '" & DadosOperacional.idlojaCadastro & "' AND titulo = '" & Favoritos.titulo & "'")

            If DataTable.Rows.Count > 0 Then
                For Index As Double = 0 To DataTable.Rows.Count - 1
                    CadastroProduto.IdLojaCadastro = DadosOperacional.idlojaCadastro
                    CadastroProduto.CarregaVariaveisProdutoSelecionado(DataTable.Rows(Index)("codigo_produto"), "")
                    Listagem.Rows.Add(DataTable.Rows(Index)("codigo_produto"),
                                      DataTable.Rows(Index)("descricao_produto"),
                                      CadastroProduto.FatorProduto,
                                      CadastroProduto.UnidadeCompra,
                                      CadastroProduto.UnidadeVenda
                                      )
                Next Index
            End If
            DataTable = Nothing
            Return Listagem
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when the store has at least one active product under the given title; the title is
    ''' compared as passed.
    ''' </summary>
    Public Function FavoritoExiste(ByVal vTitulo As String) As Boolean
        Try
            Dim Datatable As New DataTable

            Datatable = RealizaConecaoMysqlDataTable("SELECT codigo_produto, descricao_produto FROM gw_estoque_inventario_favorito WHERE excluido = 0 AND idloja = '" & DadosOperacional.idlojaCadastro & "' AND titulo = '" & vTitulo & "'")
            If Datatable.Rows.Count > 0 Then
                Datatable = Nothing
                Return True
            Else
                Datatable = Nothing
                Return False
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the report choices: two fixed entries marked Padrão, followed by each inventory
    ''' report favorite saved for the license store, marked Manual, with its stored command text.
    ''' </summary>
    Public Function RelatoriosDisponiveis() As DataTable
        Try
            Dim DataTable_Favoritos As DataTable
            Dim DataTable As DataTable

            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If

            DataTable = New DataTable
            DataTable_Favoritos = New DataTable

            DataTable.Columns.Add("Descrição", GetType(String))
            DataTable.Columns.Add("Status", GetType(String))
            DataTable.Columns.Add("Comando", GetType(String))

            DataTable.Rows.Add("Inventários por número, setor de estoque e observação.", "Padrão", "Inventários por número de inventário , setor de estoque e observação.")
            DataTable.Rows.Add("Inventários por número e setor.", "Padrão", "Inventários por número de inventário e setor de estoque.")

            utilitarios.IdlojaCadastro = mdllicenca.Idloja
            DataTable_Favoritos = utilitarios.FavoritoCarregaRelatorios(SetorRelatorioFavorito.RELATORIO_INVENTARIO)
            For Index = 0 To DataTable_Favoritos.Rows.Count - 1
                DataTable.Rows.Add(DataTable_Favoritos.Rows(Index)("titulo"), "Manual", DataTable_Favoritos.Rows(Index)("comando"))
            Next

            Return DataTable

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves edits from the product grid: counted quantities, sale-unit total and product note for
    ''' Produto.codigo_produto in the current inventory. Apostrophes are removed from the note by
    ''' RemoveApostrofo so they cannot end the quoted SQL text. Returns True, or raises an Exception
    ''' carrying the message.
    ''' </summary>
    Public Function GravaAlteracaoQtdGrid() As Boolean
        Try
            utilitarios = New cls_utilitarios
            RealizaConecaoMysqlDataTable("update gw_estoque_inventario set contada_compra='" & FormataMoedaMysql4CasasDecimais(Me.Produto.contada_compra) & "',contada_venda='" & FormataMoedaMysql4CasasDecimais(Me.Produto.contada_venda) & "',qtd_total_venda='" & FormataMoedaMysql4CasasDecimais(Me.Produto.QtdTotalVenda) & "',obs_produto='" & utilitarios.RemoveApostrofo(Me.Produto.observacao_produto) & "' where excluido=0 and idloja='" & DadosOperacional.idlojaCadastro & "' and numero_inventario='" & DadosOperacional.numero_inventario & "' and codigo_produto='" & Me.Produto.codigo_produto & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Function
End Class
