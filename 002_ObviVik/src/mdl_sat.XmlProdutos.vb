' Builds the item section of a consumer fiscal document for one order, in two forms at once: XML
' text made of <det> blocks, which is returned, and NFe library det objects plus an ICMSTot total,
' which are stored into NFeDoc._NfeNFCe. SetorVenda decides whether items are read from the
' counter, table/card or delivery tables. The same order is read in two passes: a grouped pass for
' products that ProdutoEFracionado does not flag, then an ungrouped pass for flagged ones. A third
' pass may add a synthetic service row. Each item is completed from gw_produto and
' gw_produto_imposto, and its ICMS, PIS and COFINS groups are chosen from code prefixes. The
' function reads the module-level Idloja, ArredondarValor and SatemHomologacao, and sums totals
' across all passes.
Imports System.Security.Cryptography.X509Certificates
Imports NFe.Utils
Imports NFe.Utils.Email
Imports NFe.Utils.Arquivo
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting


Partial Module mdl_sat
    ''' <summary>
    ''' On success it returns the concatenated XML fragment. It returns an empty string when a
    ''' product, its grupo_fiscal or its NFCE tax row is missing. It returns a message when the
    ''' table/card or the tax situation code cannot be resolved, and the exception text on any
    ''' error, so callers can tell these apart only by content. NFeDoc is assigned only when the end
    ''' is reached; every early return leaves it as it was.
    ''' </summary>
    Public Function XmlprodProduto(ByVal NumeroPedido As String, ByVal SetorVenda As String, ByVal ValorServico As String)
        Try
            ' linha accumulates the XML text across every pass; each item appends one complete
            ' <det>...</det> block.
            Dim linha As String = ""
            Dim tabelaitem As New DataTable
            Dim tabela As New DataTable
            Dim tabelaicms As New DataTable
            ' These two flags drive the GoTo-based passes. Both False is the grouped pass.
            ' entraservrec True with servicoIncluido False is the fractional pass. Both True is
            ' the service pass and, after it, the exit to the totals.
            Dim servicoIncluido As Boolean = False
            Dim entraservrec As Boolean = False
            ' contafor numbers the emitted items and is never reset between passes, so nItem stays
            ' sequential across them: three grouped items followed by two fractional ones are
            ' numbered 1 to 5.
            Dim contafor As Integer = 0
            ' Collects the det objects from every pass; it replaces the shared document's infNFe
            ' only after all passes finish.
            Dim informacao As New NFe.Classes.Informacoes.infNFe


            ' Running sums copied into ICMSTot at the end: TotalICMS collects ICMS bases,
            ' TotalBCST collects ICMS amounts, and TotalDespesas collects item totals that become
            ' vNF.
            Dim TotalBCST As Double
            Dim TotalFrete As Double
            Dim TotalICMS As Double
            Dim TotalProduto As Double
            Dim TotalCOFINS As Double
            Dim TotalPIS As Double
            Dim TotalSubtotal As Double
            Dim TotalDesconto As Double
            Dim TotalAcrescimo As Double
            Dim TotalDespesas As Double
            Dim TotalImpostoDeOlho As Double

            Dim tabelaTotal As New NFe.Classes.Informacoes.Total.total

            ' Escapes a value so it can sit inside the single-quoted SQL literals built below;
            ' Nothing and DBNull become an empty literal instead of raising an error.
            Dim textoSql As Func(Of Object, String) = Function(valor) If(valor Is Nothing OrElse IsDBNull(valor), "", MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(valor)))

            ' Entry point of the second pass: after the first loop the code sets entraservrec and
            ' jumps here, so the same sector query runs again in its ungrouped form.
            Repetemais:
            If SetorVenda = "BALCAO" Then
                If entraservrec = False Then
                    ' First pass: one row per product code with quantity, discount, surcharge,
                    ' total and subtotal summed, so repeated sales of a product become one item.
                    ' Columns that are not summed, such as unitario and unidade, come from one row
                    ' of the group.
                    tabelaitem = RealizaConecaoMysqlDinamicaDataTable("select unidade,codigo_produto,descricao_produto,sum(qtd) as qtd,unitario,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(subtotal) as subtotal from gw_balcao_temp where excluido=0 and baixa=0 and numero_pedido='" & textoSql(NumeroPedido) & "' and idloja='" & textoSql(Idloja) & "' group by codigo_produto", 1)
                Else
                    ' Second pass: same filter without grouping, so each stored row becomes its
                    ' own item with its own quantity.
                    tabelaitem = RealizaConecaoMysqlDinamicaDataTable("select unidade,codigo_produto,descricao_produto,(qtd) as qtd,unitario,(desconto) as desconto,(acrescimo) as acrescimo,(total) as total,subtotal from gw_balcao_temp where excluido=0 and baixa=0 and numero_pedido='" & textoSql(NumeroPedido) & "' and idloja='" & textoSql(Idloja) & "'", 1)
                End If
            ElseIf SetorVenda = "MESA" Or SetorVenda = "CARTAO" Then

                Dim tabeladanumero As New DataTable
                Dim tabelamesa As New DataTable
                Dim numeroativo As New DataTable

                Dim stringdenumeros As String = ""
                stringdenumeros = ""

                ' Finds the table or card of the order; only the first matching row is used, and
                ' it is looked up again on each pass.
                tabelamesa = RealizaConecaoMysqlDinamicaDataTable("select mesa from gw_mov_mesas where excluido=0 and baixa=0 and idloja='" & textoSql(Idloja) & "' and numero_pedido='" & textoSql(NumeroPedido) & "' limit 0,1", 1)
                If tabelamesa.Rows.Count > 0 Then
                    ' Checks whether that card belongs to a group; the group number then selects
                    ' every card in the group, in ascending order.
                    numeroativo = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & textoSql(tabelamesa.Rows(0).Item("mesa")) & "' limit 0,1", 1)
                    If numeroativo.Rows.Count > 0 Then
                        tabeladanumero = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & textoSql(numeroativo.Rows(0).Item("Numero")) & "' order by cartao asc", 1)
                        If tabeladanumero.Rows.Count > 0 Then
                            ' Builds a WHERE clause with one condition per card joined by OR. AND
                            ' binds tighter than OR in SQL, so the first, unparenthesised
                            ' condition still stands alone. For cards 12 and 15 the result is
                            ' "excluido=0 ... mesa='12' ... baixa=0 or ( excluido=0 ... mesa='15'
                            ' ... baixa=0)".
                            For i = 0 To tabeladanumero.Rows.Count - 1
                                If stringdenumeros = "" Then
                                    stringdenumeros = " excluido=0 and finalizado=1 and mesa='" & textoSql(tabeladanumero.Rows(i).Item("cartao")) & "' and idloja='" & textoSql(Idloja) & "' and baixa=0"
                                Else
                                    stringdenumeros = stringdenumeros & " or ( excluido=0 and finalizado=1 and mesa='" & textoSql(tabeladanumero.Rows(i).Item("cartao")) & "' and idloja='" & textoSql(Idloja) & "' and baixa=0)"
                                End If
                            Next
                            If entraservrec = False Then
                                ' Items of every card in the group are issued together on one
                                ' document; this filter uses card and store, not NumeroPedido.
                                tabelaitem = RealizaConecaoMysqlDinamicaDataTable("select unidade,codigo_produto,descricao_produto,sum(qtd) as qtd,unitario,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(subtotal) as subtotal from gw_mov_mesas where " & stringdenumeros & " group by codigo_produto", 1)
                            Else
                                tabelaitem = RealizaConecaoMysqlDinamicaDataTable("select unidade,codigo_produto,descricao_produto,(qtd) as qtd,unitario,(desconto) as desconto,(acrescimo) as acrescimo,(total) as total,subtotal from gw_mov_mesas where " & stringdenumeros & "", 1)
                            End If
                        Else
                            ' The group number exists but lists no cards, so items fall back to
                            ' the order-number filter, which, unlike the card filter, does not
                            ' test baixa.
                            If entraservrec = False Then
                                tabelaitem = RealizaConecaoMysqlDinamicaDataTable("select unidade,codigo_produto,descricao_produto,sum(qtd) as qtd,unitario,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(subtotal) as subtotal from gw_mov_mesas where excluido=0 and finalizado=1 and numero_pedido='" & textoSql(NumeroPedido) & "' and idloja='" & textoSql(Idloja) & "' group by codigo_produto", 1)
                            Else
                                tabelaitem = RealizaConecaoMysqlDinamicaDataTable("select unidade,codigo_produto,descricao_produto,(qtd) as qtd,unitario,(desconto) as desconto,(acrescimo) as acrescimo,(total) as total,subtotal from gw_mov_mesas where excluido=0 and finalizado=1 and numero_pedido='" & textoSql(NumeroPedido) & "' and idloja='" & textoSql(Idloja) & "'", 1)
                            End If
                        End If
                    Else
                        ' The card is in no group, so items come from the order number alone.
                        If entraservrec = False Then
                            tabelaitem = RealizaConecaoMysqlDinamicaDataTable("select unidade,codigo_produto,descricao_produto,sum(qtd) as qtd,unitario,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total) as total,sum(subtotal) as subtotal from gw_mov_mesas where excluido=0 and finalizado=1 and numero_pedido='" & textoSql(NumeroPedido) & "' and idloja='" & textoSql(Idloja) & "' group by codigo_produto", 1)
                        Else
                            tabelaitem = RealizaConecaoMysqlDinamicaDataTable("select unidade,codigo_produto,descricao_produto,(qtd) as qtd,unitario,(desconto) as desconto,(acrescimo) as acrescimo,(total) as total,subtotal from gw_mov_mesas where excluido=0 and finalizado=1 and numero_pedido='" & textoSql(NumeroPedido) & "' and idloja='" & textoSql(Idloja) & "'", 1)
                        End If
                    End If
                Else
                    ' Reached when gw_mov_mesas has no open row for the order; this message is
                    ' returned in place of the XML and nothing else is built.
                    Return "NAO FOI ENCONTRADO O NUMERO DA MESA / CARTÃO"
                End If
            ElseIf SetorVenda = "DELIVERY" Then
                If entraservrec = False Then
                    ' Delivery columns are aliased (und_venda, descricao, total_produto) to the
                    ' names the item loop reads, so one loop serves every sector.
                    tabelaitem = RealizaConecaoMysqlDinamicaDataTable("select und_venda as unidade,codigo_produto,descricao as descricao_produto,sum(qtd) as qtd,unitario,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(total_produto) as total,sum(subtotal) as subtotal from gw_pedidodelivery_local where excluido=0 and baixa=0 and numero_pedido='" & textoSql(NumeroPedido) & "' and idloja='" & textoSql(Idloja) & "' group by codigo_produto", 1)
                Else
                    tabelaitem = RealizaConecaoMysqlDinamicaDataTable("select und_venda as unidade,codigo_produto,descricao as descricao_produto,(qtd) as qtd,unitario,(desconto) as desconto,(acrescimo) as acrescimo,(total_produto) as total,subtotal from gw_pedidodelivery_local where excluido=0 and baixa=0 and numero_pedido='" & textoSql(NumeroPedido) & "' and idloja='" & textoSql(Idloja) & "'", 1)
                End If
            End If
            ' An empty result goes straight to the pass switch below. Any other SetorVenda leaves
            ' tabelaitem empty in both passes and gets no service row, so the result is an empty
            ' string with zero totals.
            If tabelaitem.Rows.Count > 0 Then
' Target of the service jump: the loop restarts over the one-row table built further down, without
' running any query.
Repeteservico:
                For i = 0 To tabelaitem.Rows.Count - 1

                    ' Rows whose total is zero or negative produce nothing and take no item
                    ' number.
                    If tabelaitem.Rows(i).Item("total") <= 0 Then

                    Else
                        If entraservrec = False Then

                            ' The first pass drops products that ProdutoEFracionado reports as
                            ' fractional and leaves them for the ungrouped pass; rows coded 9999
                            ' bypass this check and are kept here.
                            If tabelaitem.Rows(i).Item("codigo_produto") <> "9999" Then
                                If ProdutoEFracionado(tabelaitem.Rows(i).Item("codigo_produto")) = True Then

                                    GoTo pulaprod
                                End If
                            End If
                        Else
                            ' In the service row codigo_produto is a Double column. Comparing it
                            ' with the text "9999" converts the text to a number, so 9999 equals
                            ' 9999 and the service row reaches the ElseIf branch.
                            If tabelaitem.Rows(i).Item("codigo_produto") <> "9999" Then
                                ' Pass two keeps the opposite set from pass one, and rows coded
                                ' 9999 only in the service pass, so every product lands in
                                ' exactly one pass.
                                If ProdutoEFracionado(tabelaitem.Rows(i).Item("codigo_produto")) <> True Then
                                    GoTo pulaprod
                                End If
                            ElseIf servicoIncluido = False Then
                                ' A 9999 row returned by the sector query is dropped in the
                                ' fractional pass, because servicoIncluido is still False there.
                                GoTo pulaprod
                            End If
                        End If
                        contafor = contafor + 1


                        ' Product master row for the current store; its NCM, CFOP, unit, EAN, CEST
                        ' and origin fill the item.
                        tabela = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & textoSql(Idloja) & "' and codigo='" & textoSql(tabelaitem.Rows(i).Item("codigo_produto")) & "'", 1)
                        ' A missing product, an empty grupo_fiscal or a missing NFCE tax row
                        ' aborts the whole document with an empty string, and the items already
                        ' built are discarded.
                        If tabela.Rows.Count <= 0 Then
                            Return ""
                        Else
                            If tabela.Rows(0).Item("grupo_fiscal") = "" Then
                                Return ""
                            End If
                            ' Tax settings are keyed by the product's grupo_fiscal and the model
                            ' NFCE; only the first matching row is read afterwards.
                            tabelaicms = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto_imposto where excluido=0 and idloja='" & textoSql(Idloja) & "' and categoria='" & textoSql(tabela.Rows(0).Item("grupo_fiscal")) & "' and modelo='" & "NFCE" & "'", 1)
                            If tabelaicms.Rows.Count <= 0 Then
                                Return ""
                            End If
                            ' The XML text and the library objects are filled from the same rows
                            ' but separately, so a change to one side needs the matching change on
                            ' the other.
                            linha = linha & "<det nItem=""" & contafor & """>" & vbNewLine
                            linha = linha & "<prod>" & vbNewLine
                            linha = linha & "<cProd>" & tabelaitem.Rows(i).Item("codigo_produto") & "</cProd>" & vbNewLine
                            ' cEAN is written to the text only when the product has an EAN, while
                            ' the library object always gets an empty cEAN.
                            If tabela.Rows(0).Item("ean") <> "" Then
                                linha = linha & "<cEAN>" & tabela.Rows(0).Item("ean") & "</cEAN>" & vbNewLine
                            End If
                            ' SecurityElement.Escape turns &, <, >, double quotes and apostrophes
                            ' into entities, so a description cannot break the XML structure.
                            linha = linha & "<xProd>" & System.Security.SecurityElement.Escape("" & tabelaitem.Rows(i).Item("descricao_produto")) & "</xProd>" & vbNewLine
                            linha = linha & "<NCM>" & tabela.Rows(0).Item("codigo_ncm") & "</NCM>" & vbNewLine
                            linha = linha & "<CFOP>" & tabela.Rows(0).Item("cfop_dentro") & "</CFOP>" & vbNewLine
                            ' uCom keeps only the first two characters of und_venda, so "UND"
                            ' becomes "UN"; the object's uCom below receives the full value.
                            linha = linha & "<uCom>" & Mid(tabela.Rows(0).Item("und_venda"), 1, 2) & "</uCom>" & vbNewLine
                            ' Quantity goes through FormataMoedaMysql4Casas, while vUnCom, vDesc
                            ' and vOutro go through FormataMoedaMysql.
                            linha = linha & "<qCom>" & FormataMoedaMysql4Casas(tabelaitem.Rows(i).Item("qtd")) & "</qCom>" & vbNewLine
                            linha = linha & "<vUnCom>" & FormataMoedaMysql(tabelaitem.Rows(i).Item("unitario")) & "</vUnCom>" & vbNewLine
                            ' indRegra follows the module-level ArredondarValor flag, A when True
                            ' and T otherwise, and is the same for every item.
                            If ArredondarValor = True Then
                                linha = linha & "<indRegra>A</indRegra>" & vbNewLine
                            Else
                                linha = linha & "<indRegra>T</indRegra>" & vbNewLine
                            End If

                            ' vDesc and vOutro tags are written only for positive amounts; the
                            ' library object below receives both values even when they are zero.
                            If tabelaitem.Rows(i).Item("desconto") > 0 Then
                                linha = linha & "<vDesc>" & FormataMoedaMysql(tabelaitem.Rows(i).Item("desconto")) & "</vDesc>" & vbNewLine
                            End If

                            If tabelaitem.Rows(i).Item("acrescimo") > 0 Then
                                linha = linha & "<vOutro>" & FormataMoedaMysql(tabelaitem.Rows(i).Item("acrescimo")) & "</vOutro>" & vbNewLine
                            End If
                            'FIM ITENS PRODUTO
                            If tabela.Rows(0).Item("codigo_cest") <> "" Then
                                ' The CEST code is carried as a free-text obsFiscoDet field inside
                                ' prod; the object model receives no CEST.
                                linha = linha & "<obsFiscoDet xCampoDet=""Cod. CEST"">" & vbNewLine
                                linha = linha & "<xTextoDet>" & tabela.Rows(0).Item("codigo_cest") & "</xTextoDet>" & vbNewLine
                                linha = linha & "</obsFiscoDet>" & vbNewLine
                            End If

                            linha = linha & "</prod>" & vbNewLine
                            linha = linha & "<imposto>" & vbNewLine
                            ' vItem12741 comes from VendasCalculaDeOlhoImposto, while the object's
                            ' vTotTrib further down comes from CalcularOlhoImposto with the same
                            ' arguments; the two are computed independently.
                            linha = linha & "<vItem12741>" & VendasCalculaDeOlhoImposto(tabelaitem.Rows(i).Item("codigo_produto"), tabelaitem.Rows(i).Item("total")) & "</vItem12741>" & vbNewLine

                            Dim codigosituacaotributaria As String
                            ' The situation code is made of the digits among the first three
                            ' characters of grupo_icms. "60 - ST" gives "60 " and then "60"; "102
                            ' Simples" gives "102". Text with no digits in those positions leaves
                            ' an empty string and returns the error below.
                            codigosituacaotributaria = Mid(tabelaicms.Rows(0).Item("grupo_icms"), 1, 3)
                            Dim stringautalizada As String = ""
                            For aa = 1 To Len(codigosituacaotributaria)
                                If IsNumeric(Mid(codigosituacaotributaria, aa, 1)) = True Then
                                    stringautalizada = stringautalizada & Mid(codigosituacaotributaria, aa, 1)
                                End If
                            Next
                            If IsNumeric(stringautalizada) = False Then
                                Return "ERRO AO OBTER O CODIGO DA SITUAÇÃO TRIBUTARIA"
                            Else
                                codigosituacaotributaria = stringautalizada
                            End If
                            Dim det As New NFe.Classes.Informacoes.Detalhe.det
                            Dim prod As New NFe.Classes.Informacoes.Detalhe.prod
                            With prod

                                .nItemPed = contafor
                                .cProd = tabelaitem.Rows(i).Item("codigo_produto")

                                .cEAN = ""
                                ' In homologation only the first emitted item's object description
                                ' is replaced by the no-fiscal-value notice; the XML text keeps
                                ' the real description, and later items keep theirs.
                                If SatemHomologacao = True Then
                                    If contafor = 1 Then
                                        .xProd = "NOTA FISCAL EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"

                                    Else
                                        .xProd = Trim(RemoveAcentos(tabelaitem.Rows(i).Item("descricao_produto")))


                                    End If
                                Else
                                    .xProd = Trim(RemoveAcentos(tabelaitem.Rows(i).Item("descricao_produto")))
                                End If
                                .NCM = tabela.Rows(0).Item("codigo_ncm")

                                .CFOP = tabela.Rows(0).Item("cfop_dentro")
                                .uCom = tabela.Rows(0).Item("und_venda")

                                ' Commercial and taxable quantity and price are set to the same
                                ' values; vProd takes subtotal, while the tax bases below use
                                ' total.
                                .qCom = tabelaitem.Rows(i).Item("qtd")
                                .vUnCom = tabelaitem.Rows(i).Item("unitario")
                                .vProd = tabelaitem.Rows(i).Item("subtotal")

                                .vDesc = tabelaitem.Rows(i).Item("desconto")

                                .cEANTrib = ""
                                .uTrib = Trim(tabela.Rows(0).Item("und_venda"))
                                .qTrib = tabelaitem.Rows(i).Item("qtd")
                                .vUnTrib = tabelaitem.Rows(i).Item("unitario")
                                .vOutro = tabelaitem.Rows(i).Item("acrescimo")
                                ' Marks the item value as part of the document total.
                                .indTot = NFe.Classes.Informacoes.Detalhe.IndicadorTotal.ValorDoItemCompoeTotalNF

                                If tabela.Rows(0).Item("codigo_cest") <> "" Then
                                End If

                            End With


                            ' nItem on det and nItemPed on prod both carry contafor.
                            det.nItem = contafor
                            det.prod = prod


                            ' Each item gets one imposto. Each Select below assigns its ICMS, PIS
                            ' or COFINS group only when a case matches, so an unlisted code leaves
                            ' that group out of both the object and the text.
                            Dim imposto As New NFe.Classes.Informacoes.Detalhe.Tributacao.imposto
                            Dim icms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS
                            Dim pis As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PIS
                            Dim cofins As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINS


                            ' Sums across every pass, including the service row: subtotal feeds
                            ' vProd, desconto vDesc, acrescimo vOutro, and total feeds
                            ' TotalDespesas, which becomes vNF. Items with totals 10.00 and 5.50
                            ' give vNF 15.50.
                            TotalProduto = TotalProduto + tabelaitem.Rows(i).Item("total")
                            TotalSubtotal = TotalSubtotal + tabelaitem.Rows(i).Item("subtotal")
                            TotalDesconto = TotalDesconto + tabelaitem.Rows(i).Item("desconto")
                            TotalAcrescimo = TotalAcrescimo + tabelaitem.Rows(i).Item("acrescimo")
                            TotalDespesas = TotalDespesas + tabelaitem.Rows(i).Item("total")


                            ' Two-digit codes are handled here and three-digit CSOSNs in the next
                            ' Select; both read the same string, so at most one of them matches.
                            Select Case codigosituacaotributaria
                                Case "00"
                                    linha = linha & "<ICMS>" & vbNewLine
                                    linha = linha & "<ICMS00>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CST>00</CST>" & vbNewLine
                                    linha = linha & "<pICMS>" & FormataMoedaMysql(tabelaicms.Rows(0).Item("icms00_picms")) & "</pICMS>" & vbNewLine
                                    linha = linha & "</ICMS00>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine
                                    ' For codes 00, 20, 90 and CSOSN 900 the item total is added
                                    ' to TotalICMS, which becomes ICMSTot.vBC.
                                    TotalICMS = TotalICMS + tabelaitem.Rows(i).Item("total")
                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS00
                                    With tipoicms
                                        .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.cst00
                                        If tabelaicms.Rows(0).Item("icms00_modBC") <> "" Then
                                            .modBC = Mid(tabelaicms.Rows(0).Item("icms00_modBC"), 1, 1)
                                        End If
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                        .pICMS = tabelaicms.Rows(0).Item("icms00_picms")

                                        ' The base is the full item total. vICMS comes from
                                        ' CalculaPorcentagemValorReal on that total and the rate,
                                        ' and is summed into TotalBCST, which later becomes
                                        ' ICMSTot.vICMS.
                                        .vBC = tabelaitem.Rows(i).Item("total")
                                        .vICMS = CalculaPorcentagemValorReal(tabelaitem.Rows(i).Item("total"), tabelaicms.Rows(0).Item("icms00_picms"))
                                        TotalBCST = TotalBCST + CDbl(.vICMS)

                                    End With
                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms
                                Case "20"
                                    linha = linha & "<ICMS>" & vbNewLine
                                    ' In the text, code 20 is written inside an ICMS00 element
                                    ' with only origin, CST and rate; the object is an ICMS20 that
                                    ' also carries the reduction percentage.
                                    linha = linha & "<ICMS00>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CST>20</CST>" & vbNewLine
                                    linha = linha & "<pICMS>" & FormataMoedaMysql(tabelaicms.Rows(0).Item("icms20_picms")) & "</pICMS>" & vbNewLine

                                    linha = linha & "</ICMS00>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine

                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS20
                                    With tipoicms
                                        .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.cst20
                                        If tabelaicms.Rows(0).Item("icms20_modBC") <> "" Then
                                            .modBC = Mid(tabelaicms.Rows(0).Item("icms20_modBC"), 1, 1)
                                        End If
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                        ' pRedBC is stored, but vBC below is still the unreduced
                                        ' item total, and vICMS is computed on that total.
                                        .pRedBC = tabelaicms.Rows(0).Item("icms20_pRedBC")
                                        .vBC = tabelaitem.Rows(i).Item("total")

                                        .pICMS = tabelaicms.Rows(0).Item("icms20_pICMS")
                                        .vICMS = CalculaPorcentagemValorReal(tabelaitem.Rows(i).Item("total"), tabelaicms.Rows(0).Item("icms20_pICMS"))
                                        TotalBCST = TotalBCST + CDbl(.vICMS)

                                    End With

                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms
                                    TotalICMS = TotalICMS + tabelaitem.Rows(i).Item("total")
                                Case "40"
                                    linha = linha & "<ICMS>" & vbNewLine
                                    ' Codes 40, 41, 50 and 60 all use the ICMS40 element in the
                                    ' text and add nothing to TotalICMS or TotalBCST.
                                    linha = linha & "<ICMS40>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CST>40</CST>" & vbNewLine
                                    linha = linha & "</ICMS40>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine

                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS40
                                    With tipoicms
                                        .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.cst40
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                    End With

                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms

                                Case "41"
                                    linha = linha & "<ICMS>" & vbNewLine
                                    linha = linha & "<ICMS40>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CST>41</CST>" & vbNewLine
                                    linha = linha & "</ICMS40>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine

                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS40
                                    With tipoicms
                                        .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.cst41
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                    End With

                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms
                                Case "50"
                                    linha = linha & "<ICMS>" & vbNewLine
                                    linha = linha & "<ICMS40>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CST>50</CST>" & vbNewLine
                                    linha = linha & "</ICMS40>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine

                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS40
                                    With tipoicms
                                        .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.cst50
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                    End With

                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms
                                Case "60"
                                    linha = linha & "<ICMS>" & vbNewLine
                                    linha = linha & "<ICMS40>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CST>60</CST>" & vbNewLine
                                    linha = linha & "</ICMS40>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine

                                    ' For code 60 the object type is ICMS60, holding only CST and
                                    ' origin.
                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS60
                                    With tipoicms
                                        .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.cst60
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                    End With

                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms
                                Case "90"
                                    linha = linha & "<ICMS>" & vbNewLine
                                    ' Code 90 is written as ICMS00 with the rate from
                                    ' icms90_picms. The ICMS90 object gets only CST and origin, so
                                    ' this code adds to the base total but contributes no ICMS
                                    ' amount.
                                    linha = linha & "<ICMS00>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CST>90</CST>" & vbNewLine
                                    linha = linha & "<pICMS>" & FormataMoedaMysql(tabelaicms.Rows(0).Item("icms90_picms")) & "</pICMS>" & vbNewLine
                                    linha = linha & "</ICMS00>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine
                                    TotalICMS = TotalICMS + tabelaitem.Rows(i).Item("total")
                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMS90
                                    With tipoicms
                                        .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csticms.cst90
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                    End With

                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms

                            End Select

                            ' Simples Nacional CSOSNs: 102 and 300 use ICMSSN102 in both text and
                            ' object, while 500 uses the ICMSSN102 element in the text and an
                            ' ICMSSN500 object.
                            Select Case codigosituacaotributaria
                                Case "102"

                                    linha = linha & "<ICMS>" & vbNewLine
                                    linha = linha & "<ICMSSN102>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CSOSN>102</CSOSN>" & vbNewLine
                                    linha = linha & "</ICMSSN102>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine

                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSSN102
                                    With tipoicms
                                        .CSOSN = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csosnicms.Csosn102
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                    End With
                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms
                                Case "300"
                                    linha = linha & "<ICMS>" & vbNewLine
                                    linha = linha & "<ICMSSN102>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CSOSN>300</CSOSN>" & vbNewLine
                                    linha = linha & "</ICMSSN102>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine

                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSSN102
                                    With tipoicms
                                        .CSOSN = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csosnicms.Csosn300
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                    End With
                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms
                                Case "500"
                                    linha = linha & "<ICMS>" & vbNewLine
                                    linha = linha & "<ICMSSN102>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CSOSN>500</CSOSN>" & vbNewLine
                                    linha = linha & "</ICMSSN102>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine

                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSSN500
                                    With tipoicms
                                        .CSOSN = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csosnicms.Csosn500
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                    End With
                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms
                                Case "900"
                                    linha = linha & "<ICMS>" & vbNewLine
                                    linha = linha & "<ICMSSN900>" & vbNewLine
                                    linha = linha & "<Orig>" & Mid(tabela.Rows(0).Item("origem_produto"), 1, 1) & "</Orig>" & vbNewLine
                                    linha = linha & "<CSOSN>900</CSOSN>" & vbNewLine
                                    ' CSOSN 900 writes a rate from CSOSN900_picms and adds the
                                    ' item total to TotalICMS, while its object holds only CSOSN
                                    ' and origin.
                                    linha = linha & "<pICMS>" & FormataMoedaMysql(tabelaicms.Rows(0).Item("CSOSN900_picms")) & "</pICMS>" & vbNewLine
                                    linha = linha & "</ICMSSN900>" & vbNewLine
                                    linha = linha & "</ICMS>" & vbNewLine
                                    TotalICMS = TotalICMS + tabelaitem.Rows(i).Item("total")
                                    Dim tipoicms As New NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.ICMSSN900
                                    With tipoicms
                                        .CSOSN = NFe.Classes.Informacoes.Detalhe.Tributacao.Estadual.Tipos.Csosnicms.Csosn900
                                        .orig = Mid(tabela.Rows(0).Item("origem_produto"), 1, 1)
                                    End With

                                    icms.TipoICMS = tipoicms
                                    imposto.ICMS = icms
                            End Select
                            ''''PIS


                            Dim codsit As String = ""
                            ' The PIS group is chosen from the first two characters of grupo_pis;
                            ' any code outside the listed cases emits no PIS at all.
                            Select Case Mid(tabelaicms.Rows(0).Item("grupo_pis"), 1, 2)
                                Case "01", "02", "05"

                                    linha = linha & "<PIS>" & vbNewLine
                                    linha = linha & "<PISAliq>" & vbNewLine
                                    linha = linha & "<CST>" & Mid(tabelaicms.Rows(0).Item("grupo_pis"), 1, 2) & "</CST>" & vbNewLine
                                    ' For CST 05 the text carries a zero base, while the object
                                    ' below keeps the item total as vBC and computes vPIS from it.
                                    If Mid(tabelaicms.Rows(0).Item("grupo_pis"), 1, 2) = "05" Then
                                        linha = linha & "<vBC>" & "0.00" & "</vBC>" & vbNewLine
                                    Else
                                        linha = linha & "<vBC>" & FormataMoedaMysql(tabelaitem.Rows(i).Item("total")) & "</vBC>" & vbNewLine
                                    End If
                                    ' pPIS is formatted with FormataValorImpostoSomenteNumero
                                    ' here, but with the four-decimal formatter in the
                                    ' quantity-based case.
                                    linha = linha & "<pPIS>" & FormataValorImpostoSomenteNumero(tabelaicms.Rows(0).Item("pis_pPIS")) & "</pPIS>" & vbNewLine
                                    linha = linha & "</PISAliq>" & vbNewLine
                                    linha = linha & "</PIS>" & vbNewLine

                                    Dim tipopis As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PISAliq
                                    With tipopis

                                        .CST = Mid(tabelaicms.Rows(0).Item("grupo_pis"), 1, 2)
                                        .pPIS = tabelaicms.Rows(0).Item("pis_pPIS")
                                        .vBC = tabelaitem.Rows(i).Item("total")
                                        .vPIS = CalculaPorcentagemValorReal(tabelaitem.Rows(i).Item("total"), tabelaicms.Rows(0).Item("pis_pPIS"))
                                        TotalPIS = TotalPIS + CDbl(.vPIS)
                                    End With


                                    pis.TipoPIS = tipopis
                                    imposto.PIS = pis

                                Case "03"

                                    linha = linha & "<PIS>" & vbNewLine
                                    linha = linha & "<PISQtde>" & vbNewLine
                                    linha = linha & "<CST>" & Mid(tabelaicms.Rows(0).Item("grupo_pis"), 1, 2) & "</CST>" & vbNewLine
                                    linha = linha & "<qBCProd>" & FormataMoedaMysql4Casas(tabelaitem.Rows(i).Item("qtd")) & "</qBCProd>" & vbNewLine
                                    ' In the quantity-based case the rate is an amount per unit,
                                    ' written with four decimals: quantity 2.5 at 0.1200 gives
                                    ' vPIS 0.30.
                                    linha = linha & "<vAliqProd>" & FormataMoedaMysql4Casas(tabelaicms.Rows(0).Item("pis_pPIS")) & "</vAliqProd>" & vbNewLine
                                    linha = linha & "</PISQtde>" & vbNewLine
                                    linha = linha & "</PIS>" & vbNewLine

                                    Dim tipopis As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PISQtde
                                    With tipopis

                                        .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis03
                                        .qBCProd = tabelaitem.Rows(i).Item("qtd")
                                        .vAliqProd = tabelaicms.Rows(0).Item("pis_pPIS")

                                        ' The quantity, not the total, is the base here, times the
                                        ' value per unit.
                                        .vPIS = CDec(tabelaitem.Rows(i).Item("qtd")) * CDec(tabelaicms.Rows(0).Item("pis_pPIS"))
                                        TotalPIS = TotalPIS + CDbl(.vPIS)

                                    End With


                                    pis.TipoPIS = tipopis
                                    imposto.PIS = pis

                                Case "04", "06", "07", "08", "09"
                                    linha = linha & "<PIS>" & vbNewLine
                                    linha = linha & "<PISNT>" & vbNewLine
                                    linha = linha & "<CST>" & Mid(tabelaicms.Rows(0).Item("grupo_pis"), 1, 2) & "</CST>" & vbNewLine
                                    linha = linha & "</PISNT>" & vbNewLine
                                    linha = linha & "</PIS>" & vbNewLine

                                    Dim tipopis As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PISNT
                                    With tipopis

                                        .CST = Mid(tabelaicms.Rows(0).Item("grupo_pis"), 1, 2)

                                    End With


                                    pis.TipoPIS = tipopis
                                    imposto.PIS = pis
                                Case "49"
                                    linha = linha & "<PIS>" & vbNewLine
                                    ' Code 49 writes a PISSN element with only the CST, yet its
                                    ' object is a PISOutr with base, rate and amount, and that
                                    ' vPIS is added to TotalPIS.
                                    linha = linha & "<PISSN>" & vbNewLine
                                    linha = linha & "<CST>" & Mid(tabelaicms.Rows(0).Item("grupo_pis"), 1, 2) & "</CST>" & vbNewLine
                                    linha = linha & "</PISSN>" & vbNewLine
                                    linha = linha & "</PIS>" & vbNewLine

                                    Dim tipopis As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PISOutr
                                    With tipopis

                                        .CST = Mid(tabelaicms.Rows(0).Item("grupo_pis"), 1, 2)
                                        .vBC = tabelaitem.Rows(i).Item("total")
                                        .pPIS = tabelaicms.Rows(0).Item("pis_pPIS")
                                        .vPIS = CalculaPorcentagemValorReal(tabelaitem.Rows(i).Item("total"), tabelaicms.Rows(0).Item("pis_pPIS"))
                                        TotalPIS = TotalPIS + CDbl(.vPIS)
                                    End With


                                    pis.TipoPIS = tipopis
                                    imposto.PIS = pis

                                Case "99"
                                    linha = linha & "<PIS>" & vbNewLine
                                    linha = linha & "<PISOutr>" & vbNewLine
                                    linha = linha & "<CST>" & Mid(tabelaicms.Rows(0).Item("grupo_pis"), 1, 2) & "</CST>" & vbNewLine
                                    linha = linha & "<vBC>" & FormataMoedaMysql(tabelaitem.Rows(i).Item("total")) & "</vBC>" & vbNewLine
                                    linha = linha & "<pPIS>" & FormataValorImpostoSomenteNumero(tabelaicms.Rows(0).Item("pis_pPIS")) & "</pPIS>" & vbNewLine
                                    linha = linha & "</PISOutr>" & vbNewLine
                                    linha = linha & "</PIS>" & vbNewLine

                                    Dim tipopis As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.PISOutr
                                    With tipopis

                                        .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTPIS.pis99
                                        .vBC = tabelaitem.Rows(i).Item("total")
                                        .pPIS = tabelaicms.Rows(0).Item("pis_pPIS")
                                        ' Only this case runs vPIS through
                                        ' FormataMoedaBrasil2CasasDecimais before storing it; the
                                        ' other cases store CalculaPorcentagemValorReal's result
                                        ' as returned.
                                        .vPIS = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(tabelaitem.Rows(i).Item("total"), tabelaicms.Rows(0).Item("pis_pPIS")))
                                        TotalPIS = TotalPIS + CDbl(.vPIS)

                                    End With


                                    pis.TipoPIS = tipopis
                                    imposto.PIS = pis
                            End Select

                            ''''fim
                            ''''Cofins

                            Select Case Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2)
                                ' COFINS repeats the PIS cases one for one, using grupo_cofins and
                                ' cofins_pCOFINS, so both Selects need the same change when a code
                                ' is added.
                                Case "01", "02", "05"
                                    linha = linha & "<COFINS>" & vbNewLine
                                    linha = linha & "<COFINSAliq>" & vbNewLine
                                    linha = linha & "<CST>" & Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2) & "</CST>" & vbNewLine
                                    If Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2) = "05" Then
                                        linha = linha & "<vBC>" & "0.00" & "</vBC>" & vbNewLine
                                    Else
                                        linha = linha & "<vBC>" & FormataMoedaMysql(tabelaitem.Rows(i).Item("total")) & "</vBC>" & vbNewLine
                                    End If
                                    linha = linha & "<pCOFINS>" & FormataValorImpostoSomenteNumero(tabelaicms.Rows(0).Item("cofins_pCOFINS")) & "</pCOFINS>" & vbNewLine
                                    linha = linha & "</COFINSAliq>" & vbNewLine
                                    linha = linha & "</COFINS>" & vbNewLine


                                    Dim tipocofins As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINSAliq
                                    With tipocofins

                                        .CST = Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2)
                                        .pCOFINS = tabelaicms.Rows(0).Item("cofins_pCOFINS")
                                        .vBC = tabelaitem.Rows(i).Item("total")
                                        .vCOFINS = CalculaPorcentagemValorReal(tabelaitem.Rows(i).Item("total"), tabelaicms.Rows(0).Item("cofins_pCOFINS"))
                                        TotalCOFINS = TotalCOFINS + CDbl(.vCOFINS)
                                    End With


                                    cofins.TipoCOFINS = tipocofins
                                    imposto.COFINS = cofins
                                Case "03"
                                    linha = linha & "<COFINS>" & vbNewLine
                                    linha = linha & "<COFINSQtde>" & vbNewLine
                                    linha = linha & "<CST>" & Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2) & "</CST>" & vbNewLine
                                    linha = linha & "<qBCProd>" & FormataMoedaMysql4Casas(tabelaitem.Rows(i).Item("qtd")) & "</qBCProd>" & vbNewLine
                                    linha = linha & "<vAliqProd>" & FormataMoedaMysql4Casas(tabelaicms.Rows(0).Item("cofins_pCOFINS")) & "</vAliqProd>" & vbNewLine
                                    linha = linha & "</COFINSQtde>" & vbNewLine
                                    linha = linha & "</COFINS>" & vbNewLine

                                    Dim tipocofins As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINSQtde
                                    With tipocofins

                                        .CST = Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2)
                                        .qBCProd = tabelaitem.Rows(i).Item("qtd")
                                        .vAliqProd = tabelaicms.Rows(0).Item("cofins_pCOFINS")
                                        ' Quantity-based COFINS: quantity 4 at 0.5000 per unit
                                        ' gives vCOFINS 2.00.
                                        .vCOFINS = CDec(tabelaitem.Rows(i).Item("qtd")) * CDec(tabelaicms.Rows(0).Item("cofins_pCOFINS"))
                                        TotalCOFINS = TotalCOFINS + CDbl(.vCOFINS)
                                    End With


                                    cofins.TipoCOFINS = tipocofins
                                    imposto.COFINS = cofins

                                Case "04", "06", "07", "08", "09"
                                    linha = linha & "<COFINS>" & vbNewLine
                                    linha = linha & "<COFINSNT>" & vbNewLine
                                    linha = linha & "<CST>" & Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2) & "</CST>" & vbNewLine
                                    linha = linha & "</COFINSNT>" & vbNewLine
                                    linha = linha & "</COFINS>" & vbNewLine

                                    Dim tipocofins As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINSNT
                                    With tipocofins

                                        .CST = Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2)

                                    End With


                                    cofins.TipoCOFINS = tipocofins
                                    imposto.COFINS = cofins
                                Case "49"
                                    linha = linha & "<COFINS>" & vbNewLine
                                    linha = linha & "<COFINSSN>" & vbNewLine
                                    linha = linha & "<CST>" & Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2) & "</CST>" & vbNewLine
                                    linha = linha & "</COFINSSN>" & vbNewLine
                                    linha = linha & "</COFINS>" & vbNewLine

                                    ' As with PIS 49, the text carries only the CST, while the
                                    ' COFINSOutr object carries a base and an amount that reach
                                    ' TotalCOFINS.
                                    Dim tipocofins As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINSOutr
                                    With tipocofins

                                        .CST = Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2)
                                        .vBC = tabelaitem.Rows(i).Item("total")
                                        .pCOFINS = tabelaicms.Rows(0).Item("cofins_pCOFINS")
                                        .vCOFINS = CalculaPorcentagemValorReal(tabelaitem.Rows(i).Item("total"), tabelaicms.Rows(0).Item("cofins_pCOFINS"))
                                        TotalCOFINS = TotalCOFINS + CDbl(.vCOFINS)
                                    End With

                                    cofins.TipoCOFINS = tipocofins
                                    imposto.COFINS = cofins
                                Case "99"
                                    linha = linha & "<COFINS>" & vbNewLine
                                    linha = linha & "<COFINSOutr>" & vbNewLine
                                    linha = linha & "<CST>" & Mid(tabelaicms.Rows(0).Item("grupo_cofins"), 1, 2) & "</CST>" & vbNewLine
                                    linha = linha & "<vBC>" & FormataMoedaMysql(tabelaitem.Rows(i).Item("total")) & "</vBC>" & vbNewLine
                                    linha = linha & "<pCOFINS>" & FormataValorImpostoSomenteNumero(tabelaicms.Rows(0).Item("cofins_pCOFINS")) & "</pCOFINS>" & vbNewLine
                                    linha = linha & "</COFINSOutr>" & vbNewLine
                                    linha = linha & "</COFINS>" & vbNewLine

                                    Dim tipocofins As New NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.COFINSOutr
                                    With tipocofins

                                        ' This case sets the CST from the library's cofins99
                                        ' member, while most other cases assign the text code.
                                        .CST = NFe.Classes.Informacoes.Detalhe.Tributacao.Federal.Tipos.CSTCOFINS.cofins99
                                        .vBC = tabelaitem.Rows(i).Item("total")
                                        .pCOFINS = tabelaicms.Rows(0).Item("cofins_pCOFINS")
                                        .vCOFINS = CalculaPorcentagemValorReal(tabelaitem.Rows(i).Item("total"), tabelaicms.Rows(0).Item("cofins_pCOFINS"))
                                        TotalCOFINS = TotalCOFINS + CDbl(.vCOFINS)
                                    End With


                                    cofins.TipoCOFINS = tipocofins
                                    imposto.COFINS = cofins
                            End Select


                            linha = linha & "</imposto>" & vbNewLine
                            linha = linha & "</det>" & vbNewLine
                            ' vTotTrib is summed into TotalImpostoDeOlho, which becomes
                            ' ICMSTot.vTotTrib.
                            imposto.vTotTrib = CDec(CalcularOlhoImposto(tabelaitem.Rows(i).Item("codigo_produto"), tabelaitem.Rows(i).Item("total")))
                            TotalImpostoDeOlho = TotalImpostoDeOlho + CDbl(imposto.vTotTrib)
                            det.imposto = imposto

                            ' The det object is added only after all three tax groups are filled;
                            ' an early return before this point also discards the whole infNFe.
                            informacao.det.Add(det)
                        End If

' Skip target for rows excluded from the current pass; the iteration ends without adding anything.
pulaprod:
                    End If

                Next
            End If

            ' Pass switch: after the grouped pass, entraservrec is set and the sector query runs
            ' again for the fractional pass. On later arrivals the Else branch decides whether a
            ' service row is still to be added.
            If entraservrec = False Then
                entraservrec = True
                GoTo Repetemais
            Else
                If entraservrec = True Then
                    ' servicoIncluido lets the service pass run only once. After that pass,
                    ' control comes back here with both flags True and falls through to the
                    ' totals.
                    If servicoIncluido = False Then
                        Select Case SetorVenda
                            Case "MESA", "CARTAO", "DELIVERY"
                                ' A service row is added only for table, card and delivery sales,
                                ' and only when ValorServico is numeric and above zero. IsNumeric
                                ' runs first, so text such as "abc" never reaches the numeric
                                ' comparison.
                                If IsNumeric(ValorServico) = True Then
                                    If ValorServico > 0 Then
                                        ' Reset drops the previous rows and columns, so the table
                                        ' is rebuilt with only the columns the item loop reads.
                                        tabelaitem.Reset()

                                        tabelaitem.Columns.Add("codigo_produto", GetType(Double))
                                        tabelaitem.Columns.Add("descricao_produto", GetType(String))
                                        tabelaitem.Columns.Add("qtd", GetType(Double))
                                        tabelaitem.Columns.Add("unitario", GetType(Double))
                                        tabelaitem.Columns.Add("subtotal", GetType(Double))
                                        tabelaitem.Columns.Add("desconto", GetType(Double))
                                        tabelaitem.Columns.Add("acrescimo", GetType(Double))
                                        tabelaitem.Columns.Add("total", GetType(Double))
                                        ' Columns in order are code, description, quantity, unit
                                        ' price, subtotal, discount, surcharge and total. The
                                        ' service value goes in as the quantity with unit price 1,
                                        ' so ValorServico 12.50 gives qCom 12.50, vUnCom 1 and
                                        ' total 12.50. Product 9999 must exist in gw_produto with
                                        ' a grupo_fiscal and an NFCE tax row, or the function
                                        ' returns an empty string.
                                        tabelaitem.Rows.Add("9999", "SERVICO", ValorServico, "1", ValorServico, "0", "0", ValorServico)
                                        servicoIncluido = True
                                        ' Jumps back into the item loop rather than to Repetemais,
                                        ' so no query overwrites the synthetic row;
                                        ' servicoIncluido, set just above, prevents a second
                                        ' round.
                                        GoTo Repeteservico
                                    End If
                                End If
                        End Select
                    End If
                End If
            End If

            ' Document totals are built from the sums of all passes; fields this code never sums
            ' are set to zero.
            Dim ICMSTot As New NFe.Classes.Informacoes.Total.ICMSTot




            With ICMSTot
                ' vBC is the sum of ICMS bases, vICMS the sum of the ICMS amounts from codes 00
                ' and 20, and vNF the sum of the stored item totals.
                .vBC = CDec(TotalICMS)
                .vDesc = CDec(TotalDesconto)
                .vICMS = CDec(TotalBCST)
                .vNF = (CDec(TotalDespesas))
                .vOutro = CDec(TotalAcrescimo)

                .vPIS = CDec(TotalPIS)
                .vCOFINS = CDec(TotalCOFINS)
                .vProd = CDec(TotalSubtotal)
                .vBCST = 0
                .vFrete = 0
                .vICMSDeson = 0
                .vII = 0
                .vIPI = 0
                .vSeg = 0
                .vST = 0
                .vTotTrib = CDec(TotalImpostoDeOlho)
            End With

            With tabelaTotal
                .ICMSTot = ICMSTot
            End With

            ' Replaces the shared document's infNFe with the new one and attaches the totals; only
            ' this path changes NFeDoc.
            NFeDoc._NfeNFCe.infNFe = informacao
            NFeDoc._NfeNFCe.infNFe.total = tabelaTotal

            ' The returned text is a series of <det> blocks with no enclosing root element.
            Return linha
        Catch ex As Exception

            ' Any exception becomes its message text and is returned through the same value as the
            ' XML, and NFeDoc is left unchanged.
            Return ex.Message

        End Try
    End Function

End Module
