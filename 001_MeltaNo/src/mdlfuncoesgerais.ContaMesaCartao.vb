' Prints a table's or card's pre-bill as a management report on the fiscal printer, then records
' the table or card as closed. The function opens the report and prints a header. It then queries
' the open items from gw_mov_mesas in two passes and prints them in a fixed 48-column layout,
' summing product, surcharge, discount, service and bill totals across both passes. A pizza is
' expanded by reading its crust and flavor rows, which are linked through id_pizza_master. A
' failed print or close shows the device error text and returns False, and the closing records are
' written only after the report has been closed.
Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Returns True only after the report is printed and closed and both closing calls have run.
    ''' NumeroPessoas is a string that is converted implicitly when it is used to divide the bill.
    ''' </summary>
    Function VendasImprimeContaMesaCartao(ByVal NumeroMesaCartao As String, ByVal NumeroPessoas As String) As Boolean
        Dim TxtReimpresConta As String
        Dim contVezesImprime As Integer
        Dim Conta_PizzaEspecial As Boolean
        Dim QuebraPonto As Boolean
        Dim TxtPizzaPedaco, DescricaoProduto, ValorUnitario, ValorQtd, ValorTotal As String
        Dim TotalProduto As Double
        Dim dtPrincipal, dtPizzaEspecial As DataTable
        Dim totalpizzaespecial, totaldescontopizzaespecial As Double
        Dim servico, total, desconto, acrescimo As Double
        Dim x, z, c As Integer
        Dim DivisaoPorPessoa As Double
        ' Tracks whether the report is open, so the Catch block calls EcfLiberacao only when a
        ' report was actually started.
        Dim RelatorioAberto As Boolean = False
        Try

            ' Rejects a non-numeric table or card number before the printer is touched.
            If Not IsNumeric(NumeroMesaCartao) Then
                MsgBox("Numero informado inválido!", MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            dtPizzaEspecial = New DataTable()
            contVezesImprime = 0
            QuebraPonto = False
            Conta_PizzaEspecial = False
            ' EcfAtiva must succeed first; otherwise the text from EcfMensagemErroRetorno is shown
            ' and nothing is printed.
            If Not EcfAtiva() Then
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            ' Allows one retry. On the first failure EcfLiberacao(True) is called, the attempt is
            ' counted and the loop tries again; a second failure shows the error and returns
            ' False. For example, one failure followed by a success prints normally, with
            ' contVezesImprime left at 1.
            Do Until EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = True
                If contVezesImprime = 0 Then
                    EcfLiberacao(True)
                    contVezesImprime = contVezesImprime + 1
                Else
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
            Loop
            ' From here on, an exception reaches the Catch with this flag set, so EcfLiberacao is
            ' called there.
            RelatorioAberto = True

            TxtReimpresConta = ""

            ' Every print call below uses the same pattern: on failure call EcfLiberacao(True),
            ' show the device error and return False. The remaining lines are then not printed and
            ' the table is not marked closed.
            If Not EcfRelatorioImprime("<e>PRÉ CONTA</e>") = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            ' imprimi quantas reimpressoes foram feitas
            Dim varQtdReimpressao As String = ""
            ' The reprint count is looked up by the order number of this table or card. The line
            ' appears only when the result is numeric and above zero, so a first print shows
            ' nothing here.
            varQtdReimpressao = VendasVerificaQtdReimpressao(VendasObterNumeroPedidoMesaCartao(NumeroMesaCartao, False))
            If IsNumeric(varQtdReimpressao) Then

                If varQtdReimpressao > 0 Then
                    If Not EcfRelatorioImprime("REIMPRESSAO (" & varQtdReimpressao & ")") = True Then
                        EcfLiberacao(True)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                End If
            End If

            ' In MESA mode the typed number is printed; any other mode prints the card numbers
            ' resolved through VendasObterNumerosCartao.
            If ModuloVendaGeral = "MESA" Then
                TxtReimpresConta = "MESA: <e>" & NumeroMesaCartao & "</e>"
            Else
                TxtReimpresConta = "CARTAO: <e>" & VendasObterNumerosCartao(NumeroMesaCartao) & "</e>"
            End If

            If Not EcfRelatorioImprime(TxtReimpresConta) = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            TxtReimpresConta = ""
            dtPrincipal = New DataTable()
            Dim cond As String = ""
            DescricaoProduto = ""
            ValorUnitario = ""
            ValorQtd = ""
            ValorTotal = ""
            ' The accumulators are set once here and are not reset at lbRepetir, so the footer
            ' totals cover both passes.
            TotalProduto = 0
            servico = 0
            total = 0.0
            desconto = 0
            dtPizzaEspecial = New DataTable()
            TxtPizzaPedaco = ""
            acrescimo = 0
            totalpizzaespecial = 0
            totaldescontopizzaespecial = 0
            DivisaoPorPessoa = 0.0

' Start of each pass. The GoTo after the item loop jumps back here once, with Conta_PizzaEspecial
' set to True.
lbRepetir:
            cond = ""
            ' Every query in both passes keeps only rows with pizza_master=0, borda=0,
            ' finalizado=1 and id_combo=0. Rows that point to a pizza master are therefore not in
            ' the loop; they are fetched per pizza further down.
            cond = PreparaSqlCartaoAgrupado(NumeroMesaCartao, " and pizza_master=0 and borda=0 and finalizado=1 and id_combo=0")
            ' The first pass reads one row per movement. The second pass sums the same rows per
            ' codigo_produto and id_pizza_master, so repeated items print as one line with summed
            ' quantity and values.
            If Conta_PizzaEspecial = False Then

                ' When PreparaSqlCartaoAgrupado returns no condition, the fallback filters by
                ' mesa, baixa=0, excluido=0 and the current Idloja.
                If Not cond = "" Then
                    dtPrincipal = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,(qtd) as qtd,(total)as total,(servico)as servico,(subtotal) as subtotal,(desconto_manual) as desconto,(acrescimo_manual) as acrescimo,(desconto) as desconto_fixo,(acrescimo) as acrescimo_fixo,descricao_produto,numero_pedido,unitario,nome_atendente,(acrescimo) as acrescimo,unidade,pizza,id_pizza_master,pizza_pedaco,mesa,combo,id_combo,(desconto) as desconto,entrega_mesa,datahora from gw_mov_mesas where " & cond & " order by datahora asc", 1, 30, True)
                Else
                    dtPrincipal = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,(qtd) as qtd,(total)as total,(servico)as servico,(subtotal) as subtotal,(desconto_manual) as desconto,(acrescimo_manual) as acrescimo,(desconto) as desconto_fixo,(acrescimo) as acrescimo_fixo,descricao_produto,numero_pedido,unitario,nome_atendente,(acrescimo) as acrescimo,unidade,pizza,id_pizza_master,pizza_pedaco,mesa,combo,id_combo,(desconto) as desconto,entrega_mesa,datahora from gw_mov_mesas where mesa='" & NumeroMesaCartao & "' and baixa=0 and excluido=0 and pizza_master=0 and borda=0 and finalizado=1 and id_combo=0 and idloja='" & Idloja & "' order by datahora asc", 1, 30, True)
                End If


            Else
                If Not cond = "" Then
                    dtPrincipal = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,sum(qtd) as qtd,sum(total)as total,sum(servico)as servico,sum(subtotal) as subtotal,sum(desconto_manual) as desconto,sum(acrescimo_manual) as acrescimo,sum(desconto) as desconto_fixo,sum(acrescimo) as acrescimo_fixo,descricao_produto,numero_pedido,unitario,nome_atendente,sum(acrescimo) as acrescimo,unidade,pizza,id_pizza_master,pizza_pedaco,mesa,combo,id_combo,sum(desconto) as desconto,entrega_mesa,datahora from gw_mov_mesas where " & cond & " group by codigo_produto,id_pizza_master order by datahora asc", 1, 30, True)
                Else
                    dtPrincipal = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,sum(qtd) as qtd,sum(total)as total,sum(servico)as servico,sum(subtotal) as subtotal,sum(desconto_manual) as desconto,sum(acrescimo_manual) as acrescimo,sum(desconto) as desconto_fixo,sum(acrescimo) as acrescimo_fixo,descricao_produto,numero_pedido,unitario,nome_atendente,sum(acrescimo) as acrescimo,unidade,pizza,id_pizza_master,pizza_pedaco,mesa,combo,id_combo,sum(desconto) as desconto,entrega_mesa,datahora from gw_mov_mesas where mesa='" & NumeroMesaCartao & "' and baixa=0 and excluido=0 and pizza_master=0 and borda=0 and finalizado=1 and id_combo=0 and idloja='" & Idloja & "' group by codigo_produto,id_pizza_master order by datahora asc", 1, 30, True)
                End If


            End If

            ' QuebraPonto lets the header block print only on the first pass. The order number,
            ' attendant and delivery table are read from row 0 of the first-pass query.
            If QuebraPonto = False Then

                QuebraPonto = True

                ' Only card sales print the delivery table, and only when entrega_mesa on the
                ' first row is above zero.
                If ModuloVendaGeral = "CARTAO" Then
                    If dtPrincipal.Rows(0)("entrega_mesa") > 0 Then
                        If Not EcfRelatorioImprime("Entregar na Mesa: <e>" & dtPrincipal.Rows(0)("entrega_mesa") & "</e>") = True Then
                            EcfLiberacao(True)
                            MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                            Return False
                        End If
                    End If

                End If
                TxtReimpresConta = ""
                If Not EcfRelatorioImprime("N.Ctrl: " & dtPrincipal.Rows(0)("numero_pedido")) = True Then
                    EcfLiberacao(True)
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
                If Not EcfRelatorioImprime("Atendente: " & dtPrincipal.Rows(0)("nome_atendente")) = True Then
                    EcfLiberacao(True)
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                    Return False
                End If

                If Not EcfRelatorioImprime("Descricao           Unitario    Qtd        Total") = True Then
                    EcfLiberacao(True)
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
                If Not EcfRelatorioImprime("------------------------------------------------") = True Then
                    EcfLiberacao(True)
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
            End If
            ' ProdutoEFracionado splits the items between the passes. The first pass prints only
            ' products for which it returns True, one line per movement; the second pass prints
            ' the remaining products grouped.
            For x = 0 To dtPrincipal.Rows.Count - 1
                If Conta_PizzaEspecial = False Then
                    ''Produtos com cobranca display diferente
                    If ProdutoEFracionado(dtPrincipal.Rows(x)("codigo_produto")) = False Then Continue For
                Else
                    If ProdutoEFracionado(dtPrincipal.Rows(x)("codigo_produto")) = True Then Continue For
                End If
                ' A row with pizza "1" stands for a whole pizza. Its crusts (borda=1) and flavors
                ' (borda=0) are separate rows whose pizza_master equals this row's
                ' id_pizza_master.
                If dtPrincipal.Rows(x)("pizza") = "1" Then
                    ''Prepara pizza
                    If Not EcfRelatorioImprime("                  -------------                 ") = True Then
                        EcfLiberacao(True)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                    ' Crust rows are printed in the normal item layout, and their values go
                    ' straight into the accumulators.
                    dtPizzaEspecial = RealizaConecaoMysqlDinamicaDataTable("select descricao_produto,unitario,servico,desconto_manual as desconto,acrescimo_manual as acrescimo,total,subtotal,qtd from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and pizza_master='" & dtPrincipal.Rows(x)("id_pizza_master") & "' and borda=1", 1, 30, True)
                    For z = 0 To dtPizzaEspecial.Rows.Count - 1
                        acrescimo = acrescimo + dtPizzaEspecial.Rows(z)("acrescimo")
                        TotalProduto = TotalProduto + dtPizzaEspecial.Rows(z)("subtotal")
                        servico = servico + dtPizzaEspecial.Rows(z)("servico")
                        total = total + dtPizzaEspecial.Rows(z)("total")
                        desconto = desconto + dtPizzaEspecial.Rows(z)("desconto")
                        DescricaoProduto = Mid(dtPizzaEspecial.Rows(z)("descricao_produto"), 1, 19)
                        ValorUnitario = Mid(FormataMoedaBrasil2CasasDecimais(dtPizzaEspecial.Rows(z)("unitario")), 1, 8)
                        ValorQtd = Mid(FormataMoedaBrasil3CasasDecimais(dtPizzaEspecial.Rows(z)("qtd")), 1, 6)
                        ValorTotal = Mid(FormataMoedaBrasil2CasasDecimais(dtPizzaEspecial.Rows(z)("subtotal")), 1, 12)
                        ' Column layout: the description takes up to 19 characters and is padded
                        ' so that description plus unit price fill 28; the quantity is
                        ' right-aligned in 7 and the total in 13, 48 in all. Example: "COCA" with
                        ' unit "5,00" gets 20 spaces, quantity "2,000" gets 2 and total "10,00"
                        ' gets 8.
                        If Not EcfRelatorioImprime(DescricaoProduto.ToString & Space(28 - Len(DescricaoProduto) - Len(ValorUnitario)) & ValorUnitario & Space(7 - Len(ValorQtd)) & ValorQtd & Space(13 - Len(ValorTotal)) & ValorTotal) = True Then
                            EcfLiberacao(True)
                            MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                            Return False
                        End If
                    Next
                    ' The table is released here and then reloaded with the flavor rows of the
                    ' same pizza.
                    dtPizzaEspecial = Nothing

                    ' Flavor rows for this pizza. If none are found, the pizza is neither printed
                    ' nor added to the totals; only a message is shown, and the loop moves on to
                    ' the next row.
                    dtPizzaEspecial = RealizaConecaoMysqlDinamicaDataTable("select descricao_produto,unitario,servico,desconto_manual as desconto,acrescimo_manual as acrescimo,total,subtotal,qtd from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and pizza_master='" & dtPrincipal.Rows(x)("id_pizza_master") & "' and borda=0", 1, 30, True)
                    If dtPizzaEspecial.Rows.Count > 0 Then
                        ' Each difference is taken between a fixed surcharge or discount column
                        ' and the column aliased acrescimo or desconto in the main query, and is
                        ' folded into the product total. Example: acrescimo_fixo 3, acrescimo 1,
                        ' desconto_fixo 2, desconto 0 and subtotal 40 add 40 + 2 - 2 = 40 to
                        ' TotalProduto.
                        totalpizzaespecial = dtPrincipal.Rows(x)("acrescimo_fixo") - dtPrincipal.Rows(x)("acrescimo")
                        totaldescontopizzaespecial = dtPrincipal.Rows(x)("desconto_fixo") - dtPrincipal.Rows(x)("desconto")
                        acrescimo = acrescimo + dtPrincipal.Rows(x)("acrescimo")
                        TotalProduto = TotalProduto + dtPrincipal.Rows(x)("subtotal") + totalpizzaespecial - totaldescontopizzaespecial
                        servico = servico + dtPrincipal.Rows(x)("servico")
                        total = total + dtPrincipal.Rows(x)("total")
                        desconto = desconto + dtPrincipal.Rows(x)("desconto")
                        ' The slice count 1 to 4 becomes the fraction text shown beside each
                        ' flavor. Any other value leaves TxtPizzaPedaco as an earlier pizza set
                        ' it, or empty for the first pizza.
                        Select Case dtPrincipal.Rows(x)("pizza_pedaco")
                            Case "1"
                                TxtPizzaPedaco = "1/1"
                            Case "2"
                                TxtPizzaPedaco = "1/2"
                            Case "3"
                                TxtPizzaPedaco = "1/3"
                            Case "4"
                                TxtPizzaPedaco = "1/4"
                        End Select
                        ' Each flavor's values are added to the accumulators in both PizzaCobranca
                        ' modes; only the printed layout differs.
                        For c = 0 To dtPizzaEspecial.Rows.Count - 1
                            TotalProduto = TotalProduto + dtPizzaEspecial.Rows(c)("subtotal")
                            servico = servico + dtPizzaEspecial.Rows(c)("servico")
                            total = total + dtPizzaEspecial.Rows(c)("total")
                            desconto = desconto + dtPizzaEspecial.Rows(c)("desconto")
                            acrescimo = acrescimo + dtPizzaEspecial.Rows(c)("acrescimo")
                            ' With PizzaCobranca "1", a flavor line shows only its description and
                            ' the fraction, right-aligned at column 48. For example, a
                            ' 10-character name with "1/2" gets 35 spaces between them.
                            If PizzaCobranca = "1" Then
                                If Not EcfRelatorioImprime(Mid(dtPizzaEspecial.Rows(c)("descricao_produto"), 1, 19) & Space(48 - Len(Mid(dtPizzaEspecial.Rows(c)("descricao_produto"), 1, 19)) - Len(TxtPizzaPedaco)) & TxtPizzaPedaco) = True Then
                                    EcfLiberacao(True)
                                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                                    Return False
                                End If
                            Else
                                ' In the other mode the flavor prints in the item layout, with the
                                ' fraction in place of the quantity.
                                DescricaoProduto = Mid(dtPizzaEspecial.Rows(c)("descricao_produto"), 1, 19)
                                ValorUnitario = Mid(FormataMoedaBrasil2CasasDecimais(dtPizzaEspecial.Rows(c)("unitario")), 1, 8)
                                ValorQtd = TxtPizzaPedaco
                                ValorTotal = Mid(FormataMoedaBrasil2CasasDecimais(dtPizzaEspecial.Rows(c)("subtotal")), 1, 12)
                                If Not EcfRelatorioImprime(DescricaoProduto.ToString & Space(28 - Len(DescricaoProduto) - Len(ValorUnitario)) & ValorUnitario & Space(7 - Len(ValorQtd)) & ValorQtd & Space(13 - Len(ValorTotal)) & ValorTotal) = True Then
                                    EcfLiberacao(True)
                                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                                    Return False
                                End If
                            End If

                        Next
                        ' The pizza's own line follows its flavors. In mode "1" the unit price
                        ' appears in both the unit and total columns; otherwise the row total is
                        ' used. A separator closes the pizza block in both modes.
                        If PizzaCobranca = "1" Then
                            DescricaoProduto = Mid(dtPrincipal.Rows(x)("descricao_produto"), 1, 19)
                            ValorUnitario = Mid(FormataMoedaBrasil2CasasDecimais(dtPrincipal.Rows(x)("unitario")), 1, 8)
                            ValorQtd = Mid(TxtPizzaPedaco, 1, 6)
                            ValorTotal = Mid(FormataMoedaBrasil2CasasDecimais(dtPrincipal.Rows(x)("unitario")), 1, 12)
                            If Not EcfRelatorioImprime(DescricaoProduto.ToString & Space(28 - Len(DescricaoProduto) - Len(ValorUnitario)) & ValorUnitario & Space(7 - Len(TxtPizzaPedaco)) & TxtPizzaPedaco & Space(13 - Len(ValorUnitario)) & ValorUnitario) = True Then
                                EcfLiberacao(True)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                                Return False
                            End If
                            If Not EcfRelatorioImprime("                  -------------                 ") = True Then
                                EcfLiberacao(True)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                                Return False
                            End If
                        Else
                            DescricaoProduto = Mid(dtPrincipal.Rows(x)("descricao_produto"), 1, 19)
                            ValorUnitario = Mid(FormataMoedaBrasil2CasasDecimais(dtPrincipal.Rows(x)("unitario")), 1, 8)
                            ValorQtd = Mid(TxtPizzaPedaco, 1, 6)
                            ValorTotal = Mid(FormataMoedaBrasil2CasasDecimais(dtPrincipal.Rows(x)("total")), 1, 12)
                            If Not EcfRelatorioImprime(DescricaoProduto.ToString & Space(28 - Len(DescricaoProduto) - Len(ValorUnitario)) & ValorUnitario & Space(7 - Len(TxtPizzaPedaco)) & TxtPizzaPedaco & Space(13 - Len(ValorTotal)) & ValorTotal) = True Then
                                EcfLiberacao(True)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                                Return False
                            End If
                            If Not EcfRelatorioImprime("                  -------------                 ") = True Then
                                EcfLiberacao(True)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                                Return False
                            End If
                        End If

                    Else
                        MsgBox("Não foi possível selecionar os dados da pizza!", MsgBoxStyle.Critical, "Gw")
                    End If
                Else
                    ' An ordinary item adds its row values and prints one line. Its subtotal feeds
                    ' Total Produto, while its total feeds the bill total.
                    acrescimo = acrescimo + dtPrincipal.Rows(x)("acrescimo")
                    TotalProduto = TotalProduto + dtPrincipal.Rows(x)("subtotal")
                    servico = servico + dtPrincipal.Rows(x)("servico")
                    total = total + dtPrincipal.Rows(x)("total")
                    desconto = desconto + dtPrincipal.Rows(x)("desconto")
                    DescricaoProduto = Mid(dtPrincipal.Rows(x)("descricao_produto"), 1, 19)
                    ValorUnitario = Mid(FormataMoedaBrasil2CasasDecimais(dtPrincipal.Rows(x)("unitario")), 1, 8)
                    ValorQtd = Mid(FormataMoedaBrasil3CasasDecimais(dtPrincipal.Rows(x)("qtd")), 1, 6)
                    ValorTotal = Mid(FormataMoedaBrasil2CasasDecimais(dtPrincipal.Rows(x)("subtotal")), 1, 12)
                    If Not EcfRelatorioImprime(DescricaoProduto.ToString & Space(28 - Len(DescricaoProduto) - Len(ValorUnitario)) & ValorUnitario & Space(7 - Len(ValorQtd)) & ValorQtd & Space(13 - Len(ValorTotal)) & ValorTotal) = True Then
                        EcfLiberacao(True)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If

                End If


            Next
            ' After the first pass the flag flips and control returns to lbRepetir. On the second
            ' pass this test fails and printing continues to the footer.
            If Conta_PizzaEspecial = False Then
                Conta_PizzaEspecial = True

                GoTo lbRepetir
            End If
            If Not EcfRelatorioImprime("                                   -------------") = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            ' Footer labels are padded so each line is 48 characters. For example, "Total Produto"
            ' takes 13, leaving 35 columns for padding and value.
            If Not EcfRelatorioImprime("Total Produto" & Space(35 - Len(FormataMoedaBrasil2CasasDecimais(TotalProduto))) & FormataMoedaBrasil2CasasDecimais(TotalProduto)) = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            ' The surcharge and discount lines appear only when their sums are above zero.
            If acrescimo > 0 Then
                If Not EcfRelatorioImprime("Valor Acrescimo(+)" & Space(30 - Len(FormataMoedaBrasil2CasasDecimais(acrescimo))) & FormataMoedaBrasil2CasasDecimais(acrescimo)) = True Then
                    EcfLiberacao(True)
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
            End If
            If desconto > 0 Then
                If Not EcfRelatorioImprime("Valor Desconto(-)" & Space(31 - Len(FormataMoedaBrasil2CasasDecimais(desconto))) & FormataMoedaBrasil2CasasDecimais(desconto)) = True Then
                    EcfLiberacao(True)
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
            End If
            ' When service is charged but FechaContaSemServico is set, servico is zeroed, so it
            ' drops out of both the bill total and the per-person split.
            If StrCobrarServico = "1" Then
                If Not FechaContaSemServico Then
                    If Not EcfRelatorioImprime("Valor Serviço(+)" & Space(32 - Len(FormataMoedaBrasil2CasasDecimais(servico))) & FormataMoedaBrasil2CasasDecimais(servico)) = True Then
                        EcfLiberacao(True)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                Else
                    servico = 0.0
                End If

            End If
            ' The bill total is total plus servico; for example, total 120,00 with service 12,00
            ' prints 132,00.
            If Not EcfRelatorioImprime("Total Conta <e>" & Space(18 - Len(FormataMoedaBrasil2CasasDecimais(total + servico))) & FormataMoedaBrasil2CasasDecimais(total + servico) & "</e>") = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            ' NumeroPessoas is converted implicitly for the division; with 132,00 and "4" people,
            ' each share is 33,00.
            DivisaoPorPessoa = ((total + servico) / NumeroPessoas)

            ' The person count and the share together take the 28 columns after the 20-character
            ' label, which keeps the line at 48.
            If Not EcfRelatorioImprime("Divisao por Pessoa: " & NumeroPessoas & Space(28 - (Len(FormataMoedaBrasil2CasasDecimais(DivisaoPorPessoa)) + Len(NumeroPessoas))) & FormataMoedaBrasil2CasasDecimais(DivisaoPorPessoa)) = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            ' The stay time runs from the datahora in row 0 of the table loaded last, which is the
            ' second-pass query, up to the current time.
            If Not EcfRelatorioImprime("Tempo de Permanencia: " & CalcularDiferencaDatas(dtPrincipal.Rows(0)("datahora"), Date.Now, False, False, False, False)) = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            ' This notice depends only on StrCobrarServico, the same flag that gates the service
            ' line.
            If StrCobrarServico = "1" Then
                If Not EcfRelatorioImprime("<e>SERVICO NAO OBRIGATORIO</e>") = True Then
                    EcfLiberacao(True)
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
            End If
            ' Prints the system version held in NomeVersaoGw.
            If Not EcfRelatorioImprime("Sistema EvraFen vr: " & NomeVersaoGw) = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            If Not EcfRelatorioImprime("www.pos-system.example") = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If


            ' Closing must succeed before the table or card is marked closed; a failure here
            ' returns False and skips both closing calls.
            If Not EcfRelatorioFecha() = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Gw")
                Return False
            End If
            ' Cleared so that a later exception does not make the Catch call EcfLiberacao for a
            ' report that is already closed.
            RelatorioAberto = False
            ' After the printout, the closing is edited and then recorded, both with the person
            ' count.
            VendasEditaMesaCartaoFechado(NumeroMesaCartao, NumeroPessoas)
            VendasGravaMesaCartaoFechado(NumeroMesaCartao, NumeroPessoas)
            ' Reset so that the choice to close without service applies only to this bill.
            FechaContaSemServico = False
            Return True
        Catch ex As Exception
            ' The error is logged through GravaErroGeral with Err's number and description plus
            ' the exception, and the function returns False.
            If RelatorioAberto Then EcfLiberacao(True)
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try

    End Function
End Module
