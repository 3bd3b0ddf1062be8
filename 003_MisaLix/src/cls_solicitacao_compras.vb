Imports MySql.Data.MySqlClient

''' <summary>
''' Carries the state of one purchase request line and of one favorite line, and every method reads
''' or writes these properties to build its SQL. Auto-implemented properties such as
''' numero_solicitacao are backed by hidden fields such as _numero_solicitacao, so methods that
''' assign the underscore name change the public property too. Almost every Catch rethrows as
''' ArgumentException carrying only the message, so callers see that type whatever the database or
''' cast error was.
''' </summary>
Public Class cls_solicitacao_compras

    ''' <summary>
    ''' Used only for store-name lookups in the finalized-request lists, one query per listed
    ''' request.
    ''' </summary>
    Dim Utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Used only by GravarFavoritos, when gravarMultiEmpresa is True, to check that a product
    ''' exists before a favorite line is inserted.
    ''' </summary>
    Dim produto As New cls_produto_venda

    ''' <summary>
    ''' Primary key of a single product line. PesquisaSolicitacaoCompras fills it, and
    ''' ExcluirProdutoSolicitacao deletes by it.
    ''' </summary>
    Public Property id As Double
    ''' <summary>
    ''' Groups many table rows, one per product, into one request. Zero means "not yet numbered":
    ''' Gravar then takes a new number, and CarregaFavorito skips the lookup of existing quantities.
    ''' </summary>
    Public Property numero_solicitacao As Double
    Public Property numero_caixa As Double
    Public Property idloja As Double
    Public Property codigo_operador As Double
    Public Property nome_operador As String
    Public Property datahora As Date
    Public Property data_base As Date
    ''' <summary>
    ''' Every query in this class treats 0 as pending and 1 as finalized; FinalizaSolicitacao and
    ''' RetornarSolicitacaçãoRealizadas switch between the two.
    ''' </summary>
    Public Property finalizado As Integer

    Public Property codigo_produto As Double
    Public Property descricao_produto As String
    Public Property und As String
    ''' <summary>
    ''' Gravar writes this with three decimals through FormataMoedaMysql3CasasDecimais.
    ''' </summary>
    Public Property qtd As Double
    ''' <summary>
    ''' Explicit backing field; the shown SQL never reads the property and filters on the excluido
    ''' column directly.
    ''' </summary>
    Private _excluido As Integer
    ''' <summary>
    ''' Soft-delete flag: delete methods set the column to 1 and every query keeps only rows with 0,
    ''' so deleted rows stay in the table.
    ''' </summary>
    Public Property excluido As Integer
        Get
            Return _excluido
        End Get
        Set(value As Integer)
            _excluido = value
        End Set
    End Property
    ''' <summary>
    ''' Set to 1 by AtualizaStatusFinalizadoSolicitacao. CarregaListaSolicitacoesFinalizadas lists
    ''' only requests still at 0, so a quoted request drops out of that list.
    ''' </summary>
    Public Property cotato As Integer
    Public Property codigo_operador_cotato As Double
    Public Property nome_operador_cotato As String
    Public Property datahora_cotato As Date
    Public Property observacao As String

    ''' <summary>
    ''' CarregaListaSolicitacoesFinalizadasTodas shows a value of 0 as an empty cell.
    ''' </summary>
    Public Property numero_cotacao As Double

    ''' <summary>
    ''' Unit choice for the line: 0 means the purchase unit, so listings show estoque_compra; any
    ''' other value means the sale unit, so they show estoque_venda.
    ''' </summary>
    Public Property und_selecionado As Integer
    ''' <summary>
    ''' Free-text sector description, not an id. CarregaCodigoEstoque turns it into the
    ''' gw_setores_estoque id, and GravaFavoritosSolicitacao also stores it on favorite lines.
    ''' </summary>
    Public Property setor_estoque As String

    Public Property lojas As String

    'FAVORITOS DE SOLICITAÇÕES PADRONIZADAS
    Public Property idFavorito As Double
    ''' <summary>
    ''' Favorite lines are grouped by this title within a store. Listing, loading, checking and
    ''' bulk-deleting favorites all match on it after escaping, and Nothing is treated as an empty
    ''' title.
    ''' </summary>
    Public Property tituloFavorito As String
    Public Property codigo_produto_favorito As Double
    Public Property descricao_produto_favorito As String
    Public Property qtd_favorito As Double
    ''' <summary>
    ''' Same 0 / non-zero unit convention as und_selecionado. GravarFavoritos copies it from the
    ''' grid's "Tipo" column.
    ''' </summary>
    Public Property und_selecionada_favorito As Integer
    Public Property und_produto_favorito As String
    Public Property setor_estoque_favorito As String
    ''' <summary>
    ''' GravarFavoritos sets this from idloja just before each insert, so favorite lines belong to
    ''' the current store.
    ''' </summary>
    Public Property idloja_favorito As Double
    Public Property datahora_favorito As Date
    Public Property codigo_operador_favorito As Double
    Public Property nome_operador_favorito As String

    ''' <summary>
    ''' Stock snapshot taken when the line is written. Later listings show it as the previous stock,
    ''' choosing this value or estoque_compra by und_selecionado.
    ''' </summary>
    Public Property estoque_venda As Double
    ''' <summary>
    ''' Gravar stores the two unit texts uppercased, trimmed and without accents.
    ''' </summary>
    Public Property und_venda As String
    Public Property estoque_compra As Double
    Public Property und_compra As String

    ''' <summary>
    ''' Marca o sistema como estando uma cotação
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AtualizaStatusFinalizadoSolicitacao()
        ' Marks the request as quoted. Set numero_cotacao and numero_solicitacao first. Only
        ' finalized, non-deleted lines change; pending lines keep cotato = 0. There is no store
        ' filter, so every store's lines carrying this number change; GeraNumeroSolicitacaoCompras
        ' takes numbers from the whole table, which normally gives one store per number.
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_solicitacao SET cotato = 1, numero_cotacao = '" & _numero_cotacao & "', codigo_operador_cotato = '" & CodigoUsuarioAbertura & "', nome_operador_cotato = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', datahora_cotato = '" & ObterDataHoraPadraoMysql() & "' WHERE Finalizado = 1 and excluido = 0 " & " AND numero_solicitacao = '" & _numero_solicitacao & "'")
        Catch ex As Exception
            ' The original exception type and stack trace are dropped here; only the message text
            ' travels up inside an ArgumentException.
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Marca as solicitações fechadas para não mais fechar 
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RetornarSolicitacaçãoRealizadas()
        Try
            ' Reopens a finalized request by setting finalizado back to 0 for the store and
            ' number. Afterwards CarregaListaSolicitacoesPendentes lists it again and
            ' VerificaSolicitacaoFinalizada returns False. Lines already at 0 or deleted are
            ' untouched.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_solicitacao SET finalizado = 0 WHERE excluido = 0 AND idloja = '" & _idloja & "' AND numero_solicitacao = '" & _numero_solicitacao & "' AND finalizado = 1")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Prints one request. It builds a header table with one row per product subgroup, binds it to
    ''' the group report with an item subreport attached, sets the report parameters and logo, and
    ''' opens the ribbon preview. It needs idloja and numero_solicitacao set. Reimpressao is passed
    ''' as a parameter and also toggles the visibility of the previous-stock label.
    ''' </summary>
    Public Sub ImprimirSolicitacao(Optional Reimpressao As Boolean = False)
        Try
            Dim rptSolicitacaoComprasGrupo As New relatorio_solicitacao_compras
            Dim rptSolicitacaoCompraItens As New relatorio_solicitacao_compras_itens
            Dim dtt_subGrupo As Data.DataTable
            Dim dttRelatorio As Data.DataTable

            Dim x_numero_solicitacao As String
            Dim x_datahora As Date
            Dim x_nome_operador As String
            Dim x_setor_estoque As String
            Dim x_subGrupo As String
            Dim x_observacao As String
            Dim x_SomaTotalGeral As Double
            Dim Linha_pedido As Integer


            ' Logomarca da Empresa
            Dim arquivox As String


            ' The item subreport is attached before any data source is bound.
            rptSolicitacaoComprasGrupo.subReportSolicitacaoCompraItens.ReportSource = rptSolicitacaoCompraItens
            rptSolicitacaoComprasGrupo.DataSource = Nothing


            dtt_subGrupo = New DataTable

            ' Never changed afterwards, so the SomaTotalGeral column is 0 on every header row.
            x_SomaTotalGeral = 0


            ' Column order must match the argument order of the Rows.Add call in the loop below,
            ' because Rows.Add fills columns by position.
            dttRelatorio = New DataTable
            dttRelatorio.Columns.Add("numero_solicitacao", GetType(String))
            dttRelatorio.Columns.Add("datahora", GetType(Date))
            dttRelatorio.Columns.Add("nome_operador", GetType(String))
            dttRelatorio.Columns.Add("setor_estoque", GetType(String))
            dttRelatorio.Columns.Add("subGrupo", GetType(String))
            dttRelatorio.Columns.Add("observacao", GetType(String))
            dttRelatorio.Columns.Add("SomaTotalGeral", GetType(Double))

            ' The join keeps only lines whose product exists, undeleted, in the same store's
            ' gw_produto, so lines without a matching product never print. GROUP BY p.subgrupo
            ' gives one row per subgroup. MySQL takes the non-grouped columns from one line of
            ' each group, so date and operator come from one line of that subgroup. There is no
            ' finalizado filter, so pending requests print too.
            dtt_subGrupo = RealizaConecaoMysqlDataTable("SELECT cs.numero_solicitacao, cs.datahora, cs.nome_operador, cs.setor_estoque, cs.observacao, p.subgrupo " _
                                & " FROM gw_compras_solicitacao As cs INNER JOIN gw_produto As p ON (cs.codigo_produto = p.codigo AND p.excluido = 0 AND p.idloja = '" & _idloja &
                                         "') WHERE cs.excluido = 0 AND cs.idloja = '" & _idloja & "' AND cs.numero_solicitacao = '" & _numero_solicitacao & "' GROUP BY p.subgrupo ORDER BY p.subgrupo ASC")

            ' With no matching lines the table stays empty and the preview still opens with no
            ' rows.
            If dtt_subGrupo.Rows.Count > 0 Then
                For Linha_pedido = 0 To dtt_subGrupo.Rows.Count - 1
                    ' These direct assignments from DataRow values raise a cast error if a column
                    ' is DBNull, for example a product with no subgroup. The Catch below then
                    ' rethrows it as ArgumentException.
                    x_numero_solicitacao = dtt_subGrupo.Rows(Linha_pedido)("numero_solicitacao")
                    x_datahora = dtt_subGrupo.Rows(Linha_pedido)("datahora")
                    x_nome_operador = dtt_subGrupo.Rows(Linha_pedido)("nome_operador")
                    x_setor_estoque = dtt_subGrupo.Rows(Linha_pedido)("setor_estoque")
                    x_subGrupo = dtt_subGrupo.Rows(Linha_pedido)("subGrupo")
                    x_observacao = dtt_subGrupo.Rows(Linha_pedido)("observacao")

                    dttRelatorio.Rows.Add(x_numero_solicitacao, x_datahora, x_nome_operador, x_setor_estoque, x_subGrupo, x_observacao, x_SomaTotalGeral)
                Next

            End If

            ' The print tool is created only to turn off the automatic parameters panel. The
            ' preview itself is opened from the report object below.
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(rptSolicitacaoComprasGrupo)

            rptSolicitacaoComprasGrupo.DataSource = dttRelatorio


            ' Uses the global trade name; the multi-store report method takes the company name as
            ' an argument instead.
            rptSolicitacaoComprasGrupo.Empresa.Value = NomeFantasia
            rptSolicitacaoComprasGrupo.DataImpressao.Value = Date.Now
            rptSolicitacaoComprasGrupo.OperadorImpressao.Value = NomeUsuarioAbertura
            rptSolicitacaoComprasGrupo.Reimpressao.Value = Reimpressao
            ' The previous-stock label shows only on reprints.
            rptSolicitacaoComprasGrupo.lblQtdEstoqueAnt.Visible = Reimpressao


            printTool.AutoShowParametersPanel = False
            rptSolicitacaoComprasGrupo.RequestParameters = False

            rptSolicitacaoComprasGrupo.txtVersao.Text = NomeVersaoGw

            'Carregar a logomarca da empresa
            If Not System.IO.File.Exists(Application.StartupPath & "\TempImg\" & idloja & ".jpg") Then
                ' The URL is built from ServidorBancoGw and PortaWamp plus the per-store logo
                ' path.
                arquivox = "http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & idloja & ".jpg"

                ' BaixaArquivoWeb returns True on success. Its second argument is the file name
                ' with a leading backslash and its third is the target folder; the image path set
                ' afterwards must match that combination.
                If BaixaArquivoWeb(arquivox, "\" & idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                    rptSolicitacaoComprasGrupo.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & idloja & ".jpg"
                Else
                    rptSolicitacaoComprasGrupo.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If

            Else
                rptSolicitacaoComprasGrupo.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & idloja & ".jpg"
            End If

            ' The preview is the only output; printing happens from its ribbon.
            rptSolicitacaoComprasGrupo.ShowRibbonPreviewDialog()

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Imprimi a solicitação pelo relatorio final
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub imprimirSolicitacaoRelatorio(vLojas As String, NomeEmpresa As String, vDataInicial As String, vDataFinal As String)
        ' Report of all finalized requests whose data_base falls inclusively between the two
        ' dates. It uses three nested reports: requests, then grouped items, then item lines.
        ' vLojas is inserted verbatim between AND clauses, so it must be a complete boolean SQL
        ' condition. The header rows carry each request's store id as text.
        Try
            Dim rptSolicitacaoComprasGrupo As New relatorio_solicitacao_compras_relatorios
            Dim rptSolicitacaoComprasGrupoItens As New relatorio_solicitacao_compras_relatorios_itens
            Dim rptSolicitacaoCompraItens As New relatorio_solicitacao_compras_itens
            Dim dtt_subGrupo As Data.DataTable
            Dim dttRelatorio As Data.DataTable

            Dim x_numero_solicitacao As String
            Dim x_datahora As Date
            Dim x_nome_operador As String
            Dim x_setor_estoque As String
            Dim x_idLoja As String
            Dim x_observacao As String
            Dim x_SomaTotalGeral As Double
            Dim Linha_pedido As Integer


            ' Logomarca da Empresa
            Dim arquivox As String


            ' Builds the chain: the top report holds the group subreport, and that holds the item
            ' subreport.
            rptSolicitacaoComprasGrupo.subReportCabelhoSolicitacaoCompra.ReportSource = rptSolicitacaoComprasGrupoItens
            rptSolicitacaoComprasGrupoItens.subReportItensSolicitacaoCompra.ReportSource = rptSolicitacaoCompraItens
            rptSolicitacaoComprasGrupo.DataSource = Nothing


            dtt_subGrupo = New DataTable

            x_SomaTotalGeral = 0


            dttRelatorio = New DataTable
            dttRelatorio.Columns.Add("numero_solicitacao", GetType(String))
            dttRelatorio.Columns.Add("datahora", GetType(Date))
            dttRelatorio.Columns.Add("nome_operador", GetType(String))
            dttRelatorio.Columns.Add("setor_estoque", GetType(String))
            dttRelatorio.Columns.Add("idLoja", GetType(String))
            dttRelatorio.Columns.Add("observacao", GetType(String))
            dttRelatorio.Columns.Add("SomaTotalGeral", GetType(Double))

            ' GROUP BY numero_solicitacao yields one row per request. For example, request 15 with
            ' four product lines dated inside the range gives a single row, whose date, operator
            ' and observation come from one of its lines.
            dtt_subGrupo = RealizaConecaoMysqlDataTable("SELECT numero_solicitacao, datahora, nome_operador, setor_estoque," _
                                                        & " observacao, idloja " _
                                                        & " FROM gw_compras_solicitacao" _
                                                        & " WHERE finalizado = 1 AND excluido = 0 AND " & vLojas _
                                                        & " AND data_base >= '" & FormataDataMysql(vDataInicial) & "' AND data_base <= '" & FormataDataMysql(vDataFinal) & "'" _
                                                        & " GROUP BY numero_solicitacao ORDER BY numero_solicitacao ASC")

            If dtt_subGrupo.Rows.Count > 0 Then
                For Linha_pedido = 0 To dtt_subGrupo.Rows.Count - 1
                    x_numero_solicitacao = dtt_subGrupo.Rows(Linha_pedido)("numero_solicitacao")
                    x_datahora = dtt_subGrupo.Rows(Linha_pedido)("datahora")
                    x_nome_operador = dtt_subGrupo.Rows(Linha_pedido)("nome_operador")
                    x_setor_estoque = dtt_subGrupo.Rows(Linha_pedido)("setor_estoque")
                    ' The store id is converted to text into a String column.
                    x_idLoja = dtt_subGrupo.Rows(Linha_pedido)("idloja")
                    x_observacao = dtt_subGrupo.Rows(Linha_pedido)("observacao")

                    dttRelatorio.Rows.Add(x_numero_solicitacao, x_datahora, x_nome_operador, x_setor_estoque, x_idLoja, x_observacao, x_SomaTotalGeral)
                Next

            End If

            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(rptSolicitacaoComprasGrupo)

            rptSolicitacaoComprasGrupo.DataSource = dttRelatorio


            ' The company name comes from the caller because the selected stores may differ from
            ' the current one.
            rptSolicitacaoComprasGrupo.Empresa.Value = NomeEmpresa
            rptSolicitacaoComprasGrupo.DataImpressao.Value = Date.Now
            rptSolicitacaoComprasGrupo.OperadorImpressao.Value = NomeUsuarioAbertura


            printTool.AutoShowParametersPanel = False
            rptSolicitacaoComprasGrupo.RequestParameters = False

            rptSolicitacaoComprasGrupo.txtVersao.Text = NomeVersaoGw

            'Carregar a logomarca da empresa
            If Not System.IO.File.Exists(Application.StartupPath & "\TempImg\" & idloja & ".jpg") Then
                arquivox = "http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & idloja & ".jpg"

                If BaixaArquivoWeb(arquivox, "\" & idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                    rptSolicitacaoComprasGrupo.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & idloja & ".jpg"
                Else
                    rptSolicitacaoComprasGrupo.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If

            Else
                rptSolicitacaoComprasGrupo.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & idloja & ".jpg"
            End If

            rptSolicitacaoComprasGrupo.ShowRibbonPreviewDialog()

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Finaliza a solicitação de compras
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FinalizaSolicitacao()
        Try
            ' Finalizes every non-deleted line of the store and number together and writes the
            ' observation to all of them. The observation is trimmed and stripped of accents here,
            ' without the uppercasing Gravar applies. After this the request leaves the pending
            ' lists and appears in the finalized ones.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_solicitacao SET finalizado = 1, observacao = '" & MySqlHelper.EscapeString(Trim(RemoveAcentos(_observacao))) & "' WHERE excluido = 0" _
                           & " AND idloja = '" & _idloja & "' AND numero_solicitacao = '" & _numero_solicitacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Exclui uma solicitação de compras
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExcluirSolicitacao()
        Try
            ' Soft-deletes every line of the request in this store and stamps the current
            ' operator, time and cash register number on them. Later requests never reuse the
            ' number, because GeraNumeroSolicitacaoCompras also counts deleted rows.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_solicitacao SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', numero_caixa = '" & NumeroCaixa & "'" _
                           & " WHERE excluido = 0" _
                           & " AND idloja = '" & _idloja & "' AND numero_solicitacao = '" & _numero_solicitacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Exlui um determinado produto de uma solicitação
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExcluirProdutoSolicitacao()
        Try
            ' Deletes the single line whose id is in the id property, as filled by
            ' PesquisaSolicitacaoCompras or taken from the "Id" column of a product listing. The
            ' store filter keeps the delete inside the current store.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_solicitacao SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', numero_caixa = '" & NumeroCaixa & "', idloja = '" & _idloja & "'" _
                           & " WHERE excluido = 0" _
                           & " AND idloja = '" & _idloja & "' AND id = '" & _id & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Exlui um determinado favorito de uma solicitação
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExcluirFavoritoSolicitacao()
        Try
            ' Deletes every line under the title in this store at once, because the title is the
            ' grouping key for favorites.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_solicitacao_favorito SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', codigo_operador = '" & CodigoUsuarioAbertura & "' WHERE excluido = 0" _
                           & " AND idloja = '" & _idloja & "' AND titulo = '" & MySqlHelper.EscapeString(If(_tituloFavorito, "")) & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Exlui um determinado produto de um favoritos de uma solicitação
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExcluirProdutoFavoritoSolicitacao()
        Try
            ' Deletes one favorite line by idFavorito, leaving the title's other lines in place.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_solicitacao_favorito SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', codigo_operador = '" & CodigoUsuarioAbertura & "' WHERE excluido = 0" _
                           & " AND idloja = '" & _idloja & "' AND id = '" & _idFavorito & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Grava um produto na lista de favoritos
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GravaFavoritosSolicitacao()
        Try
            ' Inserts one favorite line from the *_favorito properties. The sector comes from the
            ' setor_estoque property, which GravarFavoritos fills from the grid row just before
            ' calling. The quantity is formatted with FormataMoedaMysql rather than the
            ' three-decimal helper Gravar uses.
            RealizaConecaoMysql("INSERT INTO gw_compras_solicitacao_favorito (titulo, codigo_produto, descricao_produto, qtd, und_selecionada, und_produto, setor_estoque, idloja, datahora, codigo_operador, nome_operador) " _
                           & " VALUES ('" & MySqlHelper.EscapeString(If(_tituloFavorito, "")) & "', '" & _codigo_produto_favorito & "', '" & MySqlHelper.EscapeString(If(_descricao_produto_favorito, "")) & "', '" & FormataMoedaMysql(_qtd_favorito) & "', '" & _und_selecionada_favorito & "', '" & MySqlHelper.EscapeString(If(_und_produto_favorito, "")) & "', '" & MySqlHelper.EscapeString(If(_setor_estoque, "")) & "', '" & _idloja_favorito & "', '" & ObterDataHoraPadraoMysql() & "', '" & CodigoUsuarioAbertura & "', '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "')")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Carrega um data table com as solicitações lançadas para o gestor imprimir 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaListaSolicitacoesFinalizadas() As Data.DataTable
        ' Lists finalized, not-yet-quoted requests from every store, one row per request number.
        ' Each row starts with "0" in the Check column. Every row costs one extra company query.
        ' If the store has no company record, Rows(0) fails and the whole call raises
        ' ArgumentException.
        Try
            Dim dtt_solicitacao As New Data.DataTable()
            Dim dttSolicitacoes As New Data.DataTable
            Dim dttRetorno As New Data.DataTable

            Dim vRow As Integer

            dttRetorno.Columns.Add("Check")
            dttRetorno.Columns.Add("Nº de Solicitação", GetType(Double))
            dttRetorno.Columns.Add("Data", GetType(Date))
            dttRetorno.Columns.Add("Operador", GetType(String))
            dttRetorno.Columns.Add("Idloja", GetType(Double))
            dttRetorno.Columns.Add("Loja", GetType(String))
            dttRetorno.Columns.Add("Setor de Estoque", GetType(String))


            ' Without a store filter, this list spans every store; ORDER BY id sorts by the id of
            ' the line MySQL picked for each group.
            dttSolicitacoes = RealizaConecaoMysqlDataTable("SELECT id, idloja, numero_solicitacao, datahora, nome_operador, setor_estoque FROM gw_compras_solicitacao WHERE excluido = 0 AND finalizado = 1 AND cotato = 0 GROUP BY numero_solicitacao ORDER BY id")

            If dttSolicitacoes.Rows.Count > 0 Then
                For vRow = 0 To dttSolicitacoes.Rows.Count - 1

                    dtt_solicitacao = Utilitarios.CarregaDadosEmpresa(dttSolicitacoes.Rows(vRow)("idloja"))

                    ' FormatDateTime yields text, which the Date-typed column converts back to a
                    ' Date on insertion.
                    dttRetorno.Rows.Add("0", dttSolicitacoes.Rows(vRow)("numero_solicitacao"), FormatDateTime(dttSolicitacoes.Rows(vRow)("datahora"), vbGeneralDate), dttSolicitacoes.Rows(vRow)("nome_operador"), dttSolicitacoes.Rows(vRow)("idloja"), dtt_solicitacao.Rows(0)("fantasia"), dttSolicitacoes.Rows(vRow)("setor_estoque"))

                Next
            End If

            dttSolicitacoes = Nothing

            Return dttRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Carrega um data table com TODAS as solicitações CASO NÃO TENHA solicitações com cotação
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaListaSolicitacoesFinalizadasTodas() As Data.DataTable
        ' Lists every finalized request of the current store, whether quoted or not, one row per
        ' number. "Data Finalização" is filled from data_base, the day Gravar wrote the line, and
        ' "Data Atualização" from datahora.
        Try
            Dim dtt_solicitacao As New Data.DataTable()
            Dim dttSolicitacoes As New Data.DataTable

            Dim vRow As Integer

            dttSolicitacoes.Columns.Add("id", GetType(Double))
            dttSolicitacoes.Columns.Add("Nº da Solicitação", GetType(Double))
            dttSolicitacoes.Columns.Add("Data Finalização", GetType(Date))
            dttSolicitacoes.Columns.Add("Data Atualização", GetType(Date))
            dttSolicitacoes.Columns.Add("Operador", GetType(String))
            dttSolicitacoes.Columns.Add("Loja", GetType(String))
            dttSolicitacoes.Columns.Add("Nº da Cotação", GetType(String))
            dttSolicitacoes.Columns.Add("Operador Cotação", GetType(String))
            dttSolicitacoes.Columns.Add("Data Cotação", GetType(String))
            dttSolicitacoes.Columns.Add("Setor Estoque", GetType(String))

            dtt_solicitacao = RealizaConecaoMysqlDataTable("SELECT id, numero_solicitacao, idloja, nome_operador, datahora, data_base, nome_operador_cotato, datahora_cotato, numero_cotacao , setor_estoque FROM gw_compras_solicitacao WHERE excluido = 0 AND finalizado = 1 " _
                                                            & "AND idloja = '" & idloja & "' GROUP BY numero_solicitacao ORDER BY id")

            If dtt_solicitacao.Rows.Count > 0 Then
                For vRow = 0 To dtt_solicitacao.Rows.Count - 1

                    ' IIf always evaluates both branches, so FormatDateTime runs on
                    ' datahora_cotato even when the blank is chosen, and a DBNull there would
                    ' raise. A quotation number of 0 and a quotation date at or before the fixed
                    ' literal are both shown as blanks. The store name costs one lookup per row.
                    dttSolicitacoes.Rows.Add(dtt_solicitacao.Rows(vRow)("id"), dtt_solicitacao.Rows(vRow)("numero_solicitacao"), dtt_solicitacao.Rows(vRow)("data_base"), FormatDateTime(dtt_solicitacao.Rows(vRow)("datahora"), vbGeneralDate), dtt_solicitacao.Rows(vRow)("nome_operador"), _
                                             Utilitarios.ObterNomeEmpresaPeloCodigoInformado(dtt_solicitacao.Rows(vRow)("idloja")), IIf(dtt_solicitacao.Rows(vRow)("numero_cotacao") = 0, "", dtt_solicitacao.Rows(vRow)("numero_cotacao")), dtt_solicitacao.Rows(vRow)("nome_operador_cotato"), IIf(dtt_solicitacao.Rows(vRow)("datahora_cotato") <= "1/1/2011 1:01:01 AM", "", FormatDateTime(dtt_solicitacao.Rows(vRow)("datahora_cotato"), vbGeneralDate)), dtt_solicitacao.Rows(vRow)("setor_estoque"))
                Next
            End If
            dtt_solicitacao = Nothing

            Return dttSolicitacoes

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Carrega um data table com TODAS AS PRODUTOS DA SOLICITAÇÃO, CASO NÃO TENHA SOLCICIAÇÕES COM PRODUTOS
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaListaProdutosSolicitacoesFinalizadasTodas() As Data.DataTable
        ' Lists the lines of one finalized request in the current store, including unit type and
        ' observation.
        Try
            Dim dtt_solicitacao As New Data.DataTable()
            Dim dttProdutoSolicitacao As New Data.DataTable

            Dim vRow As Integer

            dttProdutoSolicitacao.Columns.Add("Id", GetType(Double))
            dttProdutoSolicitacao.Columns.Add("Código", GetType(Double))
            dttProdutoSolicitacao.Columns.Add("Descrição", GetType(String))
            dttProdutoSolicitacao.Columns.Add("Qtd. Est. Ant.", GetType(Double))
            dttProdutoSolicitacao.Columns.Add("Qtd. Solicitada", GetType(Double))
            dttProdutoSolicitacao.Columns.Add("Tipo", GetType(String))
            dttProdutoSolicitacao.Columns.Add("Unid.", GetType(String))
            dttProdutoSolicitacao.Columns.Add("Setor de Estoque", GetType(String))
            dttProdutoSolicitacao.Columns.Add("Observação", GetType(String))

            dtt_solicitacao = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, qtd, und_selecionado, und, setor_estoque, observacao, estoque_compra, estoque_venda" _
                                                           & " FROM gw_compras_solicitacao" _
                                                           & " WHERE excluido = 0 AND finalizado = 1 " _
                                                           & " AND idloja = '" & idloja & "' AND numero_solicitacao = '" & _numero_solicitacao & "'")

            If dtt_solicitacao.Rows.Count > 0 Then
                For vRow = 0 To dtt_solicitacao.Rows.Count - 1
                    ' Previous stock follows the unit choice. For example, with und_selecionado =
                    ' 1, estoque_compra 2 and estoque_venda 24, the row shows 24 and "Und. Venda";
                    ' with 0 it would show 2 and "Und. Compra".
                    dttProdutoSolicitacao.Rows.Add(dtt_solicitacao.Rows(vRow)("id"), dtt_solicitacao.Rows(vRow)("codigo_produto"), dtt_solicitacao.Rows(vRow)("descricao_produto"),
                                                   IIf(dtt_solicitacao.Rows(vRow)("und_selecionado") = 0, dtt_solicitacao.Rows(vRow)("estoque_compra"), dtt_solicitacao.Rows(vRow)("estoque_venda")),
                                                   dtt_solicitacao.Rows(vRow)("qtd"),
                                                   IIf(dtt_solicitacao.Rows(vRow)("und_selecionado") = 0, "Und. Compra", "Und. Venda"), dtt_solicitacao.Rows(vRow)("und"),
                                                   dtt_solicitacao.Rows(vRow)("setor_estoque"), dtt_solicitacao.Rows(vRow)("observacao"))

                Next
            End If
            dtt_solicitacao = Nothing

            Return dttProdutoSolicitacao

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Carrega um data table com os produtos da solicitação lançadas pelo gestor, caso tenha alguma solicitação com itens 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaListaProdutosSolicitacoesFinalizadas() As Data.DataTable
        ' Same line listing as the method above but without a store filter, so it relies on
        ' request numbers being unique across stores. It also drops the Tipo and observation
        ' columns.
        Try
            Dim dtt_solicitacao As New Data.DataTable()
            Dim dttProdutoSolicitacao As New Data.DataTable

            Dim vRow As Integer

            dttProdutoSolicitacao.Columns.Add("Id", GetType(Double))
            dttProdutoSolicitacao.Columns.Add("Código", GetType(Double))
            dttProdutoSolicitacao.Columns.Add("Descrição", GetType(String))
            dttProdutoSolicitacao.Columns.Add("Qtd. Est. Ant.", GetType(Double))
            dttProdutoSolicitacao.Columns.Add("Qtd. Solicitada", GetType(Double))
            dttProdutoSolicitacao.Columns.Add("Unid.", GetType(String))
            dttProdutoSolicitacao.Columns.Add("Setor de Estoque", GetType(String))

            dtt_solicitacao = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, qtd, und, setor_estoque, und_selecionado, estoque_venda, und_venda, estoque_compra, und_compra, observacao FROM gw_compras_solicitacao WHERE excluido = 0 AND finalizado = 1 " _
                                                            & " AND numero_solicitacao = '" & _numero_solicitacao & "'")

            If dtt_solicitacao.Rows.Count > 0 Then
                For vRow = 0 To dtt_solicitacao.Rows.Count - 1
                    dttProdutoSolicitacao.Rows.Add(dtt_solicitacao.Rows(vRow)("id"), dtt_solicitacao.Rows(vRow)("codigo_produto"), dtt_solicitacao.Rows(vRow)("descricao_produto"),
                                                   IIf(dtt_solicitacao.Rows(vRow)("und_selecionado") = 0, dtt_solicitacao.Rows(vRow)("estoque_compra"), dtt_solicitacao.Rows(vRow)("estoque_venda")),
                                                   dtt_solicitacao.Rows(vRow)("qtd"), dtt_solicitacao.Rows(vRow)("und"), dtt_solicitacao.Rows(vRow)("setor_estoque"))

                Next
            End If
            dtt_solicitacao = Nothing

            Return dttProdutoSolicitacao

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Carrega o numero e a observçao da solicitação da compra da venda.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaInformacoesFormSolicitacao() As Boolean
        ' Loads number, observation and sector from the first live line of the request, with no
        ' store filter. On False the properties are left as they were. The observation is the same
        ' on every line because Gravar rewrites it for the whole request.
        Try
            Dim dtt_solicitacao As New Data.DataTable
            dtt_solicitacao = RealizaConecaoMysqlDataTable("SELECT numero_solicitacao, observacao, setor_estoque FROM gw_compras_solicitacao WHERE excluido = 0 AND numero_solicitacao = '" & _numero_solicitacao & "'")
            If dtt_solicitacao.Rows.Count > 0 Then
                _numero_solicitacao = dtt_solicitacao.Rows(0)("numero_solicitacao")
                _observacao = dtt_solicitacao.Rows(0)("observacao")
                _setor_estoque = dtt_solicitacao.Rows(0)("setor_estoque")
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Pesquisa a solicitação, podendo retornar somente os dados principais ou a inclusao de um produto 
    ''' </summary>
    ''' <param name="vCodigoProduto">
    ''' 0 - Pesquisa apenas os dados principais da solicitação
    ''' Outro valor - Pesquisa com o código do produto informado
    ''' Caso parametro não informado, 0 é utilizado
    ''' </param>
    ''' <returns> Retorna TRUE se a solicitação existir, caso NÃO, retorna FALSE</returns>
    ''' <remarks></remarks>
    Public Function PesquisaSolicitacaoCompras(Optional vCodigoProduto As Double = 0) As Boolean
        ' Loads every line property from the first matching row; without ORDER BY, which line is
        ' first when several match is up to MySQL. Stock snapshots and unit texts are not read and
        ' keep their previous values. A DBNull in any loaded column makes the assignment fail and
        ' the method raise ArgumentException.
        Try
            Dim dtt_solicitacao As New Data.DataTable
            ' Code 0 matches any line of the request; a non-zero code matches only that product's
            ' line.
            If vCodigoProduto = 0 Then
                dtt_solicitacao = RealizaConecaoMysqlDataTable("SELECT id, numero_solicitacao, numero_caixa, idloja, codigo_operador, nome_operador, datahora, data_base, finalizado, codigo_produto, descricao_produto, und, qtd, cotato, codigo_operador_cotato, nome_operador_cotato, datahora_cotato, observacao, numero_cotacao, und_selecionado, setor_estoque FROM gw_compras_solicitacao WHERE excluido = 0 AND numero_solicitacao = '" & _numero_solicitacao & "'")
            Else
                dtt_solicitacao = RealizaConecaoMysqlDataTable("SELECT id, numero_solicitacao, numero_caixa, idloja, codigo_operador, nome_operador, datahora, data_base, finalizado, codigo_produto, descricao_produto, und, qtd, cotato, codigo_operador_cotato, nome_operador_cotato, datahora_cotato, observacao, numero_cotacao, und_selecionado, setor_estoque FROM gw_compras_solicitacao WHERE excluido = 0 AND numero_solicitacao = '" & _numero_solicitacao & "' AND codigo_produto = '" & vCodigoProduto & "'")
            End If

            If dtt_solicitacao.Rows.Count <> 0 Then
                _id = dtt_solicitacao.Rows(0)("id")
                _numero_solicitacao = dtt_solicitacao.Rows(0)("numero_solicitacao")
                _numero_caixa = dtt_solicitacao.Rows(0)("numero_caixa")
                _idloja = dtt_solicitacao.Rows(0)("idloja")
                _codigo_operador = dtt_solicitacao.Rows(0)("codigo_operador")
                _nome_operador = dtt_solicitacao.Rows(0)("nome_operador")
                _datahora = dtt_solicitacao.Rows(0)("datahora")
                _data_base = dtt_solicitacao.Rows(0)("data_base")
                _finalizado = dtt_solicitacao.Rows(0)("finalizado")

                _codigo_produto = dtt_solicitacao.Rows(0)("codigo_produto")
                _descricao_produto = dtt_solicitacao.Rows(0)("descricao_produto")
                _und = dtt_solicitacao.Rows(0)("und")
                _qtd = dtt_solicitacao.Rows(0)("qtd")
                _cotato = dtt_solicitacao.Rows(0)("cotato")
                _codigo_operador_cotato = dtt_solicitacao.Rows(0)("codigo_operador_cotato")
                _nome_operador_cotato = dtt_solicitacao.Rows(0)("nome_operador_cotato")
                _datahora_cotato = dtt_solicitacao.Rows(0)("datahora_cotato")
                _observacao = dtt_solicitacao.Rows(0)("observacao")
                _numero_cotacao = dtt_solicitacao.Rows(0)("numero_cotacao")
                _und_selecionado = dtt_solicitacao.Rows(0)("und_selecionado")
                _setor_estoque = dtt_solicitacao.Rows(0)("setor_estoque")
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Carrega um data table com as produtos desse subgrupo
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ImprimirSolicitacaoComprasItens(vNumeroSolicitacao As Double, vSubgrupo As String) As Data.DataTable
        ' Returns the lines of one request that belong to one product subgroup in the current
        ' store (idloja property), with the shape the print reports use. The "estoque_venda"
        ' column actually holds purchase or sale stock depending on und_selecionado.
        Try
            Dim dttSolicitacao As New Data.DataTable
            Dim dttRetorno As New Data.DataTable
            Dim x_codigo_produto As Double
            Dim x_descricao_produto As String
            Dim x_estoque_venda As Double
            Dim x_qtd As Double
            Dim x_und As String
            Dim Linha_pedido As Integer

            dttRetorno.Columns.Add("codigo_produto", GetType(Double))
            dttRetorno.Columns.Add("descricao_produto", GetType(String))
            dttRetorno.Columns.Add("estoque_venda", GetType(Double))
            dttRetorno.Columns.Add("qtd", GetType(Double))
            dttRetorno.Columns.Add("und", GetType(String))

            ' The subgroup filter sits inside the join condition, so lines of other subgroups, or
            ' with no product in gw_produto, are dropped.
            dttSolicitacao = RealizaConecaoMysqlDataTable("SELECT cs.codigo_produto, cs.descricao_produto, cs.qtd, cs.und, cs.setor_estoque, cs.estoque_venda, cs.und_venda, " _
                               & " cs.estoque_compra, cs.und_compra, cs.und_selecionado FROM gw_compras_solicitacao As cs INNER JOIN gw_produto As p ON (cs.codigo_produto = p.codigo AND p.subgrupo = '" & MySqlHelper.EscapeString(If(vSubgrupo, "")) &
                                   "' AND p.excluido = 0 AND p.idloja = '" & _idloja & "') WHERE cs.excluido = 0 AND cs.idloja = '" & _idloja & "' AND cs.numero_solicitacao = '" & vNumeroSolicitacao & "'")

            If dttSolicitacao.Rows.Count > 0 Then
                For Linha_pedido = 0 To dttSolicitacao.Rows.Count - 1
                    x_codigo_produto = dttSolicitacao.Rows(Linha_pedido)("codigo_produto")
                    x_descricao_produto = dttSolicitacao.Rows(Linha_pedido)("descricao_produto")
                    ' Same unit rule as the listings: 0 takes estoque_compra, anything else
                    ' estoque_venda. IIf evaluates both stock columns.
                    x_estoque_venda = IIf(dttSolicitacao.Rows(Linha_pedido)("und_selecionado") = 0, dttSolicitacao.Rows(Linha_pedido)("estoque_compra"), dttSolicitacao.Rows(Linha_pedido)("estoque_venda"))
                    x_qtd = dttSolicitacao.Rows(Linha_pedido)("qtd")
                    x_und = dttSolicitacao.Rows(Linha_pedido)("und")

                    dttRetorno.Rows.Add(x_codigo_produto, x_descricao_produto, x_estoque_venda, x_qtd, x_und)
                Next
            End If

            Return dttRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns one row per subgroup for the given request and store, with the store id repeated on
    ''' each row as text beside the number and subgroup. Unlike the instance methods, the store
    ''' comes from the argument.
    ''' </summary>
    Public Function ImprimirSolicitacaoComprasGrupo(vNumeroSolicitacao As Double, vIdLoja As Double) As Data.DataTable
        Try
            Dim dttSolicitacao As New Data.DataTable
            Dim dttRetorno As New Data.DataTable
            Dim x_numero_solicitacao As Double
            Dim x_subGrupo As String
            Dim Linha_pedido As Integer

            dttRetorno.Columns.Add("numero_solicitacao", GetType(String))
            dttRetorno.Columns.Add("subGrupo", GetType(String))
            dttRetorno.Columns.Add("idLoja", GetType(String))

            dttSolicitacao = RealizaConecaoMysqlDataTable("SELECT cs.numero_solicitacao, p.subgrupo " _
                               & " FROM gw_compras_solicitacao As cs INNER JOIN gw_produto As p ON (cs.codigo_produto = p.codigo AND p.excluido = 0 AND p.idloja = '" & vIdLoja &
                                   "') WHERE cs.excluido = 0 AND cs.idloja = '" & vIdLoja & "' AND cs.numero_solicitacao = '" & vNumeroSolicitacao & "' GROUP BY p.subgrupo ORDER BY p.subgrupo ASC")

            If dttSolicitacao.Rows.Count > 0 Then
                For Linha_pedido = 0 To dttSolicitacao.Rows.Count - 1
                    ' The number is read as a Double and stored in a String column, so 15 becomes
                    ' "15".
                    x_numero_solicitacao = dttSolicitacao.Rows(Linha_pedido)("numero_solicitacao")
                    x_subGrupo = dttSolicitacao.Rows(Linha_pedido)("subGrupo")

                    dttRetorno.Rows.Add(x_numero_solicitacao, x_subGrupo, vIdLoja)
                Next
            End If

            Return dttRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the current store's pending requests (finalizado = 0), one row per number, with date
    ''' and operator from one line of each.
    ''' </summary>
    Public Function CarregaListaSolicitacoesPendentes() As Data.DataTable
        Try
            Dim dttSolicitacao As New Data.DataTable
            Dim dttRetorno As New Data.DataTable

            Dim vRow As Integer

            dttRetorno.Columns.Add("Nº de Solicitação", GetType(Double))
            dttRetorno.Columns.Add("Data", GetType(Date))
            dttRetorno.Columns.Add("Operador", GetType(String))
            dttRetorno.Columns.Add("Setor de Estoque", GetType(String))

            dttSolicitacao = RealizaConecaoMysqlDataTable("SELECT id, numero_solicitacao, datahora, nome_operador, setor_estoque FROM gw_compras_solicitacao WHERE excluido = 0 " _
                                                          & " AND idloja ='" & idloja & "' AND finalizado = 0 GROUP BY numero_solicitacao ORDER BY id")

            If dttSolicitacao.Rows.Count > 0 Then
                For vRow = 0 To dttSolicitacao.Rows.Count - 1
                    dttRetorno.Rows.Add(dttSolicitacao.Rows(vRow)("numero_solicitacao"), FormatDateTime(dttSolicitacao.Rows(vRow)("datahora"), vbGeneralDate), dttSolicitacao.Rows(vRow)("nome_operador"), dttSolicitacao.Rows(vRow)("setor_estoque"))

                Next
            End If
            dttSolicitacao = Nothing

            Return dttRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Lists the lines of one pending request in the current store. It returns no Tipo column,
    ''' unlike CarregaListaProdutosSolicitacao.
    ''' </summary>
    Public Function CarregaListaProdutoSolicitacaoPendente() As Data.DataTable
        Try
            Dim dttSolicitacao As New Data.DataTable
            Dim dttRetorno As New Data.DataTable

            Dim vRow As Integer

            dttRetorno.Columns.Add("Id", GetType(Double))
            dttRetorno.Columns.Add("Código", GetType(Double))
            dttRetorno.Columns.Add("Descrição", GetType(String))
            dttRetorno.Columns.Add("Qtd. Solicitada", GetType(Double))
            dttRetorno.Columns.Add("Unid.", GetType(String))
            dttRetorno.Columns.Add("Setor de Estoque", GetType(String))

            dttSolicitacao = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, qtd, und, setor_estoque FROM gw_compras_solicitacao WHERE excluido = 0 AND idloja ='" & _idloja & "' AND finalizado = 0 and numero_solicitacao = '" & _numero_solicitacao & "'")

            If dttSolicitacao.Rows.Count > 0 Then
                For vRow = 0 To dttSolicitacao.Rows.Count - 1
                    dttRetorno.Rows.Add(dttSolicitacao.Rows(vRow)("id"), dttSolicitacao.Rows(vRow)("codigo_produto"), dttSolicitacao.Rows(vRow)("descricao_produto"), dttSolicitacao.Rows(vRow)("qtd"),
                        dttSolicitacao.Rows(vRow)("und"), dttSolicitacao.Rows(vRow)("setor_estoque"))
                Next
            End If
            dttSolicitacao = Nothing

            Return dttRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the lines of one pending request with the column names GravarFavoritos reads:
    ''' "Código", "Descrição", "Qtd. Solicitada", "Tipo", "Unid." and "Setor de Estoque". A grid
    ''' bound to this table can therefore be passed straight to GravarFavoritos.
    ''' </summary>
    Public Function CarregaListaProdutosSolicitacao() As Data.DataTable
        Try
            Dim dttSolicitacao As New Data.DataTable
            Dim dttRetorno As New Data.DataTable

            Dim vRow As Integer

            dttRetorno.Columns.Add("Id", GetType(Double))
            dttRetorno.Columns.Add("Código", GetType(Double))
            dttRetorno.Columns.Add("Descrição", GetType(String))
            dttRetorno.Columns.Add("Qtd. Solicitada", GetType(Double))
            dttRetorno.Columns.Add("Unid.", GetType(String))
            dttRetorno.Columns.Add("Tipo", GetType(Integer))
            dttRetorno.Columns.Add("Setor de Estoque", GetType(String))
            dttRetorno.Columns.Add("Observação", GetType(String))

            dttSolicitacao = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, qtd, und, und_selecionado, setor_estoque, observacao FROM gw_compras_solicitacao WHERE excluido = 0 AND idloja ='" & _idloja & "' AND finalizado = 0 and numero_solicitacao = '" & _numero_solicitacao & "'")

            If dttSolicitacao.Rows.Count > 0 Then
                For vRow = 0 To dttSolicitacao.Rows.Count - 1
                    dttRetorno.Rows.Add(dttSolicitacao.Rows(vRow)("id"), dttSolicitacao.Rows(vRow)("codigo_produto"), dttSolicitacao.Rows(vRow)("descricao_produto"), dttSolicitacao.Rows(vRow)("qtd"),
                        dttSolicitacao.Rows(vRow)("und"), dttSolicitacao.Rows(vRow)("und_selecionado"), dttSolicitacao.Rows(vRow)("setor_estoque"), dttSolicitacao.Rows(vRow)("observacao"))
                Next
            End If
            dttSolicitacao = Nothing

            Return dttRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Retorna o codigo do estoque que a operadora da caixa logada esta trabalhando 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaCodigoEstoque() As Double
        ' Maps the sector description to its gw_setores_estoque id in the current store. When
        ' nothing matches, the function ends without Return and yields 0. Errors are logged
        ' through GravaErroGeral and also yield 0 instead of being rethrown, unlike the other
        ' methods.
        Dim dttEstoque As Data.DataTable


        Try
            dttEstoque = New DataTable
            ' The description is matched exactly after escaping; Nothing is treated as an empty
            ' description.
            dttEstoque = RealizaConecaoMysqlDataTable("SELECT id, descricao FROM gw_setores_estoque WHERE descricao = '" & MySqlHelper.EscapeString(If(_setor_estoque, "")) & "' AND excluido = 0" + " AND idloja = '" & _idloja & "'")
            If dttEstoque.Rows.Count > 0 Then
                Return dttEstoque.Rows(0)("id")
            Else
                dttEstoque = Nothing
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Lists the favorite titles of the current store, one row per title. Id, date, operator and
    ''' sector come from one line of each title.
    ''' </summary>
    Public Function CarregaListaFavoritosSolicitacao() As Data.DataTable
        Try
            Dim dttSolicitacao As New Data.DataTable
            Dim dttRetorno As New Data.DataTable

            Dim vRow As Integer

            dttRetorno.Columns.Add("Id", GetType(Double))
            dttRetorno.Columns.Add("Titulo", GetType(String))
            dttRetorno.Columns.Add("Data", GetType(Date))
            dttRetorno.Columns.Add("Operador", GetType(String))
            dttRetorno.Columns.Add("Setor de Estoque", GetType(String))

            dttSolicitacao = RealizaConecaoMysqlDataTable("SELECT id, titulo, datahora, nome_operador, setor_estoque FROM gw_compras_solicitacao_favorito WHERE excluido = 0" _
                                                          & " AND idloja = '" & _idloja & "' GROUP BY titulo")

            If dttSolicitacao.Rows.Count > 0 Then
                For vRow = 0 To dttSolicitacao.Rows.Count - 1
                    dttRetorno.Rows.Add(dttSolicitacao.Rows(vRow)("id"), dttSolicitacao.Rows(vRow)("titulo"), FormatDateTime(dttSolicitacao.Rows(vRow)("datahora"), vbGeneralDate), dttSolicitacao.Rows(vRow)("nome_operador"), dttSolicitacao.Rows(vRow)("setor_estoque"))

                Next
            End If
            dttSolicitacao = Nothing

            Return dttRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Lists the lines of one favorite title. The "Excluir" column starts as an empty string on
    ''' every row, and "Unidade Selecionada" carries the 0 / non-zero unit choice.
    ''' </summary>
    Public Function CarregaListaProdutosFavoritoSolicitacao() As Data.DataTable
        Try
            Dim dttSolicitacao As New Data.DataTable
            Dim dttRetorno As New Data.DataTable

            Dim vRow As Integer

            dttRetorno.Columns.Add("Id", GetType(Double))
            dttRetorno.Columns.Add("Excluir", GetType(String))
            dttRetorno.Columns.Add("Código", GetType(Double))
            dttRetorno.Columns.Add("Descrição", GetType(String))
            dttRetorno.Columns.Add("Qtd. Solicitada", GetType(Double))
            dttRetorno.Columns.Add("Unid.", GetType(String))
            dttRetorno.Columns.Add("Unidade Selecionada", GetType(Double))
            dttRetorno.Columns.Add("Setor de Estoque", GetType(String))

            dttSolicitacao = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, qtd, und_selecionada, und_produto, setor_estoque" _
                                                          & " FROM gw_compras_solicitacao_favorito" _
                                                          & " WHERE excluido = 0 AND idloja = '" & _idloja & "' AND titulo = '" & MySqlHelper.EscapeString(If(_tituloFavorito, "")) & "'")

            If dttSolicitacao.Rows.Count > 0 Then
                For vRow = 0 To dttSolicitacao.Rows.Count - 1
                    dttRetorno.Rows.Add(dttSolicitacao.Rows(vRow)("id"), "", dttSolicitacao.Rows(vRow)("codigo_produto"), dttSolicitacao.Rows(vRow)("descricao_produto"),
                                        dttSolicitacao.Rows(vRow)("qtd"), dttSolicitacao.Rows(vRow)("und_produto"), dttSolicitacao.Rows(vRow)("und_selecionada"), dttSolicitacao.Rows(vRow)("setor_estoque"))
                Next
            End If
            dttSolicitacao = Nothing

            Return dttRetorno

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when any live line of the store and number is finalized. FinalizaSolicitacao and
    ''' RetornarSolicitacaçãoRealizadas switch all lines together, so the lines normally agree.
    ''' </summary>
    Public Function VerificaSolicitacaoFinalizada() As Boolean
        Try
            Dim dtt_solicitacao As New Data.DataTable

            dtt_solicitacao = RealizaConecaoMysqlDataTable("select finalizado from gw_compras_solicitacao where excluido = 0 AND idloja = '" & _idloja & "' and numero_solicitacao = '" & _numero_solicitacao & "' and finalizado = 1")
            If dtt_solicitacao.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Writes one product line and returns the request number, taking a new one first when the
    ''' number is 0. A live line for the same product is soft-deleted and replaced by a new row,
    ''' which keeps one live line per product. The new row is inserted bare, found again by id and
    ''' then filled in full. Finally the observation is written to every line of the request. On
    ''' failure to find the new row it shows a message box and returns 0.
    ''' </summary>
    Public Function Gravar() As Double
        Dim dttX As New Data.DataTable

        Try
            ' For a Double, IsNumeric is always true, so only the zero test matters. For example,
            ' with 0 and a table maximum of 41 the line is written as request 42.
            If Not IsNumeric(_numero_solicitacao) Or _numero_solicitacao = 0 Then
                _numero_solicitacao = GeraNumeroSolicitacaoCompras()
            End If

            'Grava a caixa com o número de solicitação informada 
            dttX = RealizaConecaoMysqlDataTable("SELECT id FROM gw_compras_solicitacao WHERE excluido = 0 AND idloja = '" & idloja & "'AND numero_solicitacao = '" & _numero_solicitacao & "' AND codigo_produto = '" & _codigo_produto & "'")
            ' The earlier line is not updated in place. Its quantity is discarded unless the
            ' caller has already added it into qtd, as CarregaFavorito does.
            If dttX.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_solicitacao SET excluido = 1 WHERE excluido = 0 AND idloja = '" & idloja & "'AND numero_solicitacao = '" & _numero_solicitacao & "' AND codigo_produto = '" & _codigo_produto & "'")
            End If

            ' The insert sets only identity and audit columns; the product details arrive in the
            ' update below, once the new id is known.
            RealizaConecaoMysqlDataTable("INSERT INTO gw_compras_solicitacao (datahora, nome_operador, codigo_operador, idloja, numero_solicitacao, codigo_produto,numero_caixa) " _
                           & "VALUES ('" & ObterDataHoraPadraoMysql() & "', '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', '" & CodigoUsuarioAbertura & "', '" & idloja & "', '" & _numero_solicitacao & "', '" & _codigo_produto & "','" & NumeroCaixa & "')")

            'Carrega o id da solicitação
            dttX = RealizaConecaoMysqlDataTable("SELECT id FROM gw_compras_solicitacao WHERE excluido = 0 AND idloja = '" & idloja & "' AND numero_caixa='" & NumeroCaixa & "' AND numero_solicitacao = '" & _numero_solicitacao & "' ORDER BY id desc limit 0,1")
            ' Takes the highest id for store, cash register and number. That is the row just
            ' inserted, as long as no other row with those three values is inserted in between.
            If dttX.Rows.Count <= 0 Then
                ' The message box is raised from this data class; callers must treat a returned 0
                ' as failure.
                MsgBox("Não foi possível encontrar o id da solicitação na função de gravação de solicitação!", vbCritical + vbOKOnly, "Gw")
                Return 0
            End If

            ' Everything after this point addresses the new row by this id.
            Dim idSolicitacao As Double = dttX.Rows(0)("id")

            ' data_base is set to today's date and is what the date-range report filters on.
            ' Quantity and stock use three decimals, and unit texts are uppercased, trimmed and
            ' stripped of accents.
            RealizaConecaoMysqlDataTable("update gw_compras_solicitacao set codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', data_base = '" & FormataDataMysql(Date.Now.Date) & "', setor_estoque = '" & MySqlHelper.EscapeString(If(_setor_estoque, "")) & "', codigo_produto = '" & _codigo_produto & "', descricao_produto = '" & MySqlHelper.EscapeString(If(_descricao_produto, "")) & "', und = '" & MySqlHelper.EscapeString(If(_und, "")) & "', qtd = '" & FormataMoedaMysql3CasasDecimais(_qtd) & "', und_selecionado = '" & _und_selecionado & "', estoque_venda = '" & FormataMoedaMysql3CasasDecimais(_estoque_venda) & "', und_venda = '" & MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(_und_venda)))) & "', estoque_compra = '" & FormataMoedaMysql3CasasDecimais(_estoque_compra) & "', und_compra = '" & MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(_und_compra)))) & "' where id = '" & idSolicitacao & "'")

            'Grava a observação
            RealizaConecaoMysqlDataTable("update gw_compras_solicitacao set observacao = '" & MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(_observacao)))) & "' where excluido = 0 and idloja = '" & idloja & "' and numero_solicitacao = '" & _numero_solicitacao & "'")

            dttX = Nothing
            ' Returning the number lets callers keep adding lines under it. The observation
            ' written just before covers all lines, so the last Gravar call sets it for the whole
            ' request.
            Return _numero_solicitacao
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Copies every line of a favorite title into the current request through Gravar, once per
    ''' line. The first Gravar call assigns a number if needed, and later iterations reuse it.
    ''' Sector and stock snapshots are not taken from the favorite, so the current property values
    ''' are written. The function returns the request number, or 0 when the title has no lines,
    ''' because it then ends without Return.
    ''' </summary>
    Public Function CarregaFavorito() As Double
        Dim dttFavoritosSolicitacoes As New Data.DataTable
        Dim dttProdutoSolicitacao As New Data.DataTable
        Dim verQtd As Double

        Dim vRow As Integer

        Try
            dttFavoritosSolicitacoes = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, qtd, und_selecionada, und_produto FROM gw_compras_solicitacao_favorito WHERE excluido = 0" _
                                                                    & " AND idloja = '" & _idloja & "' AND titulo = '" & MySqlHelper.EscapeString(If(_tituloFavorito, "")) & "'")

            If dttFavoritosSolicitacoes.Rows.Count > 0 Then
                For vRow = 0 To dttFavoritosSolicitacoes.Rows.Count - 1
                    verQtd = 0
                    _codigo_produto = dttFavoritosSolicitacoes.Rows(vRow)("codigo_produto")
                    _descricao_produto = dttFavoritosSolicitacoes.Rows(vRow)("descricao_produto")
                    _und_selecionado = dttFavoritosSolicitacoes.Rows(vRow)("und_selecionada")
                    _und = dttFavoritosSolicitacoes.Rows(vRow)("und_produto")

                    'Somente para pesquisar a qtd registrada
                    If _numero_solicitacao > 0 Then
                        ' Reads the quantity already on the request for this product so the
                        ' favorite adds to it instead of replacing it.
                        dttProdutoSolicitacao = RealizaConecaoMysqlDataTable("SELECT qtd FROM gw_compras_solicitacao WHERE excluido = 0" _
                                                                          & " AND idloja = '" & _idloja & "' AND numero_solicitacao = '" & _numero_solicitacao & "'" _
                                                                          & " AND codigo_produto = '" & dttFavoritosSolicitacoes.Rows(vRow)("codigo_produto") & "'")
                        If dttProdutoSolicitacao.Rows.Count > 0 Then
                            verQtd = dttProdutoSolicitacao.Rows(0)("qtd")
                        End If
                    End If

                    ' For example, favorite quantity 5 with an existing line of 3 gives 8. Gravar
                    ' then soft-deletes the old line and writes the new one with 8.
                    _qtd = dttFavoritosSolicitacoes.Rows(vRow)("qtd") + verQtd

                    ' Gravar sets the number on the first pass, so the check above sees it from
                    ' the second line on.
                    Gravar()
                Next
                dttFavoritosSolicitacoes = Nothing
                Return _numero_solicitacao
            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Metodo para verificar existencia de titulo favorito igual ao já pesquisado
    ''' </summary>
    ''' <returns>Retorna True se o título já existe</returns>
    ''' <remarks></remarks>
    Public Function VerificaTituloFavorito() As Boolean
        ' True when any live line of the current store already uses this title; titles are
        ' compared after escaping.
        Try
            Dim dttFavoritosSolicitacoes As New Data.DataTable

            dttFavoritosSolicitacoes = RealizaConecaoMysqlDataTable("SELECT titulo FROM gw_compras_solicitacao_favorito WHERE excluido = 0 AND idloja = '" & _idloja & "' AND titulo = '" & MySqlHelper.EscapeString(If(_tituloFavorito, "")) & "'")

            If dttFavoritosSolicitacoes.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Merges the grid's rows into the favorite title, grid row by grid row. A product already in
    ''' the title has its quantity updated: added to the grid quantity when somaQtd is True,
    ''' otherwise rewritten with its current value. Other products are inserted. The function has no
    ''' declared return type and no Return, so it returns Nothing.
    ''' </summary>
    Public Function GravarFavoritos(grdProdutosSolicitacoes As DevExpress.XtraGrid.Views.Grid.GridView, somaQtd As Boolean, Optional gravarMultiEmpresa As Boolean = False)
        Try
            Dim dttFavoritosSolicitacoes As New Data.DataTable
            Dim vVerificaQtd As Double = 0
            Dim dttProduto As New Data.DataTable

            For vRow = 0 To grdProdutosSolicitacoes.RowCount - 1
                ' Reloaded on every grid row, so a line inserted for an earlier row is found when
                ' the same product appears again in the grid.
                dttFavoritosSolicitacoes = RealizaConecaoMysqlDataTable("SELECT id, titulo, codigo_produto, descricao_produto, qtd, und_selecionada, und_produto," _
                                                                        & " setor_estoque, datahora, nome_operador FROM gw_compras_solicitacao_favorito WHERE excluido = 0" _
                                                                        & " AND idloja = '" & _idloja & "' AND titulo = '" & MySqlHelper.EscapeString(If(_tituloFavorito, "")) & "'")

                ' Matches the grid's "Código" value against codigo_produto in the loaded table.
                If dttFavoritosSolicitacoes.Select("codigo_produto = '" & grdProdutosSolicitacoes.GetRowCellValue(vRow, "Código") & "'").Length > 0 Then
                    Dim verExiste() As Data.DataRow = dttFavoritosSolicitacoes.Select("codigo_produto = '" & grdProdutosSolicitacoes.GetRowCellValue(vRow, "Código") & "'")
                    ' Index 4 is qtd in the SELECT column order: id, titulo, codigo_produto,
                    ' descricao_produto, qtd.
                    vVerificaQtd = verExiste(0).ItemArray(4)

                    If somaQtd = True Then 'Esta condição é para somar a qtd e atualizar
                        ' For example, an existing quantity of 5 plus a grid quantity of 2 stores
                        ' 7 on every live line of that product under the title.
                        RealizaConecaoMysql("UPDATE gw_compras_solicitacao_favorito SET qtd = '" & (vVerificaQtd + grdProdutosSolicitacoes.GetRowCellValue(vRow, "Qtd. Solicitada")) & "' WHERE excluido = 0" _
                                                     & " AND idloja = '" & idloja & "' AND Titulo = '" & MySqlHelper.EscapeString(If(_tituloFavorito, "")) & "' AND codigo_produto = '" & grdProdutosSolicitacoes.GetRowCellValue(vRow, "Código") & "'")
                    Else 'Nesta condição atualiza o favorito com a qtd já registrada no favorito
                        RealizaConecaoMysql("UPDATE gw_compras_solicitacao_favorito SET qtd = '" & vVerificaQtd & "' WHERE excluido = 0" _
                                                     & " AND idloja = '" & idloja & "' AND Titulo = '" & MySqlHelper.EscapeString(If(_tituloFavorito, "")) & "' AND codigo_produto = '" & grdProdutosSolicitacoes.GetRowCellValue(vRow, "Código") & "'")
                    End If


                Else
                    ' The grid column names must match those produced by
                    ' CarregaListaProdutosSolicitacao, or GetRowCellValue returns nothing usable
                    ' for the insert.
                    _codigo_produto_favorito = grdProdutosSolicitacoes.GetRowCellValue(vRow, "Código")
                    _descricao_produto_favorito = grdProdutosSolicitacoes.GetRowCellValue(vRow, "Descrição")
                    _qtd_favorito = grdProdutosSolicitacoes.GetRowCellValue(vRow, "Qtd. Solicitada")
                    _und_selecionada_favorito = grdProdutosSolicitacoes.GetRowCellValue(vRow, "Tipo")
                    _und_produto_favorito = grdProdutosSolicitacoes.GetRowCellValue(vRow, "Unid.")
                    ' Assigns the shared sector property, which GravaFavoritosSolicitacao reads
                    ' for the favorite line; the request's sector is therefore replaced by the
                    ' last inserted row's sector.
                    _setor_estoque = grdProdutosSolicitacoes.GetRowCellValue(vRow, "Setor de Estoque")
                    _idloja_favorito = _idloja

                    If gravarMultiEmpresa = True Then
                        ' In multi-store mode the favorite line is inserted only when the product
                        ' lookup returns at least one row.
                        dttProduto = produto.PesquisaProduto(grdProdutosSolicitacoes.GetRowCellValue(vRow, "Código"), False)
                        If dttProduto.Rows.Count > 0 Then
                            GravaFavoritosSolicitacao()
                        End If
                    Else
                        GravaFavoritosSolicitacao()
                    End If

                End If
            Next
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The next purchase request number: one past the highest ever used.
    ''' </summary>
    Private Function GeraNumeroSolicitacaoCompras() As Double
        ' Takes the maximum across every store and every row, deleted ones included, so a number
        ' is never reused. On an empty table COALESCE gives 0 + 1 = 1. The number is only read
        ' here, not reserved; it is taken once Gravar inserts a row with it.
        Return ConsultaMysqlParametros("select coalesce(max(numero_solicitacao),0)+1 as numero from gw_compras_solicitacao").Rows(0)("numero")
    End Function

End Class
