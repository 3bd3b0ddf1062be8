' Builds the supplier and product grids for the purchase-quotation email screen and turns one
' supplier's items into an attachment file. The shared FormChamaEmail value picks the mode.
' "COTACAO" reads an open quotation whose number is typed on frm_cotacao_compras. "COTACAO PEDIDO
' FINALIZADO" reads a finalized quotation, numbered by FormChamaEmailCotacaoCompra, whose orders
' were already generated. CarregaFornecedoresCotacao fills the supplier grid and keeps the first
' supplier code in vCodigoFornecedorCarrega. CriaArquivosParaEnvio takes one supplier code and
' returns the path of either an xlsx export or an order report. Both methods show errors in a
' message box and re-enable the form instead of rethrowing.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Partial Public Class frm_email
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills grdControlFornecedoresCotacao with one row per supplier of the current quotation, each
    ''' unticked for sending. When exactly one supplier results, it calls CarregaComboLista for it.
    ''' </summary>
    Private Sub CarregaFornecedoresCotacao()

        Try

            Dim tabelaFornecedores As New DataTable
            Dim Dtr As New DataTable

            ' Stays 0 when FormChamaEmail matches neither mode, and is concatenated into the SQL
            ' as text.
            Dim NumeroCotacao As Double

            ' Clearing the columns and unbinding first means each call starts from an empty column
            ' set before CriaColunaGridGeral adds the five columns again.
            grdViewFornecedoresCotacao.Columns.Clear()
            grdControlFornecedoresCotacao.DataSource = Nothing

            ' "Enviar" is added without a type, so it holds strings; the check editor below maps
            ' "1" and "0", which matches the "0" written into every new row.
            Dtr.Columns.Add("Enviar")
            Dtr.Columns.Add("Id", GetType(Double))
            Dtr.Columns.Add("Fantasia", GetType(String))
            Dtr.Columns.Add("Vendedor", GetType(String))
            Dtr.Columns.Add("Email", GetType(String))


            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, True, "Enviar", DevExpress.Utils.FormatType.Numeric, True, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)

            Dim RepositoryItemCheckEdit3 As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            ' Ticked cells store "1", unticked "0", and an empty string shows as the grayed state.
            RepositoryItemCheckEdit3.ValueChecked = "1"
            RepositoryItemCheckEdit3.ValueUnchecked = "0"
            RepositoryItemCheckEdit3.ValueGrayed = ""

            grdViewFornecedoresCotacao.Columns.Item("Enviar").ColumnEdit = RepositoryItemCheckEdit3

            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "Vendedor", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The vendor combo starts with a single blank item, and the Standard edit style lets
            ' the user type a value that is not in the list.
            Dim box As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
            box.Items.Add("")
            box.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            grdViewFornecedoresCotacao.Columns.Item("Vendedor").ColumnEdit = box

            CriaColunaGridGeral(grdViewFornecedoresCotacao, grdControlFornecedoresCotacao, False, "Email", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)

            If FormChamaEmail = "COTACAO" Then
                ' The textbox text is converted implicitly to Double. Non-numeric text throws here
                ' and goes to the Catch block with an empty grid.
                NumeroCotacao = frm_cotacao_compras.txtNumeroCotacao.Text

            End If

            If FormChamaEmail = "COTACAO PEDIDO FINALIZADO" Then
                NumeroCotacao = FormChamaEmailCotacaoCompra
            End If

            ' Grouping by codigo_vencedor gives one row per winning supplier of a finalized,
            ' authorized quotation with a generated order. The LEFT JOIN keeps quotation rows that
            ' have no matching supplier contact.
            If FormChamaEmail = "COTACAO PEDIDO FINALIZADO" Then
                tabelaFornecedores = RealizaConecaoMysqlDataTable("SELECT cc.codigo_fornecedor, cc.fantasia, cc.codigo_vencedor, cc.fantasia_vencedor," &
                                                        " cc.email as EmailCotacao, cg.nome_contato, cg.email as EmailFornecedor FROM gw_compras_cotacao AS cc" &
                                                        " LEFT JOIN gw_contatos_gerais AS cg on (cc.codigo_fornecedor = cg.codigo_setor AND" &
                                                        " cg.descricao_setor = 'Cadastro Fornecedores' AND cg.excluido = 0 AND cg.idloja = '" & Idloja & "')" &
                                                        " WHERE cc.excluido = 0 AND cc.idloja = '" & Idloja & "' AND cc.finalizado = 1 AND cc.autorizado = 1 and cc.pedido_gerado = 1 AND cc.numero_cotacao = '" & NumeroCotacao & "' " &
                                                        " GROUP BY cc.codigo_vencedor ORDER BY cc.codigo_vencedor")

            End If


            'carrega fornecedores

            If FormChamaEmail = "COTACAO" Then
                ' Grouping by codigo_fornecedor gives one row per supplier. If FormChamaEmail
                ' matches neither mode, tabelaFornecedores stays an empty table and the grid is bound with
                ' no rows.
                tabelaFornecedores = RealizaConecaoMysqlDataTable("SELECT codigo_fornecedor, fantasia, email as EmailCotacao FROM gw_compras_cotacao_fornecedores" &
                                                      " WHERE excluido = 0 AND idloja = '" & Idloja & "' AND finalizado = 0  AND " &
                                                      " numero_cotacao = '" & NumeroCotacao & "' " &
                                                      " GROUP BY codigo_fornecedor ORDER BY codigo_fornecedor")


            End If


            ' An empty result skips the loop, so the grid is bound to a table with columns but no
            ' rows.
            If tabelaFornecedores.Rows.Count > 0 Then

                For i As Integer = 0 To tabelaFornecedores.Rows.Count - 1

                    If FormChamaEmail = "COTACAO" Then
                        ' Open-quotation mode lists the invited suppliers, with Vendedor and Email
                        ' left blank for the user to fill in.
                        Dtr.Rows.Add("0", tabelaFornecedores.Rows(i).Item("codigo_fornecedor"), tabelaFornecedores.Rows(i).Item("fantasia"), "", "")

                        If i = 0 Then
                            ' Only the first row's code is kept, and it is used only when the grid
                            ' ends up with a single row.
                            vCodigoFornecedorCarrega = tabelaFornecedores.Rows(i).Item("codigo_fornecedor")
                        End If
                    Else
                        ' Finalized mode shows the winner's code and name, so Id holds
                        ' codigo_vencedor here.
                        Dtr.Rows.Add("0", tabelaFornecedores.Rows(i).Item("codigo_vencedor"), tabelaFornecedores.Rows(i).Item("fantasia_vencedor"), "", "")
                        If i = 0 Then
                            vCodigoFornecedorCarrega = tabelaFornecedores.Rows(i).Item("codigo_vencedor")
                        End If
                    End If

                Next


            End If

            grdControlFornecedoresCotacao.DataSource = Dtr

            ' With zero or several suppliers nothing is preselected, and the user must pick one.
            ' With zero rows, vCodigoFornecedorCarrega keeps whatever value it had before but is
            ' not used.
            If grdViewFornecedoresCotacao.RowCount = 1 Then
                CarregaComboLista(vCodigoFornecedorCarrega)
            End If

            grdViewFornecedoresCotacao.BestFitColumns()

            ' These fixed widths are set after BestFitColumns, so they replace the fitted widths
            ' for these three columns. Id and Email keep their fitted widths.
            grdViewFornecedoresCotacao.Columns.Item("Enviar").Width = 50
            grdViewFornecedoresCotacao.Columns.Item("Fantasia").Width = 300
            grdViewFornecedoresCotacao.Columns.Item("Vendedor").Width = 200

            tabelaFornecedores = Nothing


        Catch ex As Exception
            ' Err.Description carries the text of the caught exception. The method then returns
            ' normally, leaving the grid in whatever state it reached.
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" + vbCrLf + Err.Description + vbCrLf + ".", MsgBoxStyle.Critical, "Gw")

            ' Keeps the form usable after a failure.
            Me.Enabled = True

        End Try

    End Sub

    ''' <summary>
    ''' Loads the products quoted to CodigoFornecedor into grdViewCotacaoFornecedorEnvio and
    ''' produces a file from them. Returns the file path, or Nothing when an error is caught or
    ''' FormChamaEmail matches neither mode.
    ''' </summary>
    Public Function CriaArquivosParaEnvio(CodigoFornecedor As Double, Descricao As String) As String

        Dim vNomeArquivoCotacao As String

        Try

            Dim tabelaProdutos As New DataTable
            Dim Dtr As New DataTable

            ' Receives numero_pedido from each product row and stays 0 when there are none.
            Dim vNumeroPedidoProgressivo As Double


            ' Columns are rebuilt on every call, so the grid layout always matches the nine Dtr
            ' columns below.
            grdViewCotacaoFornecedorEnvio.Columns.Clear()

            CriaColunaGridGeral(grdViewCotacaoFornecedorEnvio, grdControlCotacaoFornecedorEnvio, False, "Nº da Cotação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacaoFornecedorEnvio, grdControlCotacaoFornecedorEnvio, False, "Código Fornecedor", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacaoFornecedorEnvio, grdControlCotacaoFornecedorEnvio, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacaoFornecedorEnvio, grdControlCotacaoFornecedorEnvio, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacaoFornecedorEnvio, grdControlCotacaoFornecedorEnvio, False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacaoFornecedorEnvio, grdControlCotacaoFornecedorEnvio, False, "Und.", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacaoFornecedorEnvio, grdControlCotacaoFornecedorEnvio, False, "Obs. Prod.", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, True, True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacaoFornecedorEnvio, grdControlCotacaoFornecedorEnvio, False, "Valor Unitário", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCotacaoFornecedorEnvio, grdControlCotacaoFornecedorEnvio, False, "Observação", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, 1, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' Names must equal the column field names created above, and their order must match
            ' the positional Rows.Add calls below.
            Dtr.Columns.Add("Nº da Cotação", GetType(Double))
            Dtr.Columns.Add("Código Fornecedor", GetType(Double))
            Dtr.Columns.Add("Código", GetType(Double))
            Dtr.Columns.Add("Descrição", GetType(String))
            Dtr.Columns.Add("Qtd. Compra", GetType(Double))
            Dtr.Columns.Add("Und.", GetType(String))
            Dtr.Columns.Add("Obs. Prod.", GetType(String))
            Dtr.Columns.Add("Valor Unitário", GetType(Double))
            Dtr.Columns.Add("Observação", GetType(String))


            'trás produtos da cotacao com o fornecedor escolhido
            If FormChamaEmail = "COTACAO" Then
                ' Only products also listed in gw_compras_cotacao_fornecedores for this supplier
                ' are returned. The typed quotation number has backslashes and single quotes
                ' doubled before it is placed inside the quoted SQL literal.
                tabelaProdutos = RealizaConecaoMysqlDataTable("SELECT cc.numero_cotacao, cc.codigo_produto, cc.descricao_produto, cc.qtd, cc.und_compra, cc.obs_produto, cc.numero_pedido, cf.observacao_fornecedor FROM gw_compras_cotacao As cc " &
                                                    " INNER JOIN gw_compras_cotacao_fornecedores As cf On (cf.excluido = 0 AND cf.codigo_fornecedor = '" & CodigoFornecedor & "' AND cf.idloja = '" & Idloja & "' AND cf.numero_cotacao = '" & frm_cotacao_compras.txtNumeroCotacao.Text.Replace("\", "\\").Replace("'", "''") & "' AND cc.codigo_produto = cf.codigo_produto) WHERE cc.excluido = 0 AND cc.finalizado = 0 AND cc.autorizado = 0 AND cc.pendente = 0 AND cc.idloja = '" & Idloja & "' AND cc.numero_cotacao = '" & frm_cotacao_compras.txtNumeroCotacao.Text.Replace("\", "\\").Replace("'", "''") & "'")
            End If

            If FormChamaEmail = "COTACAO PEDIDO FINALIZADO" Then
                ' Finalized mode filters the quotation table directly by codigo_fornecedor instead
                ' of joining the supplier table.
                tabelaProdutos = RealizaConecaoMysqlDataTable("SELECT numero_cotacao, codigo_produto, descricao_produto, qtd," &
                                                        " und_compra, obs_produto,numero_pedido FROM gw_compras_cotacao WHERE excluido = 0 AND finalizado = 1 AND pendente = 0" &
                                                        " AND idloja = '" & Idloja & "' AND pedido_gerado = 1 AND numero_cotacao = '" & FormChamaEmailCotacaoCompra & "' and codigo_fornecedor = '" & CodigoFornecedor & "'")


            End If

            If tabelaProdutos.Rows.Count > 0 Then

                For i As Integer = 0 To tabelaProdutos.Rows.Count - 1

                    If FormChamaEmail = "COTACAO" Then
                        ' Unit price is written as 0 so the exported sheet has an empty price
                        ' column for the supplier to fill in. Observação comes from the
                        ' supplier-specific note.
                        Dtr.Rows.Add(tabelaProdutos.Rows(i).Item("numero_cotacao"), CodigoFornecedor, tabelaProdutos.Rows(i).Item("codigo_produto"), tabelaProdutos.Rows(i).Item("descricao_produto"), tabelaProdutos.Rows(i).Item("qtd"), tabelaProdutos.Rows(i).Item("und_compra"), tabelaProdutos.Rows(i).Item("obs_produto"), 0, tabelaProdutos.Rows(i).Item("observacao_fornecedor"))
                    ElseIf FormChamaEmail = "COTACAO PEDIDO FINALIZADO" Then
                        ' Only eight values are passed, so Observação is left as DBNull for
                        ' finalized quotations.
                        Dtr.Rows.Add(tabelaProdutos.Rows(i).Item("numero_cotacao"), CodigoFornecedor, tabelaProdutos.Rows(i).Item("codigo_produto"), tabelaProdutos.Rows(i).Item("descricao_produto"), tabelaProdutos.Rows(i).Item("qtd"), tabelaProdutos.Rows(i).Item("und_compra"), tabelaProdutos.Rows(i).Item("obs_produto"), 0)
                    End If


                    ' Each iteration overwrites the value, so the last product row's order number
                    ' is the one passed to the report. A DBNull here would throw and land in
                    ' Catch.
                    vNumeroPedidoProgressivo = tabelaProdutos.Rows(i).Item("numero_pedido")

                Next


            End If

            grdControlCotacaoFornecedorEnvio.DataSource = Dtr

            grdViewCotacaoFornecedorEnvio.BestFitColumns()
            ' Turning auto width off keeps the best-fit widths instead of squeezing every column
            ' into the grid's width, and the export then reflects those widths.
            grdViewCotacaoFornecedorEnvio.OptionsView.ColumnAutoWidth = False


            tabelaProdutos = Nothing
            ' Only the local variable is cleared; the grid still holds the table, which the export
            ' below reads.
            Dtr = Nothing

            ' Both modes place their output under the Temp folder next to the executable, so it is
            ' created on demand.
            If Not System.IO.Directory.Exists(Application.StartupPath & "\Temp") Then

                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Temp")

            End If


            If FormChamaEmail = "COTACAO" Then

                ' The name joins Descricao with the current day, month and year and a 24-hour time
                ' to the minute. Two exports for the same Descricao within one minute therefore
                ' produce the same path.
                vNomeArquivoCotacao = Application.StartupPath & "\Temp\Cotacao_Compras_" & Descricao & "_" & Format(Now, "ddMMyyyy_HHmm") & ".xlsx"

                ' The export writes the grid's current rows, so it must run before the DataSource
                ' is cleared below.
                grdViewCotacaoFornecedorEnvio.ExportToXlsx(vNomeArquivoCotacao)

            End If

            If FormChamaEmail = "COTACAO PEDIDO FINALIZADO" Then
                ' ImprimirRelatorioPedido receives the quotation number, the selected option index
                ' from frm_cotacao_compras and the order number taken from the last product row.
                ' The returned path is read from caminhoPedidoRealizado only after that call.
                ImprimirRelatorioPedido(FormChamaEmailCotacaoCompra, frm_cotacao_compras.rdgOpcaoLancamento.SelectedIndex, vNumeroPedidoProgressivo)
                vNomeArquivoCotacao = caminhoPedidoRealizado
            End If

            ' Unbinding after the export leaves the grid empty until the next call.
            grdControlCotacaoFornecedorEnvio.DataSource = Nothing

            Return vNomeArquivoCotacao

        Catch ex As Exception
            ' After the message the function falls through, so the caller receives Nothing and
            ' must handle a missing path.
            MsgBox("Ocorreu um erro interno no sistema segue sua descrição:" + vbCrLf + Err.Description + vbCrLf + ".", MsgBoxStyle.Critical, "Gw")
            Me.Enabled = True

        End Try

    End Function


End Class
