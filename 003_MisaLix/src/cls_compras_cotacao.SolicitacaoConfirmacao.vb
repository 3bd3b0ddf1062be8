' Handles purchase quotations: favourite supplier and product lists, turning a purchase request
' into quotation items, summarising open quotations, emailing a supplier a PDF of its orders,
' generating order numbers, and totalling quantities and supplier values. The methods take their
' inputs from the class's private fields (such as _idLojaCadastro, _numeroCotacao,
' _codigoFornecedor and _codigoProduto), so callers set those fields before each call. Several
' methods also overwrite these fields as they run, so their values after a call reflect the last
' row processed. Every method catches any exception and throws a new Exception that carries only
' the original message.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports MisaLix.MdlFuncoesGerais
Imports MisaLix.cls_compras_pedido_produtos
Imports MisaLix.cls_Enumerador

Partial Public Class cls_compras_cotacao

#Region "Variaveis"

#End Region

#Region "Funções do favorito"
    ''' <summary>
    ''' Soft-deletes the favourite entry for this store, title and supplier by setting excluido=1
    ''' and stamping the current operator and time. It returns True whenever the update does not
    ''' throw, even when no row matched.
    ''' </summary>
    Public Function ExcluiFavoritoFornecedores() As Boolean
        Try
            RealizaConecaoMysqlDataTable("update gw_compras_favfornecedor set excluido=1,codigo_operador='" & EscapaValorSql(CodigoUsuarioAbertura) & "',nome_operador='" & EscapaValorSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' WHERE excluido=0 AND idloja='" & _idLojaCadastro & "' and titulo='" & EscapaValorSql(_tituloFavorito) & "' and codigo_fornecedor='" & _codigoFornecedor & "'")

            Return True
        Catch ex As Exception
            ' Wrapping in a new Exception keeps the message but drops the original exception type
            ' and stack trace; every method in this class does the same.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the store's non-deleted favourite suppliers under the title in _tituloFavorito,
    ''' ordered by trade name (fantasia).
    ''' </summary>
    Public Function CarregaFavoritoFornecedores() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT * FROM gw_compras_favfornecedor WHERE excluido=0 AND idloja='" & _idLojaCadastro & "' and titulo='" & EscapaValorSql(_tituloFavorito) & "' order by fantasia asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same filter as the supplier list, but over favourite products and ordered by description.
    ''' </summary>
    Public Function CarregaFavoritoProdutos() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT * FROM gw_compras_favproduto WHERE excluido=0 AND idloja='" & _idLojaCadastro & "' and titulo='" & EscapaValorSql(_tituloFavorito) & "' order by descricao asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns one row per distinct title, built from product favourites only, so a title that
    ''' exists only among supplier favourites does not appear. Because of the GROUP BY on titulo,
    ''' only titulo is dependable in each row; MySQL takes the other columns from an arbitrary row
    ''' of the group.
    ''' </summary>
    Public Function CarregaFavoritoTitulos() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT * FROM gw_compras_favproduto WHERE excluido=0 AND idloja='" & _idLojaCadastro & "' GROUP BY titulo ORDER BY titulo ASC")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Needs _idLojaCadastro and _numeroSolicitacao. For each product in the request it loads the
    ''' product, copies the row into fields, calls GravaProdutoFornecedor and marks the request
    ''' finalised. Rows whose product fails to load are skipped without error. A request with no
    ''' rows throws.
    ''' </summary>
    Public Function GravaSolicitacaoCotacao() As Boolean
        Try
            Dim tabelaSolicitacao As New DataTable
            solicitacao.idloja = _idLojaCadastro
            solicitacao.numero_solicitacao = _numeroSolicitacao
            tabelaSolicitacao = solicitacao.CarregaSolicitacoesProdutosCotacao

            If tabelaSolicitacao.Rows.Count > 0 Then
                For itemGridSolicitacao As Integer = 0 To tabelaSolicitacao.Rows.Count - 1
                    produto.IdLojaCadastro = _idLojaCadastro
                    If produto.CarregaVariaveisProdutoSelecionado(tabelaSolicitacao.Rows(itemGridSolicitacao).Item("codigo_produto"), "") Then
                        _setorEstoque = tabelaSolicitacao.Rows(itemGridSolicitacao).Item("setor_estoque")
                        _setorCadastro = SetorCadastroCotacao.PRODUTOS
                        _codigoProduto = tabelaSolicitacao.Rows(itemGridSolicitacao).Item("codigo_produto")
                        ' When und_selecionado is "1", qtd is divided by the product factor. For
                        ' example, 24 with a factor of 12 gives 2. CInt rounds half to even, so
                        ' 30/12 = 2.5 becomes 2. A factor of zero yields Infinity, and CInt then
                        ' throws an overflow.
                        If tabelaSolicitacao.Rows(itemGridSolicitacao).Item("und_selecionado") = "1" Then
                            _qtdProduto = CInt(CDbl(tabelaSolicitacao.Rows(itemGridSolicitacao).Item("qtd")) / CDbl(produto.FatorProduto))
                        Else
                            _qtdProduto = tabelaSolicitacao.Rows(itemGridSolicitacao).Item("qtd")
                        End If

                        _numeroSolicitacao = tabelaSolicitacao.Rows(itemGridSolicitacao).Item("numero_solicitacao")
                        ' GravaProdutoFornecedor takes no arguments, so this item's data reaches
                        ' it only through the fields set just above. Those fields must therefore
                        ' be assigned before the call.
                        _somarQtd = True

                        Me.GravaProdutoFornecedor()
                        ' The request is stamped with _numeroCotacao as it stands after
                        ' GravaProdutoFornecedor returns.
                        solicitacao.numero_cotacao = _numeroCotacao
                        solicitacao.AtualizaStatusFinalizadoSolicitacao()
                    End If
                Next
            Else
                Throw New Exception("Não foi possível selecionar nenhum registro da solicitação!")
            End If
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies the quotation's setor_estoque into _setorEstoque. It returns False and leaves the
    ''' field unchanged when no non-deleted quotation matches the store and number.
    ''' </summary>
    Public Function CarregaVariaveisCotacao() As Boolean
        Try
            Dim tabelaCadastro As New DataTable
            tabelaCadastro = RealizaConecaoMysqlDataTable("select setor_estoque from gw_compras_cotacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' limit 0,1")
            If tabelaCadastro.Rows.Count > 0 Then
                _setorEstoque = tabelaCadastro.Rows(0).Item("setor_estoque")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a display table with one row per open quotation, showing how many suppliers were
    ''' emailed, how many answered and how many are still pending. As a side effect, it leaves
    ''' _numeroCotacao and _setorEstoque set from the last quotation processed, which is the oldest.
    ''' </summary>
    Public Function CarregaCotacoesPendente() As DataTable
        Try
            Dim tabelaCotacao As New DataTable
            Dim tabelaFornecedores As New DataTable
            Dim tabelaResultado As New DataTable
            Dim qtdEnvioResposta As Integer = 0
            Dim qtdRespostasRecebidas As Integer = 0
            Dim qtdPendenteResposta As Integer = 0

            tabelaResultado.Columns.Add("Nº Cotação", GetType(System.Double))
            tabelaResultado.Columns.Add("Data", GetType(System.String))
            tabelaResultado.Columns.Add("Operador", GetType(System.String))
            tabelaResultado.Columns.Add("Qtd Envio", GetType(System.Double))
            tabelaResultado.Columns.Add("Qtd Preenchido", GetType(System.Double))
            tabelaResultado.Columns.Add("Qtd Pendente", GetType(System.Double))
            tabelaResultado.Columns.Add("Setor Estoque", GetType(System.String))

            ' Only quotations whose supplier rows have finalizado=0 are listed, newest number
            ' first. The date and operator shown come from whichever row MySQL returns for the
            ' group.
            tabelaCotacao = RealizaConecaoMysqlDataTable("select numero_cotacao,datahora,nome_operador,email_enviado,gerenciador from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and finalizado=0 group by numero_cotacao order by numero_cotacao desc")
            For itemCotacao As Integer = 0 To tabelaCotacao.Rows.Count - 1
                ' Supplier rows are grouped by codigo_fornecedor, so each supplier counts at most
                ' once toward the sent and answered totals.
                tabelaFornecedores = RealizaConecaoMysqlDataTable("select email_enviado,gerenciador from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & tabelaCotacao.Rows(itemCotacao).Item("numero_cotacao") & "' group by codigo_fornecedor")
                qtdEnvioResposta = 0
                qtdRespostasRecebidas = 0
                For itemFornecedores As Integer = 0 To tabelaFornecedores.Rows.Count - 1
                    If CDbl(tabelaFornecedores.Rows(itemFornecedores).Item("email_enviado")) > 0 Then
                        qtdEnvioResposta += 1
                    End If
                    If CDbl(tabelaFornecedores.Rows(itemFornecedores).Item("gerenciador")) > 0 Then
                        qtdRespostasRecebidas += 1
                    End If
                Next

                _numeroCotacao = tabelaCotacao.Rows(itemCotacao).Item("numero_cotacao")
                ' The return value is not checked. If the quotation has no header row,
                ' _setorEstoque keeps the previous quotation's sector and that value is shown for
                ' this row.
                CarregaVariaveisCotacao()
                ' Pending equals emailed minus answered; for example, 5 emailed and 3 answered
                ' gives 2. The result goes negative if more suppliers have gerenciador>0 than
                ' email_enviado>0.
                qtdPendenteResposta = qtdEnvioResposta - qtdRespostasRecebidas
                tabelaResultado.Rows.Add(tabelaCotacao.Rows(itemCotacao).Item("numero_cotacao"), tabelaCotacao.Rows(itemCotacao).Item("datahora"), tabelaCotacao.Rows(itemCotacao).Item("nome_operador"), qtdEnvioResposta, qtdRespostasRecebidas, qtdPendenteResposta, _setorEstoque)
            Next

            Return tabelaResultado
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Selects this supplier's orders for the quotation, renders them with
    ''' rpt_compras_cotacao_pedido to a PDF and emails it using the addresses and text held in
    ''' CotacaoProvedor. It throws if no order matches.
    ''' </summary>
    Public Function EnviaEmailConfirmacaoFornecedor() As Boolean
        Try
            Dim tabelaCotacao As New DataTable
            Dim Relatorio As New rpt_compras_cotacao_pedido
            ' The name appends day, month, year, hour, minute, second and millisecond with no
            ' separators, which makes clashes between runs unlikely. The TempImg folder under the
            ' startup path must already exist.
            Dim nomeArquivo As String = Application.StartupPath & "\TempImg\Pedido Compra Cotação " & _numeroCotacao & Now.Day & Now.Month & Now.Year & Now.Hour & Now.Minute & Now.Second & Now.Millisecond & ".pdf"
            Dim selectpadrao As String = "select * from gw_compras_pedido where "
            Dim condicao As String = ""
            Dim condicaoFinal As String = ""

            ' IdLojaSelecaoEmpresa is a pipe-separated list of store ids. Each id adds one clause
            ' that ORs in orders whose idloja_pedido equals that id. For example, "3|7" yields two
            ' clauses, for stores 3 and 7.
            If Me.CotacaoProvedor.IdLojaSelecaoEmpresa <> "" Then
                Dim separacaoEmpresas() As String = Split(Me.CotacaoProvedor.IdLojaSelecaoEmpresa, "|")
                If separacaoEmpresas.Length > 0 Then
                    For itemIdEmpresa As Integer = 0 To separacaoEmpresas.Length - 1
                        If condicao = "" Then
                            condicao = "excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "' and idloja_pedido='" & EscapaValorSql(separacaoEmpresas(itemIdEmpresa)) & "'"
                        Else
                            condicao &= "or (excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "' and idloja_pedido='" & EscapaValorSql(separacaoEmpresas(itemIdEmpresa)) & "')"
                        End If
                    Next
                    tabelaCotacao = RealizaConecaoMysqlDataTable(selectpadrao & condicao & condicaoFinal)
                Else
                    Throw New Exception("Erro na separação das empresas!")
                End If
            Else
                ' With no store selection, all of the supplier's orders in the quotation are
                ' included, whatever their idloja_pedido.
                tabelaCotacao = RealizaConecaoMysqlDataTable("select * from gw_compras_pedido where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
            End If

            If tabelaCotacao.Rows.Count > 0 Then
                ' Any existing file with the same name is removed before the export writes the
                ' PDF.
                If File.Exists(nomeArquivo) Then File.Delete(nomeArquivo)

                Relatorio.DataSource = tabelaCotacao
                Relatorio.DataMember = Relatorio.DataMember

                Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(Relatorio)
                Relatorio.ExportToPdf(nomeArquivo)

                ' Newlines in the body are replaced with <br /> so that line breaks survive when
                ' the message is sent as HTML. The PDF is passed as the attachment.
                Me.CotacaoProvedor.EnviaEmail.EnvioEmail(Me.CotacaoProvedor.EmailComprador, Me.CotacaoProvedor.EmailVendedor, Me.CotacaoProvedor.AssuntoEmail, Replace(Me.CotacaoProvedor.CorpoEmail, vbNewLine, "<br />"), Me.CotacaoProvedor.CopiaEmail, True, True, nomeArquivo)
                ' GeraNumeroCotacao runs only after the email call returns without throwing.
                Me.GeraNumeroCotacao()
                Return True
            Else
                Throw New Exception("Nenhum pedido encontrado do fornecedor código: " & _codigoFornecedor)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a row tagged with this terminal's NumeroCaixa and reads back the highest id for that
    ''' tag. That id becomes the new order number and is also stored in _numeroPedido.
    ''' </summary>
    Private Function GeraNumeroPedido() As Double
        Try
            Dim tabelaDados As New DataTable
            RealizaConecaoMysqlDataTable("insert into gw_compras_pedidonumero (numero_caixa) values ('" & EscapaValorSql(NumeroCaixa) & "')")
            ' Filtering by NumeroCaixa makes the read return this terminal's own insert rather
            ' than a row added by another terminal at the same moment.
            tabelaDados = RealizaConecaoMysqlDataTable("select id from gw_compras_pedidonumero where numero_caixa='" & EscapaValorSql(NumeroCaixa) & "' order by id desc limit 0,1")
            If tabelaDados.Rows.Count > 0 Then
                _numeroPedido = tabelaDados.Rows(0).Item("id")
                ' Older rows for the same NumeroCaixa are deleted, leaving only the latest one.
                ' This keeps the table small while the auto-increment id keeps rising.
                RealizaConecaoMysqlDataTable("delete from gw_compras_pedidonumero where numero_caixa='" & EscapaValorSql(NumeroCaixa) & "' and id<'" & tabelaDados.Rows(0).Item("id") & "'")
                Return _numeroPedido
            Else
                Throw New Exception("Erro ao gerar o numero do pedido!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads separated quantities for _numeroCotacao and _codigoProduto in one of four scopes. With
    ''' somentePelaEmpresa, it returns the first row's qtd for the store in _idLojaSeparacao.
    ''' Without peloFornecedor, it sums over the supplier across all stores. With peloFornecedor and
    ''' somentePeloProduto, it sums over every supplier and store. With peloFornecedor only, it sums
    ''' over the supplier and the _idLojaSeparacao store.
    ''' </summary>
    Public Function ObtemQtdLancacaProdutoEmpresaSeparacao(idLojaSeparacao As Double, somentePelaEmpresa As Boolean, Optional peloFornecedor As Boolean = False, Optional somentePeloProduto As Boolean = False) As Double
        Try
            Dim tabelaSeparacao As New DataTable
            If somentePelaEmpresa Then
                tabelaSeparacao = RealizaConecaoMysqlDataTable("select qtd from gw_compras_separacao where excluido=0 and idloja_separada='" & _idLojaSeparacao & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "'")
            Else
                If Not peloFornecedor Then
                    tabelaSeparacao = RealizaConecaoMysqlDataTable("select sum(qtd) as qtd from gw_compras_separacao where excluido=0 and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' and codigo_fornecedor='" & _codigoFornecedor & "'")
                Else
                    If somentePeloProduto Then
                        tabelaSeparacao = RealizaConecaoMysqlDataTable("select sum(qtd) as qtd from gw_compras_separacao where excluido=0 and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "'")
                    Else
                        tabelaSeparacao = RealizaConecaoMysqlDataTable("select sum(qtd) as qtd from gw_compras_separacao where excluido=0 and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & _codigoProduto & "' and codigo_fornecedor='" & _codigoFornecedor & "' and idloja_separada='" & _idLojaSeparacao & "'")
                    End If
                End If
            End If

            ' SUM over no matching rows returns one row holding NULL, which maps to 0 here. The
            ' non-summed query returns no rows instead, which also gives 0.
            If tabelaSeparacao.Rows.Count > 0 Then
                If IsDBNull(tabelaSeparacao.Rows(0).Item("qtd")) Then
                    Return 0
                Else
                    Return tabelaSeparacao.Rows(0).Item("qtd")
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Totals each supplier's value in the quotation. Rows that were divided (qtd_divisao&gt;0)
    ''' count qtd_divisao*unitario, and undivided rows (qtd_divisao=0) count qtd*unitario. Both
    ''' results are merged into one row per supplier. For example, 50 from divided rows plus 30 from
    ''' undivided rows gives a total of 80.
    ''' </summary>
    Public Function CarregaTotalFornecedorAgrupadoTabelaRelatorio(somenteVencedoresCotacao As Boolean) As DataTable
        Try
            Dim tabelaFornecedor As New DataTable
            Dim tabelaResultado As New DataTable
            Dim gravado As Boolean
            Dim condicao As String = ""

            ' Passing True restricts both queries to rows that have a winning supplier set
            ' (codigo_fornecedor_vencedor>0).
            If somenteVencedoresCotacao Then
                condicao = " and codigo_fornecedor_vencedor>0 "
            End If

            tabelaResultado.Columns.Add("codigo_fornecedor", GetType(System.Double))
            tabelaResultado.Columns.Add("fantasia", GetType(System.String))
            tabelaResultado.Columns.Add("razao", GetType(System.String))
            tabelaResultado.Columns.Add("total", GetType(System.Double))

            tabelaFornecedor = RealizaConecaoMysqlDataTable("select codigo_fornecedor,fantasia,razao,sum(qtd_divisao * unitario) as total from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and qtd_divisao>0" & condicao & " group by codigo_fornecedor order by total asc")
            For itemFornecedor As Integer = 0 To tabelaFornecedor.Rows.Count - 1
                ' A supplier whose SUM is NULL, for instance because every unitario is NULL, is
                ' left out of the result rather than added as zero.
                If Not IsDBNull(tabelaFornecedor.Rows(itemFornecedor).Item("total")) Then
                    gravado = False
                    For itemResultado = 0 To tabelaResultado.Rows.Count - 1
                        ' Each query already groups by supplier, so within one pass this linear
                        ' search only ever finds a match from the other pass. At most one merge
                        ' happens per supplier.
                        If tabelaResultado.Rows(itemResultado).Item("codigo_fornecedor") = tabelaFornecedor.Rows(itemFornecedor).Item("codigo_fornecedor") Then
                            tabelaResultado.Rows(itemResultado).Item("total") += CDbl(tabelaFornecedor.Rows(itemFornecedor).Item("total"))
                            gravado = True
                            Exit For
                        End If
                    Next
                    If gravado = False Then tabelaResultado.Rows.Add(tabelaFornecedor.Rows(itemFornecedor).Item("codigo_fornecedor"), tabelaFornecedor.Rows(itemFornecedor).Item("fantasia"), tabelaFornecedor.Rows(itemFornecedor).Item("razao"), tabelaFornecedor.Rows(itemFornecedor).Item("total"))
                End If
            Next

            ' This second pass appends suppliers that only have undivided rows after those from
            ' the first pass. The final table is therefore ordered by first appearance, not by
            ' combined total.
            tabelaFornecedor = RealizaConecaoMysqlDataTable("select codigo_fornecedor,fantasia,razao,sum(qtd * unitario) as total from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and qtd_divisao=0" & condicao & " group by codigo_fornecedor order by total asc")
            For itemFornecedor As Integer = 0 To tabelaFornecedor.Rows.Count - 1
                If Not IsDBNull(tabelaFornecedor.Rows(itemFornecedor).Item("total")) Then
                    gravado = False
                    For itemResultado = 0 To tabelaResultado.Rows.Count - 1
                        If tabelaResultado.Rows(itemResultado).Item("codigo_fornecedor") = tabelaFornecedor.Rows(itemFornecedor).Item("codigo_fornecedor") Then
                            tabelaResultado.Rows(itemResultado).Item("total") += CDbl(tabelaFornecedor.Rows(itemFornecedor).Item("total"))
                            gravado = True
                            Exit For
                        End If
                    Next
                    ' A new supplier's row is added with its total from this pass only. If the
                    ' same supplier turns up later, that later amount is added to this row in
                    ' place.
                    If gravado = False Then tabelaResultado.Rows.Add(tabelaFornecedor.Rows(itemFornecedor).Item("codigo_fornecedor"), tabelaFornecedor.Rows(itemFornecedor).Item("fantasia"), tabelaFornecedor.Rows(itemFornecedor).Item("razao"), tabelaFornecedor.Rows(itemFornecedor).Item("total"))
                End If
            Next

            Return tabelaResultado
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
