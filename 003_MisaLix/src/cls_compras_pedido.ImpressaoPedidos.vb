' Builds and previews purchase-quote reports from the MySQL quote tables, and reverts or edits
' quote records. Each print method queries gw_compras_cotacao grouped by winning supplier and
' copies values into an in-memory DataTable whose columns match the report fields. It then binds
' that table, sets the report parameters, picks a logo file and opens a ribbon preview. Every
' method reads the class fields _idLojaCadastro and _numero_cotacao, so both must be set before
' any call. Each of the four Sub methods rethrows any failure as an ArgumentException that carries
' only the original message.
Imports System.Threading.Thread
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Partial Public Class cls_compras_pedido

    ''' <summary>
    ''' Previews the finalised, non-pending quote identified by _numero_cotacao, with one report row
    ''' per winning supplier. It makes one query for the suppliers, then two more queries for each
    ''' supplier: one for the minimum delivery value and one for the items.
    ''' </summary>
    Sub imprimirPedidosPendentes()

        Try

            Dim rpt As New relatorio_cotacao_compras_pre_pedido
            Dim rptSubFornecedores As New relatorio_cotacao_compras_pre_pedido_fornecedores


            rpt.DataSource = Nothing

            Dim contCotacao As Double = 0

            Dim dtConsultaItens As New DataTable
            Dim dtCotacao As New DataTable
            Dim dtSoma As New DataTable

            With rpt

                .subReportFornecedorProduto.ReportSource = rptSubFornecedores
                .subReportFornecedorProduto.Visible = True

                Dim ValorUnitario As Double = 0
                Dim TotalProduto As Double = 0
                Dim TotalGeral As Double = 0
                Dim TotQtd As Double = 0

                Dim SomaProduto As Double = 0
                Dim SomaTotalProduto As Double = 0
                Dim SomaTotalQtd As Double = 0


                ' Rows.Add at 103 fills these columns by position, so the column order here must
                ' match the order of the arguments there.
                Dim dt = New DataTable()
                dt.Columns.Add("numero_cotacao", GetType(String))
                dt.Columns.Add("nome_operador", GetType(String))
                ' Added without a type, so this column defaults to String, and the Double supplier
                ' code is stored as text.
                dt.Columns.Add("codigo_fornecedor").ToString()
                dt.Columns.Add("fantasia", GetType(String))
                dt.Columns.Add("minimo_entrega", GetType(Double))
                dt.Columns.Add("forma_pagamento", GetType(String))
                dt.Columns.Add("previsao", GetType(Date))
                dt.Columns.Add("datahora", GetType(Date))

                dt.Columns.Add("SomaTotalQtd", GetType(Double))
                dt.Columns.Add("SomaTotalGeral", GetType(Double))


                Dim dtSub = New DataTable()
                dtSub.Columns.Add("codigo", GetType(Double))
                dtSub.Columns.Add("descricao", GetType(String))
                dtSub.Columns.Add("unitario", GetType(Double))
                dtSub.Columns.Add("qtd", GetType(Double))
                dtSub.Columns.Add("und_compra", GetType(String))
                dtSub.Columns.Add("SomaProduto", GetType(Double))
                dtSub.Columns.Add("SomaTotalProduto", GetType(Decimal))
                dtSub.Columns.Add("SomaTotalQtd", GetType(Decimal))

                ' GROUP BY codigo_vencedor collapses the quote to one row per winning supplier,
                ' with qtd and total summed across that supplier's items.
                dtCotacao = RealizaConecaoMysqlDataTable("SELECT id, codigo_vencedor, numero_cotacao, fantasia_vencedor, datahora, nome_operador, sum(qtd) as qtd, sum(total) as Total, autorizado, data_autorizacao, nome_operador_autorizacao, forma_pagamento, previsao FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND finalizado = 1 AND pendente = 0 AND numero_cotacao = '" & _numero_cotacao & "' AND excluido = 0 AND idloja = '" & EscaparMysql(_idLojaCadastro) & "'GROUP BY codigo_vencedor ORDER BY codigo_vencedor ASC")
                If dtCotacao.Rows.Count > 0 Then
                    For i As Integer = 0 To dtCotacao.Rows.Count - 1

                        Dim Numero_pedido As String = dtCotacao.Rows(i).Item("numero_cotacao")
                        Dim dataHora As Date = dtCotacao.Rows(i).Item("datahora")
                        Dim nome_operador As String = dtCotacao.Rows(i).Item("nome_operador")
                        Dim codigo_vencedor As Double = dtCotacao.Rows(i).Item("codigo_vencedor")
                        Dim fantasia_vencedor As String = dtCotacao.Rows(i).Item("fantasia_vencedor")
                        Dim ValorMinimoEntrega As Double
                        ' ValorMinimoEntrega has no initializer inside the loop. A VB local keeps
                        ' its value between iterations, so a supplier with no gw_fornecedores row
                        ' reuses the previous supplier's value, or 0 on the first pass.
                        dtSoma = RealizaConecaoMysqlDataTable("SELECT minimo_entrega FROM gw_fornecedores WHERE excluido = 0 AND codigo = '" & dtCotacao.Rows(i).Item("codigo_vencedor") & "'")
                        If dtSoma.Rows.Count > 0 Then
                            ValorMinimoEntrega = dtSoma.Rows(0).Item("minimo_entrega")
                        End If
                        Dim FormaPagamento As String = dtCotacao.Rows(i).Item("forma_pagamento")
                        Dim PrevDatahora As String
                        ' When the forecast date falls on the same day as today, the report shows
                        ' today's date with no time part. Any other forecast, past or future, is
                        ' kept. PrevDatahora is a String, so the date becomes text here and is
                        ' converted back when it enters the Date column.
                        If DateDiff(DateInterval.Day, Date.Now.Date, dtCotacao.Rows(i).Item("previsao")) = 0 Then
                            PrevDatahora = Date.Now.Date
                        Else
                            PrevDatahora = dtCotacao.Rows(i).Item("previsao")
                        End If


                        ' Items are filtered by the licence store id and by the class field
                        ' _codigo_fornecedor, not by this iteration's codigo_vencedor.
                        dtConsultaItens = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, numero_cotacao, descricao_produto, qtd, unitario, codigo_fornecedor FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & EscaparMysql(mdllicenca.Idloja) & "' AND finalizado = 1 AND pendente = 0 AND numero_cotacao = '" & EscaparMysql(Numero_pedido) & "' AND codigo_vencedor = '" & _codigo_fornecedor & "'")
                        If dtConsultaItens.Rows.Count > 0 Then
                            For c As Integer = 0 To dtConsultaItens.Rows.Count - 1
                                ' Line value is qtd times unitario. SomaTotalQtd and
                                ' SomaTotalProduto are declared outside the supplier loop and are
                                ' never reset, so each supplier row carries running totals that
                                ' include the earlier suppliers. Example: items 2×5 and 3×4 give 5
                                ' and 22; the next supplier's items are added on top of those.
                                SomaProduto = dtConsultaItens.Rows(c).Item("qtd") * dtConsultaItens.Rows(c).Item("unitario")
                                SomaTotalQtd = SomaTotalQtd + dtConsultaItens.Rows(c).Item("qtd")
                                SomaTotalProduto = SomaTotalProduto + SomaProduto
                            Next
                        End If

                        dt.Rows.Add(Numero_pedido, nome_operador, codigo_vencedor, fantasia_vencedor, ValorMinimoEntrega, FormaPagamento, PrevDatahora, dataHora, SomaTotalQtd, SomaTotalProduto)
                    Next
                End If

                ' The print tool exists here only to turn off its automatic parameter panel.
                ' Together with RequestParameters = False, this opens the preview without
                ' prompting for the parameters set below.
                Dim reportToolx As New ReportPrintTool(rpt)

                .DataSource = dt

                'informando as varivaveis
                .Empresa.Value = mdllicenca.NomeFantasia
                .DataImpressao.Value = Date.Now
                reportToolx.AutoShowParametersPanel = False
                rpt.RequestParameters = False
                rpt.txtVersao.Text = NomeVersaoGw

                ' The store logo is cached as TempImg\<Idloja>.jpg. It is downloaded from the
                ' configured server only when that file is missing, and logo_gestor.png is used
                ' when the download fails. After one successful download, later reports use the
                ' cached file and do not refresh it.
                If IO.File.Exists(Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg") = False Then
                    If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & mdllicenca.Idloja & ".jpg", "\" & mdllicenca.Idloja & ".jpg", Application.StartupPath & "\TempImg") = True Then
                        .picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg"
                    Else
                        .picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                    End If
                Else
                    .picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg"
                End If

                'mostrar o relatório
                rpt.ShowRibbonPreviewDialog()

            End With

        Catch ex As Exception
            ' Wrapping the exception keeps only the message text; the original exception type and
            ' stack trace do not reach the caller.
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Previews the generated order for _numero_cotacao, with one row per winning supplier.
    ''' Separacao changes where the authorising operator comes from and is copied into every row so
    ''' the report can react to it. Columns that the query does not aggregate take their values from
    ''' a single row of each supplier group, so the product fields describe one item per supplier.
    ''' </summary>
    Sub ImprimirRelatorioFinalizacaoCotacao(Optional Separacao As Boolean = False)

        Try

            Dim rpt As New relatorio_cotacao_compras_pedido_finalizado
            Dim rptSubPedidos As New relatorio_cotacao_compras_pedido_finalizado_Item

            With rpt

                .subReportPedidoFornecedorItem.ReportSource = rptSubPedidos
                .subReportPedidoFornecedorItem.Visible = True


                Dim dtConsultaItens As New DataTable
                Dim dtFornecedorSepara As New DataTable
                Dim dtPedido As New DataTable
                Dim dtFornecedor As New DataTable

                ' These running totals are held as Strings, converted on each addition, and never
                ' reset between suppliers.
                Dim SomaTotalQtd As String
                Dim SomaTotalGeral As String

                ' Rows.Add at 245 fills these columns by position, so this order must stay in step
                ' with that argument list.
                Dim dt = New DataTable()
                dt.Columns.Add("numero_cotacao", GetType(String))
                dt.Columns.Add("datahora", GetType(Date))
                dt.Columns.Add("nome_operador", GetType(String))
                dt.Columns.Add("Empresa", GetType(String))
                dt.Columns.Add("numero_pedido", GetType(String))
                dt.Columns.Add("minimo_entrega", GetType(Double))
                dt.Columns.Add("forma_pagamento", GetType(String))
                dt.Columns.Add("codigo_fornecedor", GetType(Double))
                dt.Columns.Add("fantasia", GetType(String))
                dt.Columns.Add("razao", GetType(String))
                dt.Columns.Add("email", GetType(String))
                dt.Columns.Add("previsao", GetType(Date))
                dt.Columns.Add("obs_estoque", GetType(String))
                dt.Columns.Add("descricao_produto", GetType(String))
                dt.Columns.Add("ult_preco", GetType(Double))
                dt.Columns.Add("qtd", GetType(Double))
                dt.Columns.Add("und_compra", GetType(String))
                dt.Columns.Add("unitario", GetType(Double))
                dt.Columns.Add("TotalProduto", GetType(Double))
                dt.Columns.Add("nome_operador_autorizacao", GetType(String))

                dt.Columns.Add("SomaTotalQtd", GetType(Double))
                dt.Columns.Add("SomaTotalGeral", GetType(Double))
                dt.Columns.Add("Separacao", GetType(Boolean))

                ' The inner join drops any winning supplier that has no gw_fornecedores row; that
                ' join supplies minimo_entrega. Only rows with pedido_gerado = 1 qualify.
                dtPedido = RealizaConecaoMysqlDataTable("SELECT cc.nome_operador_autorizacao, cc.numero_cotacao, cc.datahora, cc.nome_operador, cc.numero_pedido, f.minimo_entrega, cc.forma_pagamento, cc.codigo_vencedor, cc.fantasia_vencedor, cc.obs_estoque, cc.razao, cc.email, cc.previsao, cc.nome_operador_autorizacao, cc.numero_cotacao_origem, descricao_produto, ult_preco, qtd, und_compra, unitario FROM gw_compras_cotacao as cc inner join gw_fornecedores as f on (cc.codigo_vencedor = f.codigo)  WHERE cc.excluido = 0 AND cc.idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND cc.finalizado = 1 AND cc.pedido_gerado = 1 AND cc.numero_cotacao = '" & _numero_cotacao & "' GROUP BY cc.codigo_vencedor ORDER BY cc.codigo_vencedor ASC")
                If dtPedido.Rows.Count > 0 Then
                    For i As Integer = 0 To dtPedido.Rows.Count - 1

                        Dim Numero_pedido As String = dtPedido.Rows(i).Item("numero_cotacao")

                        Dim dataHora As Date = dtPedido.Rows(i).Item("datahora")
                        Dim nome_operador As String = dtPedido.Rows(i).Item("nome_operador")
                        Dim Empresa As String = mdllicenca.NomeFantasia
                        ' The names are crossed: Numero_pedido carries the quote number into
                        ' column numero_cotacao, and this variable carries numero_pedido into
                        ' column numero_pedido.
                        Dim numero_cotacao As String = dtPedido.Rows(i).Item("numero_pedido")
                        Dim minimo_entrega As Double = dtPedido.Rows(i).Item("minimo_entrega")
                        Dim forma_pagamento As String = dtPedido.Rows(i).Item("forma_pagamento")
                        Dim codigo_fornecedor As Double = dtPedido.Rows(i).Item("codigo_vencedor")

                        Dim fantasia As String = dtPedido.Rows(i).Item("fantasia_vencedor")


                        ' The legal name is read in a separate query and falls back to an empty
                        ' string when the supplier is not found.
                        dtFornecedor = RealizaConecaoMysqlDataTable("SELECT razao FROM gw_fornecedores WHERE excluido = 0 AND codigo = '" & dtPedido.Rows(i).Item("codigo_vencedor") & "'")
                        Dim razao As String
                        If dtFornecedor.Rows.Count > 0 Then
                            razao = dtFornecedor.Rows(0).Item("razao")
                        Else
                            razao = ""
                        End If
                        Dim email As String = dtPedido.Rows(i).Item("email")
                        Dim previsao_entrega As String
                        ' The forecast is kept only when it is at least one day after today.
                        ' Otherwise the report shows today's date, so past and same-day forecasts
                        ' both print as today.
                        If DateDiff(DateInterval.Day, Date.Now.Date, dtPedido.Rows(i).Item("previsao")) > 0 Then
                            previsao_entrega = dtPedido.Rows(i).Item("previsao")
                        Else
                            previsao_entrega = Date.Now.Date
                        End If
                        Dim obs_estoque As String = dtPedido.Rows(i).Item("obs_estoque")

                        Dim datahoraTexto As String = dtPedido.Rows(i).Item("datahora")
                        Dim descricao_produto As String = dtPedido.Rows(i).Item("descricao_produto")

                        Dim ult_preco As String = dtPedido.Rows(i).Item("ult_preco")
                        Dim qtd As String = dtPedido.Rows(i).Item("qtd")
                        Dim und_compra As String = dtPedido.Rows(i).Item("und_compra")
                        Dim unitario As String = dtPedido.Rows(i).Item("unitario")
                        ' Example: qtd "3" and unitario "4.5" give "13.5". The strings are parsed
                        ' with CDbl under the current culture.
                        Dim xSomaProduto As String = CStr(CDbl(qtd) * CDbl(unitario))
                        Dim Sepa As Boolean = Separacao
                        Dim nome_operador_autorizacao As String
                        Dim numero_cotacao_origem As String = dtPedido.Rows(i).Item("nome_operador")
                        ' In separation mode, the authorising operator comes from the first row of
                        ' the origin quote, joined to its supplier rows. If no row matches,
                        ' nome_operador_autorizacao is not assigned in that iteration and keeps
                        ' its value from the previous pass. In both branches forma_pagamento is
                        ' re-read from the same order row.
                        If Separacao = True Then
                            dtFornecedorSepara = RealizaConecaoMysqlDataTable("SELECT cc.nome_operador_autorizacao, ccf.forma_pagamento FROM gw_compras_cotacao as cc INNER JOIN gw_compras_cotacao_fornecedores as ccf on (ccf.codigo_fornecedor = cc.codigo_vencedor) WHERE cc.excluido = 0 AND cc.idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND cc.finalizado = 1 AND cc.numero_cotacao = '" & EscaparMysql(Convert.ToString(dtPedido.Rows(i).Item("numero_cotacao_origem"))) & "'")
                            If dtFornecedorSepara.Rows.Count > 0 Then
                                nome_operador_autorizacao = dtFornecedorSepara.Rows(0).Item("nome_operador_autorizacao")
                                forma_pagamento = dtPedido.Rows(i).Item("forma_pagamento")
                            End If
                        Else
                            nome_operador_autorizacao = dtPedido.Rows(i).Item("nome_operador_autorizacao")
                            forma_pagamento = dtPedido.Rows(i).Item("forma_pagamento")
                        End If


                        SomaTotalQtd = SomaTotalQtd + CDbl(qtd)
                        SomaTotalGeral = SomaTotalGeral + CDbl(xSomaProduto)

                        ' Argument order must match the column order declared from 161 to 184.
                        dt.Rows.Add(Numero_pedido, dataHora, nome_operador, Empresa, numero_cotacao, minimo_entrega, forma_pagamento, codigo_fornecedor, fantasia, razao, email, previsao_entrega, obs_estoque, descricao_produto, ult_preco, qtd, und_compra, unitario, xSomaProduto, nome_operador_autorizacao, SomaTotalQtd, SomaTotalGeral, Sepa)

                    Next
                End If

                Dim reportToolx As New ReportPrintTool(rpt)


                .DataSource = dt

                'informando as varivaveis
                .Empresa.Value = mdllicenca.NomeFantasia
                ' Unlike the pending-order report, this one also receives the company's legal name
                ' as a parameter.
                .RazaoEmpresa.Value = mdllicenca.RazaoSocial

                reportToolx.AutoShowParametersPanel = False
                rpt.RequestParameters = False
                rpt.txtVersao.Text = NomeVersaoGw

                ' Uses the same cache-then-download-then-fallback logo rule as the pending-order
                ' report.
                If IO.File.Exists(Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg") = False Then
                    If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & mdllicenca.Idloja & ".jpg", "\" & mdllicenca.Idloja & ".jpg", Application.StartupPath & "\TempImg") = True Then
                        .picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg"
                    Else
                        .picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                    End If
                Else
                    .picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg"
                End If

                'mostrar o relatório
                rpt.ShowRibbonPreviewDialog()

            End With

        Catch ex As Exception
            ' Only the message survives the rethrow.
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Undoes a generated order. If the current quote was split from another quote
    ''' (numero_cotacao_origem is not 0), it soft-deletes the current quote and restores the origin.
    ''' Otherwise it only clears the pedido_gerado flags on the current quote.
    ''' </summary>
    Sub RetornaCotacaoPedidoRealizado()

        Try

            Dim dtPedidoRealizado As New DataTable

            dtPedidoRealizado = RealizaConecaoMysqlDataTable("SELECT numero_cotacao_origem FROM gw_compras_cotacao WHERE excluido = 0 AND idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 1 AND autorizado = 1 AND numero_cotacao = '" & _numero_cotacao & "' AND numero_cotacao_origem <> 0")

            ' A row with a non-zero origin number marks the current quote as an order derived from
            ' another quote.
            If dtPedidoRealizado.Rows.Count > 0 Then
                'Apagar o pedido criado e voltar os itens que não foram autorizados para a cotação original
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET excluido = 1 WHERE excluido = 0 AND idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 1 AND autorizado = 1 AND numero_cotacao = '" & _numero_cotacao & "'")
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET excluido = 1 WHERE excluido = 0 AND idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 1 AND numero_cotacao = '" & _numero_cotacao & "'")
                Dim numero_cot_origem As Double
                ' Only the first row's origin number is used. The Double is converted to text by
                ' default formatting when it is concatenated into the following statements.
                numero_cot_origem = dtPedidoRealizado.Rows(0).Item("numero_cotacao_origem")
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET excluido = 0 WHERE excluido = 1 AND idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 0 AND autorizado = 1 AND numero_cotacao = '" & numero_cot_origem & "'")
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET excluido = 0 WHERE excluido = 1 AND idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 0 AND numero_cotacao = '" & numero_cot_origem & "'")
                ' Separation rows are matched by quote number only, with no store filter.
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_separacao SET excluido = 1 WHERE excluido = 0 AND numero_cotacao = '" & numero_cot_origem & "'")
            Else
                ' No origin quote exists, so the order rows stay in place and only pedido_gerado
                ' goes back to 0, which lets the quote be turned into an order again.
                Dim Numero_Cotacao_Original As Double = _numero_cotacao
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao SET pedido_gerado = 0 WHERE excluido = 0 AND idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 1 AND autorizado = 1 AND numero_cotacao = '" & Numero_Cotacao_Original & "'")
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET pedido_gerado = 0 WHERE excluido = 0 AND idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND finalizado = 1 AND pedido_gerado = 1 AND numero_cotacao = '" & Numero_Cotacao_Original & "'")
                RealizaConecaoMysqlDataTable("UPDATE gw_compras_separacao SET excluido = 1 WHERE excluido = 0 AND numero_cotacao = '" & Numero_Cotacao_Original & "'")
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string before escaping, so a missing value ends up as an empty SQL
    ''' literal instead of raising an error. Quotes and backslashes are escaped by
    ''' MySqlHelper.EscapeString.
    ''' </summary>
    Private Shared Function EscaparMysql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    ''' <summary>
    ''' Overwrites the product note for one product in every supplier row of the current quote, and
    ''' stamps each of those rows with the current MySQL-format timestamp and the logged-in
    ''' operator.
    ''' </summary>
    Sub AlteraObservacaoProdutoCotacao()
        Try
            ' Single quotes are removed and the text is trimmed before escaping, so the stored
            ' note never contains an apostrophe.
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_cotacao_fornecedores SET obs_produto = '" & EscaparMysql(Trim(Replace(fornecedores.obs_produto, "'", ""))) & "', datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & EscaparMysql(Convert.ToString(CodigoUsuarioAbertura)) & "', nome_operador = '" & EscaparMysql(Convert.ToString(NomeUsuarioAbertura)) & "' WHERE excluido = 0 AND idloja = '" & EscaparMysql(_idLojaCadastro) & "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_produto = '" & EscaparMysql(Convert.ToString(fornecedores.codigo_produto)) & "'")
        Catch ex As Exception
            ' Only the message is kept when the failure is rethrown.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

End Class
