' Supports turning purchase quotations into purchase orders: it marks a supplier's winning
' quotation lines as ordered, lists that supplier's items, prints generated orders and reads or
' inserts quotation lines. Every method builds its MySQL statement by concatenating instance
' fields such as the quotation number, winning supplier code, store id and order number, so those
' fields must be set before the call. Each statement runs through
' MdlFuncoesGerais.RealizaConecaoMysqlDataTable. The print method only finds rows with
' pedido_gerado = 1, which AlteraPedidoGeradoCotacao sets, so a quotation appears in the printed
' order report only after it has been marked. Every method rethrows any failure as an
' ArgumentException carrying only the original message.
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraReports.UI

Partial Public Class cls_compras_pedido

#Region "Propriedades"
#End Region

#Region "Propriedades e Metodos COMPRAS COTACAO REALIZADAS"
#End Region


#Region "Propriedades"
#End Region

    ''' <summary>
    ''' Escapes text for use inside single-quoted MySQL literals; Nothing is turned into an empty
    ''' string first, so concatenation never fails on a null field.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

#Region "Class Metodos"
    ''' <summary>
    ''' Runs two updates in sequence: first the winner's product lines in gw_compras_cotacao, then
    ''' the matching supplier row in gw_compras_cotacao_fornecedores. The second runs only if the
    ''' first did not throw. The pedido_gerado = 0 filter means a repeated call for the same
    ''' quotation and winner changes no rows.
    ''' </summary>
    Public Function AlteraPedidoGeradoCotacao() As DataTable
        Try

            ' Only lines that are finalized and authorized are stamped with the operator, current
            ' date and time, order number, expected delivery date and stock note. Single quotes
            ' are stripped from the note and it is trimmed before escaping.
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_compras_cotacao set pedido_gerado=1,codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',data_base='" & MdlFuncoesGerais.ObterDataAtualPadraoMysql & "',datahora='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',numero_pedido='" & EscapaSql(numeroPedido) & "',previsao='" & MdlFuncoesGerais.FormataDataMysql(_previsao) & "',obs_estoque='" & EscapaSql(Trim(Replace(_obs_estoque, "'", ""))) & "' where excluido=0 and finalizado=1 AND pedido_gerado = 0 AND autorizado = 1 and idloja='" & EscapaSql(mdllicenca.Idloja) & "' and codigo_vencedor ='" & _codigo_vencedor & "' and numero_cotacao='" & _numero_cotacao & "'")
            ' This table is matched on codigo_fornecedor rather than codigo_vencedor. It has no
            ' autorizado filter and does not receive the delivery date or note.
            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("update gw_compras_cotacao_fornecedores set pedido_gerado=1,codigo_operador='" & EscapaSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',data_base='" & MdlFuncoesGerais.ObterDataAtualPadraoMysql & "',datahora='" & MdlFuncoesGerais.ObterDataHoraPadraoMysql & "',numero_pedido='" & EscapaSql(_numeroPedido) & "' where excluido=0 and finalizado=1 AND pedido_gerado = 0 and idloja='" & EscapaSql(mdllicenca.Idloja) & "' and codigo_fornecedor='" & _codigo_vencedor & "' and numero_cotacao='" & _numero_cotacao & "'")

        Catch ex As Exception
            ' Callers see only an ArgumentException with the message text; the original exception
            ' type is not passed on.
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Returns a six-column grid of the winning supplier's finalized, non-pending lines for one
    ''' quotation. It filters by _idLojaCadastro, not by the licensed store id. When no rows match,
    ''' the table still has its columns but no rows.
    ''' </summary>
    Public Function CarregaListaProdutoPedidosCotacoes()
        Try

            Dim produto As New DataTable
            Dim result As New DataTable
            Dim soma As Double

            result.Columns.Add("Id", GetType(Double))
            result.Columns.Add("Código", GetType(Double))
            result.Columns.Add("Descrição", GetType(String))
            result.Columns.Add("Qtd. Compra", GetType(Double))
            result.Columns.Add("vl. Unit.", GetType(Double))
            result.Columns.Add("Total", GetType(Double))

            produto = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, numero_cotacao, descricao_produto, qtd, unitario, Total FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND finalizado = 1 AND pendente = 0 AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_vencedor = '" & _codigo_vencedor & "'")

            If produto.Rows.Count > 0 Then
                For i = 0 To produto.Rows.Count - 1
                    soma = (CDbl(produto.Rows(i)("qtd")) * CDbl(produto.Rows(i)("unitario")))
                    ' The Total column copies the stored Total value from the row, not the product
                    ' computed on the line above.
                    result.Rows.Add(produto.Rows(i)("id"), produto.Rows(i)("codigo_produto"), produto.Rows(i)("descricao_produto"), produto.Rows(i)("qtd"), produto.Rows(i)("unitario"), produto.Rows(i)("Total"))
                Next
            End If
            produto = Nothing
            Return result
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    Public Function GravaTituloFavorito() As Boolean
        Try

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' With vOpcao empty, it prints by quotation number, or by order number when imprimirPedido is
    ''' True, with one header row per winning supplier. With vOpcao "0", it prints undelivered
    ''' orders expected on vData. With any other non-empty vOpcao, it prints orders delivered on
    ''' vData, with one header row per order number.
    ''' </summary>
    Public Function ImprimirPedidosGerados(Optional vData As DateTime = Nothing, Optional vOpcao As String = "", Optional imprimirPedido As Boolean = False)
        Try

            Dim report As New relatorio_cotacao_compras_pedido_realizado()
            Dim produto_fornecedorSubReport As New relatorio_cotacao_compras_pedido_realizado_fornecedores()

            report.DataSource = Nothing
            Dim cont As Double = 0
            Dim produtos As New DataTable
            Dim fornecedor As New DataTable
            Dim idproduto As Double
            Dim xidproduto As Double

            '----------------------Sub Report Produto_fornecedor
            report.subReportFornecedorProduto.ReportSource = produto_fornecedorSubReport
            ' Attaches the supplier/product subreport to its placeholder in the main report.
            report.subReportFornecedorProduto.Visible = True
            xidproduto = 0
            idproduto = 0
            ''''''''''''''''''''''''''''''''''''''''''''''''
            Dim Qtd As Double = 0
            Dim Total As Double = 0
            Dim SomaProduto As Double = 0
            ''''''''''''''''''''''''''''''''''''''''''''''''

            Dim SomaTotalQtd As Double = 0
            Dim SomaTotalGeral As Double = 0

            '''''''''''''''''''''''''''''''''''''''''''''''''
            ' ****** Itens Impressos no Laudo
            Dim _dt As New DataTable


            _dt.Columns.Add("numero_cotacao", GetType(String))
            _dt.Columns.Add("datahora", GetType(String))
            _dt.Columns.Add("nome_operador", GetType(String))
            ' This column is added without a type, so it defaults to String and receives the
            ' numeric winner code as text.
            _dt.Columns.Add("codigo_fornecedor").ToString()
            _dt.Columns.Add("fantasia", GetType(String))
            _dt.Columns.Add("numero_pedido", GetType(Double))
            _dt.Columns.Add("nome_operador_autorizacao", GetType(String))

            ' Produtos
            _dt.Columns.Add("SomaTotalQtd", GetType(Double))
            _dt.Columns.Add("SomaTotalGeral", GetType(Double))

            '--------------report tabela produtos

            Dim _dtItensProduto As New DataTable
            _dtItensProduto.Columns.Add("codigo", GetType(Double))
            _dtItensProduto.Columns.Add("descricao", GetType(String))
            _dtItensProduto.Columns.Add("unitario", GetType(Double))
            _dtItensProduto.Columns.Add("qtd", GetType(Double))
            _dtItensProduto.Columns.Add("und_compra", GetType(String))
            _dtItensProduto.Columns.Add("SomaProduto", GetType(Double))
            _dtItensProduto.Columns.Add("SomaTotalProduto", GetType(Decimal))
            _dtItensProduto.Columns.Add("SomaTotalQtd", GetType(Decimal))
            ''____________________________________''

            If vOpcao = "" Then

                If imprimirPedido = False Then
                    ' The complemento text is appended after "AND" in the header query, so it must
                    ' begin with a condition and carries its own GROUP BY and ORDER BY.
                    Me.complemento = " numero_cotacao = '" & _numero_cotacao & "' GROUP BY codigo_vencedor ORDER BY codigo_vencedor ASC"
                    report.lblNumeroCotacao.Visible = True
                    report.txtNumeroCotacao.Visible = True
                Else
                    Me.complemento = " numero_pedido = '" & EscapaSql(_numeroPedido) & "' GROUP BY codigo_vencedor ORDER BY codigo_vencedor ASC"
                    report.lblNumeroCotacao.Visible = True
                    report.txtNumeroCotacao.Visible = True
                End If
            Else
                ' The quotation number is hidden in date modes, since the rows are grouped by
                ' order and may come from different quotations.
                report.lblNumeroCotacao.Visible = False
                report.txtNumeroCotacao.Visible = False


                If vOpcao = "0" Then   'pedidos (a entregar)

                    ' Both bounds use the same formatted vData, so only rows whose previsao falls
                    ' on that single date value match.
                    Me.complemento = "previsao>='" & MdlFuncoesGerais.FormataDataMysql(vData) & "' AND previsao<='" & MdlFuncoesGerais.FormataDataMysql(vData) & "' AND entregue = 0 GROUP BY numero_pedido ORDER BY numero_pedido ASC"
                Else                   'Pedidos já entregues
                    Me.complemento = "data_entrega>='" & MdlFuncoesGerais.FormataDataMysql(vData) & "' AND data_entrega<='" & MdlFuncoesGerais.FormataDataMysql(vData) & "' AND entregue = 1 GROUP BY numero_pedido ORDER BY numero_pedido ASC"
                End If

            End If

            Dim numero_cotacao As String
            Dim datahora As DateTime
            Dim nome_operador As String
            Dim codigo_vencedor As Double
            Dim fantasia_vencedor As String
            Dim numero_pedido As Double
            Dim nome_operador_autorizacao As String

            ' Returns one row per group defined by complemento. The non-aggregated columns come
            ' from a row within each group. Only finalized, non-pending lines already marked as
            ' ordered are included.
            fornecedor = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo_vencedor, numero_cotacao, fantasia_vencedor, numero_pedido, datahora, nome_operador, sum(qtd) as qtd, sum(unitario) as Total, autorizado, data_autorizacao, nome_operador_autorizacao, datahora FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND pedido_gerado = 1 AND finalizado = 1 AND pendente = 0 AND " & Me.complemento & "")

            If fornecedor.Rows.Count > 0 Then

                For f = 0 To fornecedor.Rows.Count - 1
                    ' A NULL in any of these columns fails on conversion and surfaces as the
                    ' ArgumentException below.
                    numero_cotacao = fornecedor.Rows(f)("numero_cotacao")
                    datahora = fornecedor.Rows(f)("datahora")
                    nome_operador = fornecedor.Rows(f)("nome_operador")
                    codigo_vencedor = fornecedor.Rows(f)("codigo_vencedor")
                    fantasia_vencedor = fornecedor.Rows(f)("fantasia_vencedor")
                    numero_pedido = fornecedor.Rows(f)("numero_pedido")
                    nome_operador_autorizacao = fornecedor.Rows(f)("nome_operador_autorizacao")

                    ' Reloads the individual lines for this group's quotation and winner to total
                    ' quantity and value.
                    produtos = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT cc.id, cc.codigo_produto, cc.numero_cotacao, cc.descricao_produto, cc.qtd, cc.unitario, cc.codigo_vencedor FROM gw_compras_cotacao As cc WHERE cc.excluido = 0 AND cc.idloja = '" & EscapaSql(_idLojaCadastro) & "' AND cc.pedido_gerado = 1 AND cc.finalizado = 1 AND cc.pendente = 0 AND cc.numero_cotacao = '" & EscapaSql(numero_cotacao) & "' AND cc.codigo_vencedor = '" & codigo_vencedor & "'")

                    If produtos.Rows.Count > 0 Then
                        For i = 0 To produtos.Rows.Count - 1
                            ' Each line contributes qtd × unitario; for example, qtd 3 and
                            ' unitario 2.5 add 7.5 to SomaTotalGeral.
                            SomaProduto = (CDbl(produtos.Rows(i)("qtd")) * CDbl(produtos.Rows(i)("unitario")))

                            ' The sums are declared before the group loop and never reset, so each
                            ' header row holds the running total of all groups processed so far.
                            ' For example, groups totaling 10 and 5 units give header rows showing
                            ' 10 and 15.
                            SomaTotalQtd += CDbl(produtos.Rows(i)("qtd"))
                            SomaTotalGeral += SomaProduto

                        Next

                    End If

                    ' ****** Itens Impressos no Laudo
                    _dt.Rows.Add(numero_cotacao, datahora, nome_operador, codigo_vencedor, fantasia_vencedor, numero_pedido, nome_operador_autorizacao, SomaTotalQtd, SomaTotalGeral)
                Next

            End If

            ' ****** Instacia a classe de impress?o setando qual relatório será usado
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(report)

            ' ****** Adiciona a fonte de dados
            report.DataSource = _dt
            ' ****** Adiciona a empresa
            report.Empresa.Value = mdllicenca.NomeFantasia
            ' Prints the current date and time on the report, separate from the order dates.
            report.DataImpressao.Value = Date.Now
            ' ****** Oculta o painel de parâmetros do relatório
            printTool.AutoShowParametersPanel = False
            ' ****** Oculta a caixa de diálogo de parâmetros
            report.RequestParameters = False
            report.txtVersao.Text = MdlFuncoesGerais.NomeVersaoGw

            ' The store logo is cached under TempImg, named by store id. It is downloaded from the
            ' database server's web port only when the cached file is missing. If the download
            ' fails, the bundled logo_gestor.png is used instead.
            If System.IO.File.Exists(Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg") = False Then
                If MdlFuncoesGerais.BaixaArquivoWeb("http://" & MdlFuncoesGerais.ServidorBancoGw & ":" & MdlFuncoesGerais.PortaWamp & "/gwfuncoes/imagens/logo/" & mdllicenca.Idloja & ".jpg", "\" & mdllicenca.Idloja & ".jpg", Application.StartupPath & "\TempImg") = True Then
                    report.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg"
                Else
                    report.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                report.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg"
            End If

            ' Disposal happens only after the preview dialog returns, so the report and its
            ' subreport stay alive while the user views or prints them.
            report.ShowRibbonPreviewDialog()
            printTool.Dispose()
            produto_fornecedorSubReport.Dispose()
            report.Dispose()
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
#Region "Funções que duplicam o pedido de compras com a opção de entrega separado"


    ''' <summary>
    ''' Returns the finalized, authorized lines of one product within one quotation, with unit,
    ''' quantity and total. The result contains every supplier's line for that product, because
    ''' there is no winner filter.
    ''' </summary>
    Public Function CarregaInformacoesProdutoCotacaoSeparado() As DataTable
        Try
            Return MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT codigo_produto,descricao_produto,und_compra,qtd,total FROM gw_compras_cotacao WHERE excluido=0 AND finalizado=1 AND autorizado = 1 AND idloja='" & EscapaSql(_idLojaCadastro) & "' AND codigo_produto='" & _codigo_produto & "' AND numero_cotacao='" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the authorization stamp of the winner's lines that are authorized but not yet
    ''' ordered. An empty table means there are no such lines left to turn into an order.
    ''' </summary>
    Public Function CarregaCotacoesFinalizadasAutorizadasPedidoNaoGerado() As DataTable
        Try
            Return MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT autorizado, codigo_operador_autorizacao, nome_operador_autorizacao, data_autorizacao FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & EscapaSql(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 0 AND autorizado = 1 AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_vencedor = '" & _codigo_vencedor & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts one quotation line built entirely from the instance fields. Dates pass through the
    ''' MySQL date and date-time formatters, and price, quantity and total pass through
    ''' FormataMoedaMysql. Numeric codes are written as quoted text. As in the order update, quotes
    ''' are stripped from obs_estoque. No id is returned to the caller.
    ''' </summary>
    Public Function InserirCotacaoAvulso()
        Try

            MdlFuncoesGerais.RealizaConecaoMysqlDataTable("insert into gw_compras_cotacao (numero_cotacao,numero_caixa,idloja,datahora,data_base,codigo_operador,nome_operador, codigo_produto,descricao_produto, grupo,subgrupo,und_compra,ult_preco,unitario,qtd,total,codigo_fornecedor,fantasia,razao,telefone,contato, email,obs_estoque, numero_cotacao_origem, forma_pagamento, setor_estoque, autorizado, codigo_operador_autorizacao, nome_operador_autorizacao, data_autorizacao, codigo_vencedor, fantasia_vencedor) values ('" & numero_cotacao & "', '" & numero_caixa & "', '" & EscapaSql(IdLojaCadastro) & "', '" & MdlFuncoesGerais.FormataDataHoraMysql(datahora) & "',  '" & MdlFuncoesGerais.FormataDataMysql(data_base) & "', '" & codigo_operador & "', '" & EscapaSql(nome_operador) & "', '" & codigo_produto & "', '" & EscapaSql(descricao_produto) & "', '" & EscapaSql(grupo) & "', '" & EscapaSql(subgrupo) & "', '" & EscapaSql(und_compra) & "', '" & ult_preco & "', '" & MdlFuncoesGerais.FormataMoedaMysql(unitario) & "', '" & MdlFuncoesGerais.FormataMoedaMysql(qtd) & "', '" & MdlFuncoesGerais.FormataMoedaMysql(total) & "', '" & codigo_fornecedor & "', '" & EscapaSql(fantasia) & "', '" & EscapaSql(razao) & "', '" & EscapaSql(telefone) & "', '" & EscapaSql(contato) & "', '" & EscapaSql(email) & "', '" & EscapaSql(Trim(Replace(obs_estoque, "'", ""))) & "', '" & numero_cotacao_origem & "', '" & EscapaSql(forma_pagamento) & "', '" & EscapaSql(setor_estoque) & "', '" & autorizado & "', '" & codigo_operador_autorizacao & "', '" & EscapaSql(nome_operador_autorizacao) & "', '" & MdlFuncoesGerais.FormataDataHoraMysql(data_autorizacao) & "', '" & EscapaSql(codigo_vencedor) & "', '" & EscapaSql(fantasia_vencedor) & "')")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

#End Region

End Class
