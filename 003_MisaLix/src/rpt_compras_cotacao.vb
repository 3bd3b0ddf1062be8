' Builds, at print time, a purchase quotation report that compares each supplier's unit price per
' product side by side. The BeforePrint handler calls CreateXRTable, which loads the quotation
' through the cotacao object and builds a header table, a detail table and four footer tables in
' code. It also fills one in-memory DataTable whose columns grow by five per supplier. Each detail
' and footer cell comes from CriaCelulaTabela and is bound by name to a column of that DataTable,
' which then becomes the report's DataSource. When the totals are copied in, EhColunaTotais tells
' a per-supplier totals column apart from the other columns.
Imports System.Drawing
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Public Class rpt_compras_cotacao

    ''' <summary>
    ''' Every load in CreateXRTable goes through this object. Its IdLojaCadastro, NumeroCotacao and
    ''' CodigoProduto properties are set before the loads that read them, and CodigoProduto changes
    ''' once per product.
    ''' </summary>
    Dim cotacao As New cls_compras_cotacao
    ''' <summary>
    ''' Chooses the display format of a bound cell. Only VALOR applies a currency format; NENHUM
    ''' leaves the bound text as it is.
    ''' </summary>
    Private Enum FormacacaoCampo
        VALOR
        NENHUM
    End Enum
    ''' <summary>
    ''' Picks which conditional highlight CriaCelulaTabela attaches when a rule is asked for:
    ''' VALOR_UNITARIO for a supplier's price cell, MELHOR_FORNECEDOR for a supplier's total cell.
    ''' </summary>
    Private Enum CampoCalculoTabela
        VALOR_UNITARIO
        MELHOR_FORNECEDOR
    End Enum
    ''' <summary>
    ''' Not wired to an event; CreateXRTable calls it directly. It pins a table to the top-left of
    ''' its band and stretches it over the printable width, which is page width less both margins,
    ''' e.g. 850 - 100 - 100 = 650.
    ''' </summary>
    Private Sub table_BeforePrint(table As XRTable)


        table.LocationF = New PointF(0, 0)
        table.WidthF = PageWidth - Margins.Left - Margins.Right


    End Sub
    ''' <summary>
    ''' Builds one table cell whose text and control name are both textoCelula. When dtDados is
    ''' given, that same text is also the DataTable column the cell's Text binds to, so the cell
    ''' shows data only if a column of exactly that name exists. Without dtDados the text is a fixed
    ''' label. A size of zero or less keeps the default width. Any error is rethrown as a plain
    ''' Exception carrying the same message.
    ''' </summary>
    Private Function CriaCelulaTabela(textoCelula As String, fonteCelula As Font, tamanhoCelula As Integer, Optional alinhamento As DevExpress.XtraPrinting.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomLeft, Optional dtDados As System.Data.DataTable = Nothing, Optional formatacaoCampoCelula As FormacacaoCampo = FormacacaoCampo.NENHUM, Optional ruleCelula As Boolean = False, Optional campoCalculo As CampoCalculoTabela = CampoCalculoTabela.VALOR_UNITARIO, Optional semBorda As Boolean = False, Optional campo4DigitosFormatacao As Boolean = False) As XRTableCell
        Try
            Dim c1 As New XRTableCell
            c1.Text = textoCelula
            c1.Name = textoCelula
            c1.Font = fonteCelula
            If tamanhoCelula > 0 Then
                c1.Width = tamanhoCelula
            End If
            c1.TextAlignment = alinhamento
            If Not IsNothing(dtDados) Then
                Dim b As New XRBinding("Text", dtDados, textoCelula)
                c1.DataBindings.Add(b)
                If Not IsNothing(formatacaoCampoCelula) Then
                    ' VALOR gives currency with two decimals, or with four when
                    ' campo4DigitosFormatacao is set, as the supplier price cells ask. Any other
                    ' value adds no format.
                    Select Case formatacaoCampoCelula
                        Case FormacacaoCampo.VALOR
                            If Not campo4DigitosFormatacao Then
                                c1.DataBindings("Text").FormatString = "{0:c2}"
                            Else
                                c1.DataBindings("Text").FormatString = "{0:c4}"
                            End If

                    End Select
                End If
            End If
            ' Footer filler and label cells pass semBorda, so only the amount cells show a grid.
            If semBorda Then
                c1.Borders = DevExpress.XtraPrinting.BorderSide.None
            End If
            ' The rule compares this cell's own column with another column of the same row, so
            ' textoCelula must be a real column name for the condition to work.
            If ruleCelula Then
                Dim r1 As New FormattingRule()
                Select Case campoCalculo
                    Case CampoCalculoTabela.VALOR_UNITARIO
                        ' Green marks the supplier price that equals the row's unitario, which
                        ' CreateXRTable sets to the winning supplier's price. It applies only when
                        ' the row has a winner name in VENCEDOR. E.g. with prices 10.00 and 9.50
                        ' and 9.50 winning, only the 9.50 cell turns green.
                        r1.Condition = "[" + textoCelula + "] = [unitario] and [VENCEDOR] <> ''"
                        r1.Formatting.BackColor = Color.DarkGreen
                        r1.Formatting.ForeColor = Color.White
                    Case CampoCalculoTabela.MELHOR_FORNECEDOR
                        ' Yellow marks the supplier total that equals melhor. A melhor of zero or
                        ' less switches the rule off, so no total is marked.
                        r1.Condition = "[" + textoCelula + "] = [melhor] and [melhor] > 0"
                        r1.Formatting.BackColor = Color.LightYellow
                        r1.Formatting.ForeColor = Color.Black
                End Select

                c1.FormattingRules.Add(r1)
                Me.FormattingRuleSheet.Add(r1)

            End If

            Return c1
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the whole report in one pass. It loads the quotation, builds the six tables and fills
    ''' orcamento_agrupado row by row. It then sets that table as DataSource and places the tables
    ''' in their bands. The store id and quotation number come from shared settings, so they must be
    ''' set before this runs.
    ''' </summary>
    Public Sub CreateXRTable()
        Try
            Dim orcamento_agrupado, cotacao_fornecedores_agrupado, tabela_layout, produtos_agrupado, totais_cotacao, totais_fornecedor_tabela As New DataTable


            Dim tabelaFornecedores As New XRTable
            Dim rowFornecedores As New XRTableRow

            Dim tabelaSubTotais As New XRTable
            Dim rowSubTotais As New XRTableRow

            Dim tabelaAcrescimo As New XRTable
            Dim rowAcrescimo As New XRTableRow

            Dim tabelaDesconto As New XRTable
            Dim rowDesconto As New XRTableRow

            Dim tabelaTotais As New XRTable
            Dim rowTotais As New XRTableRow

            Dim tabelaPrincipal As New XRTable
            Dim rowPrincipal As New XRTableRow

            'CONFIGURACAO CAMPOS E TABELAS

            'CAMPOS PRINCIPAIS
            Dim arialFornecedores As Font = New Font("Tahoma", 8, FontStyle.Regular)
            Dim arialFornecedoresBold As Font = New Font("Tahoma", 8, FontStyle.Bold)
            Dim larguraLinhaPrincipalCodigo As Integer = 40
            Dim larguraLinhaPrincipalDescricao As Integer = 100
            Dim larguraLinhaPrincipalQtd As Integer = 40
            Dim larguraLinhaPrincipalUnd As Integer = 40
            Dim larguraLinhaPrincipalValorUnitario As Integer = 60
            Dim larguraLinhaPrincipalSubTotal As Integer = 60

            'CAMPOS DO FORNECEDOR VENCEDOR
            Dim larguraTotal As Double = 0
            Dim campoRela1 As Boolean = False
            Dim valorUnitarioMelhorFornecedor As Double = 0

            'CABEÇALHO
            cotacao.IdLojaCadastro = idloja
            cotacao.NumeroCotacao = ConfiguracaoSistema.Compras.NumeroCotacao
            cotacao_fornecedores_agrupado = cotacao.CarregaCotacaoRelatorioAgrupadoPeloCodigoFornecedor(ConfiguracaoSistema.Compras.SomenteVencedorCotacao)

            totais_cotacao = cotacao.CarregaTotalFornecedorAgrupadoRelatorioResumo(ConfiguracaoSistema.Compras.SomenteVencedorCotacao)

            totais_fornecedor_tabela = cotacao.CarregaTotalFornecedorAgrupadoTabelaRelatorio(ConfiguracaoSistema.Compras.SomenteVencedorCotacao)

            lblNumeroCotacao.Text = ConfiguracaoSistema.Compras.NumeroCotacao
            ' The date and operator are read from the first supplier row, so a quotation with no
            ' suppliers throws here.
            lblDataCotacao.Text = cotacao_fornecedores_agrupado.Rows(0)("datahora")
            lblOperadorCotacao.Text = cotacao_fornecedores_agrupado.Rows(0)("nome_operador")
            ' Logo choice: the store's own image in TempImg first, else logo_gestor.png, else
            ' logo_padrao.jpg. If none of them exists, the picture is left unchanged.
            If Not System.IO.File.Exists(Application.StartupPath + "\" + "TempImg" + "\" + idloja + ".jpg") Then
                If System.IO.File.Exists(Application.StartupPath + "\logo_gestor.png") Then
                    pctLogo.ImageUrl = Application.StartupPath + "\logo_gestor.png"
                ElseIf System.IO.File.Exists(Application.StartupPath + "\logo_padrao.jpg") Then
                    pctLogo.ImageUrl = Application.StartupPath + "\logo_padrao.jpg"
                End If
            Else
                pctLogo.ImageUrl = Application.StartupPath + "\" + "TempImg" + "\" + idloja + ".jpg"
            End If
            lblVersao.Text = NomeVersaoGw


            ' Each table is put in init mode before its rows are built. The matching EndInit calls
            ' come near the end, after layout.
            tabelaTotais.HeightF = 22
            tabelaTotais.Borders = DevExpress.XtraPrinting.BorderSide.All
            tabelaTotais.BeginInit()

            tabelaSubTotais.HeightF = 22
            tabelaSubTotais.Borders = DevExpress.XtraPrinting.BorderSide.All
            tabelaSubTotais.BeginInit()

            tabelaAcrescimo.HeightF = 22
            tabelaAcrescimo.Borders = DevExpress.XtraPrinting.BorderSide.All
            tabelaAcrescimo.BeginInit()

            tabelaDesconto.HeightF = 22
            tabelaDesconto.Borders = DevExpress.XtraPrinting.BorderSide.All
            tabelaDesconto.BeginInit()

            tabelaPrincipal.HeightF = 22
            tabelaPrincipal.Borders = DevExpress.XtraPrinting.BorderSide.All
            tabelaPrincipal.BeginInit()

            tabelaFornecedores.HeightF = 23
            tabelaFornecedores.BeginInit()
            ' Fixed header labels. Their widths match the detail cells below so the columns line
            ' up.
            rowFornecedores.Cells.Add(CriaCelulaTabela("CÓDIGO", arialFornecedores, larguraLinhaPrincipalCodigo))
            rowFornecedores.Cells.Add(CriaCelulaTabela("DESCRIÇÃO", arialFornecedores, larguraLinhaPrincipalDescricao))
            rowFornecedores.Cells.Add(CriaCelulaTabela("QTD", arialFornecedores, larguraLinhaPrincipalQtd))
            rowFornecedores.Cells.Add(CriaCelulaTabela("UND", arialFornecedores, larguraLinhaPrincipalUnd))
            rowFornecedores.Cells.Add(CriaCelulaTabela("ULT.PREÇO", arialFornecedores, larguraLinhaPrincipalValorUnitario))
            tabelaFornecedores.Rows.Add(rowFornecedores)

            'SUB TOTAL
            rowSubTotais.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalCodigo, , , , , , True))
            rowSubTotais.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalDescricao, , , , , , True))
            rowSubTotais.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalQtd, , , , , , True))
            rowSubTotais.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalUnd, , , , , , True))
            rowSubTotais.Cells.Add(CriaCelulaTabela("SUBTOTAL", arialFornecedores, larguraLinhaPrincipalValorUnitario, DevExpress.XtraPrinting.TextAlignment.BottomCenter, , , , , True))
            tabelaSubTotais.Rows.Add(rowSubTotais)

            'ACRESCIMO
            rowAcrescimo.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalCodigo, , , , , , True))
            rowAcrescimo.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalDescricao, , , , , , True))
            rowAcrescimo.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalQtd, , , , , , True))
            rowAcrescimo.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalUnd, , , , , , True))
            rowAcrescimo.Cells.Add(CriaCelulaTabela("ACRÉSCIMO", arialFornecedores, larguraLinhaPrincipalValorUnitario, DevExpress.XtraPrinting.TextAlignment.BottomCenter, , , , , True))
            tabelaAcrescimo.Rows.Add(rowAcrescimo)

            'DESCONTO
            rowDesconto.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalCodigo, , , , , , True))
            rowDesconto.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalDescricao, , , , , , True))
            rowDesconto.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalQtd, , , , , , True))
            rowDesconto.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalUnd, , , , , , True))
            rowDesconto.Cells.Add(CriaCelulaTabela("DESCONTO", arialFornecedores, larguraLinhaPrincipalValorUnitario, DevExpress.XtraPrinting.TextAlignment.BottomCenter, , , , , True))
            tabelaDesconto.Rows.Add(rowDesconto)

            'TOTAL
            rowTotais.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalCodigo, , , , , , True))
            rowTotais.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalDescricao, , , , , , True))
            rowTotais.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalQtd, , , , , , True))
            rowTotais.Cells.Add(CriaCelulaTabela("", arialFornecedores, larguraLinhaPrincipalUnd, , , , , , True))
            rowTotais.Cells.Add(CriaCelulaTabela("TOTAL", arialFornecedores, larguraLinhaPrincipalValorUnitario, DevExpress.XtraPrinting.TextAlignment.BottomCenter, , , , , True))
            tabelaTotais.Rows.Add(rowTotais)


            ' The first ten columns are fixed, so supplier columns start at index 10. The fill
            ' loop further down starts at index 9, which means it begins with melhor. The columns
            ' added per supplier follow in supplier order, with VENCEDOR added last.
            orcamento_agrupado.Columns.Add("CÓDIGO", GetType(System.Double))
            orcamento_agrupado.Columns.Add("DESCRIÇÃO", GetType(System.String))
            orcamento_agrupado.Columns.Add("QTD", GetType(System.Double))
            orcamento_agrupado.Columns.Add("UND", GetType(System.String))
            orcamento_agrupado.Columns.Add("codigo_fornecedor", GetType(System.Double))
            orcamento_agrupado.Columns.Add("fantasia", GetType(System.String))
            orcamento_agrupado.Columns.Add("fantasia_fornecedor_vencedor", GetType(System.String))
            orcamento_agrupado.Columns.Add("unitario", GetType(System.Double))
            orcamento_agrupado.Columns.Add("ULT.PREÇO", GetType(System.Double))
            orcamento_agrupado.Columns.Add("melhor", GetType(System.Double))

            ' Detail cells bind by name to the columns above. The columns codigo_fornecedor,
            ' fantasia, fantasia_fornecedor_vencedor, unitario and melhor get no cell; they only
            ' feed rules and lookups.
            rowPrincipal.Cells.Add(CriaCelulaTabela("CÓDIGO", arialFornecedoresBold, larguraLinhaPrincipalCodigo, , orcamento_agrupado))
            tabelaPrincipal.Rows.Add(rowPrincipal)
            rowPrincipal.Cells.Add(CriaCelulaTabela("DESCRIÇÃO", arialFornecedoresBold, larguraLinhaPrincipalDescricao, , orcamento_agrupado))
            tabelaPrincipal.Rows.Add(rowPrincipal)
            rowPrincipal.Cells.Add(CriaCelulaTabela("QTD", arialFornecedoresBold, larguraLinhaPrincipalQtd, DevExpress.XtraPrinting.TextAlignment.BottomRight, orcamento_agrupado))
            tabelaPrincipal.Rows.Add(rowPrincipal)
            rowPrincipal.Cells.Add(CriaCelulaTabela("UND", arialFornecedoresBold, larguraLinhaPrincipalUnd, , orcamento_agrupado))
            tabelaPrincipal.Rows.Add(rowPrincipal)
            rowPrincipal.Cells.Add(CriaCelulaTabela("ULT.PREÇO", arialFornecedoresBold, larguraLinhaPrincipalValorUnitario, DevExpress.XtraPrinting.TextAlignment.BottomRight, orcamento_agrupado, FormacacaoCampo.VALOR))
            tabelaPrincipal.Rows.Add(rowPrincipal)


            For I = 0 To cotacao_fornecedores_agrupado.Rows.Count - 1
                ' A supplier name is cut to its first 20 characters for its header. Its price column
                ' and its SubTotal/Acrescimo/Desconto/Total columns are named with
                ' cls_compras_cotacao.ColunaFornecedor, as the summary's totals are.
                rowFornecedores.Cells.Add(CriaCelulaTabela(Mid(cotacao_fornecedores_agrupado.Rows(I)("fantasia"), 1, 20), arialFornecedores, larguraLinhaPrincipalSubTotal))
                tabelaFornecedores.Rows.Add(rowFornecedores)

                orcamento_agrupado.Columns.Add(cls_compras_cotacao.ColunaFornecedor(cotacao_fornecedores_agrupado.Rows(I)), GetType(System.Double))
                orcamento_agrupado.Columns.Add("SubTotal" + cls_compras_cotacao.ColunaFornecedor(cotacao_fornecedores_agrupado.Rows(I)), GetType(System.Double))
                orcamento_agrupado.Columns.Add("Acrescimo" + cls_compras_cotacao.ColunaFornecedor(cotacao_fornecedores_agrupado.Rows(I)), GetType(System.Double))
                orcamento_agrupado.Columns.Add("Desconto" + cls_compras_cotacao.ColunaFornecedor(cotacao_fornecedores_agrupado.Rows(I)), GetType(System.Double))
                orcamento_agrupado.Columns.Add("Total" + cls_compras_cotacao.ColunaFornecedor(cotacao_fornecedores_agrupado.Rows(I)), GetType(System.Double))
                ' The price cell binds to this supplier's column, with four-decimal currency and
                ' the VALOR_UNITARIO rule. The footer cells below use two-decimal currency.
                rowPrincipal.Cells.Add(CriaCelulaTabela(cls_compras_cotacao.ColunaFornecedor(cotacao_fornecedores_agrupado.Rows(I)), arialFornecedoresBold, larguraLinhaPrincipalSubTotal, DevExpress.XtraPrinting.TextAlignment.BottomRight, orcamento_agrupado, FormacacaoCampo.VALOR, True, , , True))
                tabelaPrincipal.Rows.Add(rowPrincipal)


                'SUBTOTAL
                rowSubTotais.Cells.Add(CriaCelulaTabela("SubTotal" + cls_compras_cotacao.ColunaFornecedor(cotacao_fornecedores_agrupado.Rows(I)), arialFornecedoresBold, larguraLinhaPrincipalSubTotal, DevExpress.XtraPrinting.TextAlignment.BottomRight, orcamento_agrupado, FormacacaoCampo.VALOR))
                tabelaSubTotais.Rows.Add(rowSubTotais)

                'ACRESCIMO
                rowAcrescimo.Cells.Add(CriaCelulaTabela("Acrescimo" + cls_compras_cotacao.ColunaFornecedor(cotacao_fornecedores_agrupado.Rows(I)), arialFornecedoresBold, larguraLinhaPrincipalSubTotal, DevExpress.XtraPrinting.TextAlignment.BottomRight, orcamento_agrupado, FormacacaoCampo.VALOR))
                tabelaAcrescimo.Rows.Add(rowAcrescimo)

                'DESCONTO
                rowDesconto.Cells.Add(CriaCelulaTabela("Desconto" + cls_compras_cotacao.ColunaFornecedor(cotacao_fornecedores_agrupado.Rows(I)), arialFornecedoresBold, larguraLinhaPrincipalSubTotal, DevExpress.XtraPrinting.TextAlignment.BottomRight, orcamento_agrupado, FormacacaoCampo.VALOR))
                tabelaDesconto.Rows.Add(rowDesconto)

                'TOTAL
                rowTotais.Cells.Add(CriaCelulaTabela("Total" + cls_compras_cotacao.ColunaFornecedor(cotacao_fornecedores_agrupado.Rows(I)), arialFornecedoresBold, larguraLinhaPrincipalSubTotal, DevExpress.XtraPrinting.TextAlignment.BottomRight, orcamento_agrupado, FormacacaoCampo.VALOR, True, CampoCalculoTabela.MELHOR_FORNECEDOR))
                tabelaTotais.Rows.Add(rowTotais)
            Next I

            ' VENCEDOR is added after every supplier column and keeps the default width. The
            ' header and footer rows get matching cells here so every table keeps the same column
            ' count.
            orcamento_agrupado.Columns.Add("VENCEDOR", GetType(System.String))
            rowPrincipal.Cells.Add(CriaCelulaTabela("VENCEDOR", arialFornecedoresBold, 0, , orcamento_agrupado))
            tabelaPrincipal.Rows.Add(rowPrincipal)
            rowFornecedores.Cells.Add(CriaCelulaTabela("VENCEDOR", arialFornecedores, 0))
            tabelaFornecedores.Rows.Add(rowFornecedores)
            rowSubTotais.Cells.Add(CriaCelulaTabela("", arialFornecedores, 0, , , , , , True))
            tabelaSubTotais.Rows.Add(rowSubTotais)
            rowAcrescimo.Cells.Add(CriaCelulaTabela("", arialFornecedores, 0, , , , , , True))
            tabelaAcrescimo.Rows.Add(rowAcrescimo)
            rowDesconto.Cells.Add(CriaCelulaTabela("", arialFornecedores, 0, , , , , , True))
            tabelaDesconto.Rows.Add(rowDesconto)
            rowTotais.Cells.Add(CriaCelulaTabela("", arialFornecedores, 0, , , , , , True))
            tabelaTotais.Rows.Add(rowTotais)

            'PREENCHE OS PRODUTOS
            produtos_agrupado = cotacao.CarregaCotacaoRelatorioAgrupadoPeloCodigoProduto(ConfiguracaoSistema.Compras.SomenteVencedorCotacao)
            For I = 0 To produtos_agrupado.Rows.Count - 1
                ' CodigoProduto must be set before the per-product load, which reads it.
                cotacao.CodigoProduto = produtos_agrupado.Rows(I)("codigo_produto")
                tabela_layout = cotacao.CarregaCotacaoRelatorioProdutoSelecionado(ConfiguracaoSistema.Compras.SomenteVencedorCotacao)
                ' Reset for each product so a winner price never carries over to the next product.
                valorUnitarioMelhorFornecedor = 0
                For j As Integer = 0 To tabela_layout.Rows.Count - 1
                    ' QTD is qtd_divisao when it is above zero, else qtd. With qtd_divisao 5 and
                    ' qtd 12 the quantity is 5; with qtd_divisao 0 it is 12.
                    larguraTotal = IIf(CDbl(tabela_layout.Rows(j)("qtd_divisao")) > 0.0, tabela_layout.Rows(j)("qtd_divisao"), tabela_layout.Rows(j)("qtd"))
                    campoRela1 = False
                    ' Without a split quantity, the code looks for the row already made for this
                    ' product and writes this supplier's price into it. The match compares text:
                    ' the Double CÓDIGO turned into a string against the row's codigo_produto.
                    If CDbl(tabela_layout.Rows(j)("qtd_divisao")) <= 0.0 Then
                        campoRela1 = False
                        For k As Integer = 0 To orcamento_agrupado.Rows.Count - 1
                            If orcamento_agrupado.Rows(k)("CÓDIGO").ToString = tabela_layout.Rows(j)("codigo_produto") Then
                                orcamento_agrupado.Rows(k)(cls_compras_cotacao.ColunaFornecedor(tabela_layout.Rows(j))) = FormataMoedaBrasil4CasasDecimais(tabela_layout.Rows(j)("unitario"))
                                ' A supplier row with a positive codigo_fornecedor_vencedor sets
                                ' the product's winning price and the winner name, cut to 20
                                ' characters.
                                If CDbl(tabela_layout.Rows(j)("codigo_fornecedor_vencedor")) > 0 Then
                                    valorUnitarioMelhorFornecedor = tabela_layout.Rows(j)("unitario")
                                    orcamento_agrupado.Rows(k)("fantasia_fornecedor_vencedor") = Mid(tabela_layout.Rows(j)("fantasia_fornecedor_vencedor"), 1, 20)
                                End If
                                campoRela1 = True
                                Exit For
                            End If
                        Next
                    End If
                    ' A new row is made when the product has no row yet. When qtd_divisao is above
                    ' zero, a new row is made for every supplier row, so split quantities print
                    ' one row per supplier line. The nine values fill the first nine columns in
                    ' order; melhor stays empty until the fill loop below.
                    If campoRela1 = False Then
                        orcamento_agrupado.Rows.Add(
                            tabela_layout.Rows(j)("codigo_produto"),
                         tabela_layout.Rows(j)("descricao_produto"),
                         larguraTotal,
                         tabela_layout.Rows(j)("und_compra"),
                         tabela_layout.Rows(j)("codigo_fornecedor"),
                         tabela_layout.Rows(j)("fantasia"),
                         tabela_layout.Rows(j)("fantasia_fornecedor_vencedor"),
                         FormataMoedaBrasil4CasasDecimais(tabela_layout.Rows(j)("unitario")),
                         tabela_layout.Rows(j)("ult_preco"))
                        orcamento_agrupado.Rows(orcamento_agrupado.Rows.Count - 1)(cls_compras_cotacao.ColunaFornecedor(tabela_layout.Rows(j))) = FormataMoedaBrasil4CasasDecimais(tabela_layout.Rows(j)("unitario"))
                        ' The price from the supplier row that created the line becomes the
                        ' default. It is replaced if a later supplier row is marked as winner.
                        valorUnitarioMelhorFornecedor = tabela_layout.Rows(j)("unitario")
                    End If
                Next
                ' Without a split quantity, every row of the product gets the chosen price in
                ' unitario, which the green rule compares against. E.g. A quotes 10.00 first and B
                ' quotes 9.50 marked winner, so unitario becomes 9.50. With no winner it stays
                ' 10.00.
                If CDbl(produtos_agrupado.Rows(I)("qtd_divisao")) <= 0.0 Then
                    For k As Integer = 0 To orcamento_agrupado.Rows.Count - 1
                        If orcamento_agrupado.Rows(k)("CÓDIGO").ToString = produtos_agrupado.Rows(I)("codigo_produto") Then
                            orcamento_agrupado.Rows(k)("unitario") = valorUnitarioMelhorFornecedor
                        End If
                    Next
                End If
            Next


            'preenchendo o melhor
            For Z = 0 To orcamento_agrupado.Rows.Count - 1
                ' Every row gets the same melhor from the first summary row. The totals columns
                ' are copied from that same row, so the footer cells show one value even though
                ' they are bound per row.
                orcamento_agrupado.Rows(Z)("melhor") = totais_cotacao.Rows(0)("melhor")
                ' Starts at index 9, which is melhor, and runs over all supplier columns and
                ' VENCEDOR.
                For y As Integer = 9 To orcamento_agrupado.Columns.Count - 1
                    ' Each branch matches only the exact prefix plus a supplier's cut name, so a
                    ' supplier price column is never taken as a totals column. totais_cotacao must have a
                    ' column for every name built here, with the same 20-character cut, or the
                    ' lookup throws.
                    If EhColunaTotais(orcamento_agrupado.Columns(y).ToString, "Total", cotacao_fornecedores_agrupado) Then
                        orcamento_agrupado.Rows(Z)(orcamento_agrupado.Columns(y).ToString) = totais_cotacao.Rows(0)(orcamento_agrupado.Columns(y).ToString)
                    End If
                    If EhColunaTotais(orcamento_agrupado.Columns(y).ToString, "Acrescimo", cotacao_fornecedores_agrupado) Then
                        orcamento_agrupado.Rows(Z)(orcamento_agrupado.Columns(y).ToString) = totais_cotacao.Rows(0)(orcamento_agrupado.Columns(y).ToString)
                    End If
                    If EhColunaTotais(orcamento_agrupado.Columns(y).ToString, "Desconto", cotacao_fornecedores_agrupado) Then
                        orcamento_agrupado.Rows(Z)(orcamento_agrupado.Columns(y).ToString) = totais_cotacao.Rows(0)(orcamento_agrupado.Columns(y).ToString)
                    End If
                    If EhColunaTotais(orcamento_agrupado.Columns(y).ToString, "SubTotal", cotacao_fornecedores_agrupado) Then
                        orcamento_agrupado.Rows(Z)(orcamento_agrupado.Columns(y).ToString) = totais_cotacao.Rows(0)(orcamento_agrupado.Columns(y).ToString)
                    End If
                    ' VENCEDOR takes the winner name. Any other column still holding a non-numeric
                    ' value, such as DBNull for a supplier that quoted nothing, gets the text
                    ' "0,00".
                    If orcamento_agrupado.Columns(y).ToString = "VENCEDOR" Then
                        orcamento_agrupado.Rows(Z)("VENCEDOR") = orcamento_agrupado.Rows(Z)("fantasia_fornecedor_vencedor")
                    Else
                        If Not IsNumeric(orcamento_agrupado.Rows(Z)(orcamento_agrupado.Columns(y).ToString)) Then
                            orcamento_agrupado.Rows(Z)(orcamento_agrupado.Columns(y).ToString) = "0,00"
                        End If
                    End If
                Next
            Next

            ' The header and detail tables sit at the top of their bands, at full printable width.
            ' The four footer tables stack at 0, 22, 44 and 66, one table height of 22 apart, also
            ' at full width.
            table_BeforePrint(tabelaFornecedores)
            table_BeforePrint(tabelaPrincipal)

            table_BeforePrint(tabelaSubTotais)
            tabelaAcrescimo.LocationF = New PointF(0, 22)
            tabelaAcrescimo.WidthF = PageWidth - Margins.Left - Margins.Right
            tabelaDesconto.LocationF = New PointF(0, 44)
            tabelaDesconto.WidthF = PageWidth - Margins.Left - Margins.Right
            tabelaTotais.LocationF = New PointF(0, 66)
            tabelaTotais.WidthF = PageWidth - Margins.Left - Margins.Right


            ' Init mode ends only after all rows, cells and sizes are set.
            tabelaPrincipal.EndInit()
            tabelaFornecedores.EndInit()

            tabelaSubTotais.EndInit()
            tabelaAcrescimo.EndInit()
            tabelaDesconto.EndInit()
            tabelaTotais.EndInit()

            ' The Detail band repeats the principal table once per row of orcamento_agrupado.
            Me.DataSource = orcamento_agrupado


            ' Header labels go in the page header, so they repeat on every page. The four totals
            ' tables print once, in the report footer.
            Bands(DevExpress.XtraReports.UI.BandKind.PageHeader).Controls.Add(tabelaFornecedores)
            CType(Bands(DevExpress.XtraReports.UI.BandKind.Detail), DevExpress.XtraReports.UI.DetailBand).Controls.Add(tabelaPrincipal)

            Bands(DevExpress.XtraReports.UI.BandKind.ReportFooter).Controls.Add(tabelaSubTotais)
            Bands(DevExpress.XtraReports.UI.BandKind.ReportFooter).Controls.Add(tabelaAcrescimo)
            Bands(DevExpress.XtraReports.UI.BandKind.ReportFooter).Controls.Add(tabelaDesconto)
            Bands(DevExpress.XtraReports.UI.BandKind.ReportFooter).Controls.Add(tabelaTotais)

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the tables and data each time the report is about to print, using the settings in
    ''' effect at that moment.
    ''' </summary>
    Private Sub rpt_compras_cotacao_BeforePrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles MyBase.BeforePrint
        CreateXRTable()
    End Sub

    ''' <summary>
    ''' Returns True when nomeColuna equals prefixo joined to any supplier's column name. E.g.
    ''' "Total" plus a supplier column named X matches only "TotalX". An empty supplier table gives
    ''' False. Each call walks every supplier row.
    ''' </summary>
    Private Function EhColunaTotais(nomeColuna As String, prefixo As String, fornecedores As DataTable) As Boolean
        For Each linha As DataRow In fornecedores.Rows
            If nomeColuna = prefixo + cls_compras_cotacao.ColunaFornecedor(linha) Then
                Return True
            End If
        Next
        Return False
    End Function
End Class
