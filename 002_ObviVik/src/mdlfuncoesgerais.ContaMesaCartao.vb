' Prints a pre-bill for a table or card as a managerial report on the fiscal printer (ECF), then
' marks that table or card as closed. After checking the number and activating the printer, it
' opens the report and prints header lines. It then reads the order items from gw_mov_mesas,
' grouped by product, and prints them with pizza fractions expanded, keeping running totals. Last
' come the totals, a per-person split, the stay time and a footer, and the report is closed. Once
' the report is open, any failed print releases the printer with EcfLiberacao(True), shows
' EcfMensagemErroRetorno and returns False. The code reads shared module state (ModuloVendaGeral,
' Idloja, StrCobrarServico) and changes FechaContaSemServico and ArredondarValor.
Partial Module mdlfuncoesgerais
    ''' <summary>
    ''' Returns True only after the report is closed and both table/card update calls have run.
    ''' NumeroPessoas stays a string because it is both printed and used as the divisor for the
    ''' per-person split.
    ''' </summary>
    Public Function VendasImprimeContaMesaCartao(ByVal NumeroMesaCartao As String, ByVal NumeroPessoas As String) As Boolean
        ' Set only while the report is open, so the Catch block releases the printer and shows the
        ' ECF error only when a report was actually started.
        Dim blnRelatorioAberto As Boolean = False
        Try
            ' Runs before any printer call, so a non-numeric number returns False without touching
            ' the ECF.
            If IsNumeric(NumeroMesaCartao) = False Then
                MsgBox("Numero informado inválido!", vbCritical, "Gw")
                Return False
            End If
            Dim dtmodulo As New DataTable
            If EcfAtiva() = False Then
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            ' Failures here and in EcfAtiva return without calling EcfLiberacao, unlike every
            ' failure after the report is open.
            If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            ' From here on, an exception reaching Catch will release the printer.
            blnRelatorioAberto = True
            Dim strmodulo As String = ""
            'InicioModulo VendaGeral
            If EcfRelatorioImprime("<e>PRÉ CONTA</e>") = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            Dim strimprimereimpressao As String = ""
            ' The reprint count is looked up for the order number linked to this table or card. It
            ' is printed only when it is numeric and above zero, so "2" prints REIMPRESSAO (2),
            ' while "0" or a non-numeric value prints nothing.
            strimprimereimpressao = VendasVerificaQtdReimpressao(VendasObterNumeroPedidoMesaCartao(NumeroMesaCartao, False))
            If IsNumeric(strimprimereimpressao) = True Then
                If strimprimereimpressao > 0 Then
                    If EcfRelatorioImprime("REIMPRESSAO (" & strimprimereimpressao & ")") = False Then
                        EcfLiberacao(True)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                        Return False
                    End If
                End If
            End If
            ' "MESA" prints the number as given. Any other value of ModuloVendaGeral prints the
            ' card numbers returned by VendasObterNumerosCartao.
            If ModuloVendaGeral = "MESA" Then
                strmodulo = "MESA: <e>" & NumeroMesaCartao & "</e>"
            Else
                strmodulo = "CARTAO: <e>" & VendasObterNumerosCartao(NumeroMesaCartao) & "</e>"
            End If
            If EcfRelatorioImprime(strmodulo) = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            strmodulo = ""
            Dim dtconsulta As New DataTable
            Dim strsqlcartaoagrupado As String
            ' A non-empty fragment from PreparaSqlCartaoAgrupado replaces the default WHERE
            ' clause, which filters by mesa, baixa=0, excluido=0 and the current Idloja. Both
            ' queries keep only finalized rows that have pizza_master=0, borda=0 and id_combo=0.
            ' Grouping by codigo_produto and id_pizza_master sums repeated orders of a product
            ' into one line. Ordering by datahora makes row 0 the earliest item.
            strsqlcartaoagrupado = PreparaSqlCartaoAgrupado(NumeroMesaCartao, " and pizza_master=0 and borda=0 and finalizado=1 and id_combo=0")
            If strsqlcartaoagrupado <> "" Then
                dtconsulta = RealizaConecaoMysqlDinamicaDataTable("select sum(qtd) as qtd,sum(total)as total,sum(servico)as servico,sum(subtotal) as subtotal,sum(desconto_manual) as desconto,sum(acrescimo_manual) as acrescimo,sum(desconto) as desconto_fixo,sum(acrescimo) as acrescimo_fixo,descricao_produto,numero_pedido,unitario,nome_atendente,sum(acrescimo) as acrescimo,unidade,pizza,id_pizza_master,pizza_pedaco,mesa,combo,id_combo,sum(desconto) as desconto,entrega_mesa,datahora from gw_mov_mesas where " & strsqlcartaoagrupado & " group by codigo_produto,id_pizza_master order by datahora asc", 1)
            Else
                dtconsulta = RealizaConecaoMysqlDinamicaDataTable("select sum(qtd) as qtd,sum(total)as total,sum(servico)as servico,sum(subtotal) as subtotal,sum(desconto_manual) as desconto,sum(acrescimo_manual) as acrescimo,sum(desconto) as desconto_fixo,sum(acrescimo) as acrescimo_fixo,descricao_produto,numero_pedido,unitario,nome_atendente,sum(acrescimo) as acrescimo,unidade,pizza,id_pizza_master,pizza_pedaco,mesa,combo,id_combo,sum(desconto) as desconto,entrega_mesa,datahora from gw_mov_mesas where mesa='" & NumeroMesaCartao & "' and baixa=0 and excluido=0 and pizza_master=0 and borda=0 and finalizado=1 and id_combo=0 and idloja='" & Idloja & "' group by codigo_produto,id_pizza_master order by datahora asc", 1)
            End If
            ' With no rows, the report was opened and its header printed, but it is released here
            ' instead of closed, and nothing is marked closed.
            If dtconsulta.Rows.Count <= 0 Then
                EcfLiberacao(True)
                MsgBox("Não foi possível selecionar os dados da venda,operação cancelada!", vbCritical, "Gw")
                Return False
            End If
            ' Card mode only: the delivery table number comes from the first row and is printed
            ' only when it is above zero.
            If ModuloVendaGeral = "CARTAO" Then
                If dtconsulta.Rows(0)("entrega_mesa") > 0 Then
                    If EcfRelatorioImprime("Entregar na Mesa: <e>" & dtconsulta.Rows(0)("entrega_mesa") & "</e>") = False Then
                        EcfLiberacao(True)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                        Return False
                    End If
                End If
            End If
            strmodulo = ""
            ' The order number and attendant are both taken from row 0, the earliest item.
            If EcfRelatorioImprime("N.Ctrl: " & dtconsulta.Rows(0)("numero_pedido")) = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            If EcfRelatorioImprime("Atendente: " & dtconsulta.Rows(0)("nome_atendente")) = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            ' Every item line follows this 48-character layout: a description of up to 19
            ' characters, a unit price ending at column 28, a 7-wide quantity column and a 13-wide
            ' total column (28+7+13=48).
            If EcfRelatorioImprime("Descricao           Unitario    Qtd        Total") = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            If EcfRelatorioImprime("------------------------------------------------") = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            Dim strnomeproduto As String = ""
            Dim strvalorunitario As String = ""
            Dim strquantidade As String = ""
            Dim strtotalproduto As String = ""
            ' These accumulators collect values from every item and every pizza fraction and feed
            ' the totals section after the loop.
            Dim dblsubtotal As Double = 0
            Dim dblservico As Double = 0
            Dim dbltotal As Double = 0
            Dim GbTag As New DataTable
            Dim dblacrescimo As Double = 0
            Dim dbldesconto As Double = 0
            Dim StrPedacoPizza As String = ""
            Dim dblacrescimofixo As Double = 0
            Dim dbldescontofixo As Double = 0
            Dim dblDivisaoPessoa As Double = 0
            For k As Integer = 0 To dtconsulta.Rows.Count - 1
                ' A pizza value of "1" marks a pizza master row. Its fraction rows are loaded
                ' separately, matching pizza_master to this row's id_pizza_master with excluido=0
                ' in the same store, and printed between divider lines.
                If dtconsulta.Rows(k)("pizza") = "1" Then
                    If EcfRelatorioImprime("                  -------------                 ") = False Then
                        EcfLiberacao(True)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                        Return False
                    End If
                    GbTag = Nothing
                    GbTag = RealizaConecaoMysqlDinamicaDataTable("select descricao_produto,unitario,servico,desconto_manual as desconto,acrescimo_manual as acrescimo,total,subtotal from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and pizza_master='" & dtconsulta.Rows(k)("id_pizza_master") & "'", 1)
                    If GbTag.Rows.Count > 0 Then
                        ' The master row's subtotal is adjusted by the difference between the
                        ' acrescimo_fixo and acrescimo columns and between desconto_fixo and
                        ' desconto. For example, subtotal 40, acrescimo_fixo 3, acrescimo 1 and
                        ' both discounts 0 gives 40+2-0 = 42 added to dblsubtotal.
                        dblacrescimofixo = dtconsulta.Rows(k)("acrescimo_fixo") - dtconsulta.Rows(k)("acrescimo")
                        dbldescontofixo = dtconsulta.Rows(k)("desconto_fixo") - dtconsulta.Rows(k)("desconto")
                        dblacrescimo = dblacrescimo + dtconsulta.Rows(k)("acrescimo")
                        dblsubtotal = dblsubtotal + dtconsulta.Rows(k)("subtotal") + dblacrescimofixo - dbldescontofixo
                        dblservico = dblservico + dtconsulta.Rows(k)("servico")
                        dbltotal = dbltotal + dtconsulta.Rows(k)("total")
                        dbldesconto = dbldesconto + dtconsulta.Rows(k)("desconto")
                        ' Values 1 to 4 map to a fraction label. Any other value keeps the label
                        ' from the previous pizza row, or empty for the first.
                        Select Case dtconsulta.Rows(k)("pizza_pedaco")
                            Case "1"
                                StrPedacoPizza = "1/1"
                            Case "2"
                                StrPedacoPizza = "1/2"
                            Case "3"
                                StrPedacoPizza = "1/3"
                            Case "4"
                                StrPedacoPizza = "1/4"
                        End Select
                        ' Each fraction's values go into the same totals. Its description is cut
                        ' to 19 characters, with the fraction label right-aligned to column 48;
                        ' "CALABRESA" (9 chars) with "1/2" gets 48-9-3 = 36 spaces.
                        For j As Integer = 0 To GbTag.Rows.Count - 1
                            dblsubtotal = dblsubtotal + GbTag.Rows(j)("subtotal")
                            dblservico = dblservico + GbTag.Rows(j)("servico")
                            dbltotal = dbltotal + GbTag.Rows(j)("total")
                            dbldesconto = dbldesconto + GbTag.Rows(j)("desconto")
                            dblacrescimo = dblacrescimo + GbTag.Rows(j)("acrescimo")
                            If EcfRelatorioImprime(Mid(GbTag.Rows(j)("descricao_produto"), 1, 19) & Space(48 - Len(Mid(GbTag.Rows(j)("descricao_produto"), 1, 19)) - Len(StrPedacoPizza)) & StrPedacoPizza) = False Then
                                EcfLiberacao(True)
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                                Return False
                            End If
                        Next
                        ' For the master row, the formatted unit value fills both the unit and
                        ' total columns, and the fraction label fills the quantity column.
                        strnomeproduto = Mid(dtconsulta.Rows(k)("descricao_produto"), 1, 19)
                        strvalorunitario = Mid(FormataMoedaBrasil2CasasDecimais(dtconsulta.Rows(k)("unitario")), 1, 8)
                        strquantidade = Mid(StrPedacoPizza, 1, 6)
                        strtotalproduto = Mid(FormataMoedaBrasil2CasasDecimais(dtconsulta.Rows(k)("unitario")), 1, 12)
                        ' Example: name "PIZZA G" (7) and unit "45,00" (5) give 16 spaces so the
                        ' unit ends at column 28. Then 4 spaces and "1/2", then 8 spaces and the
                        ' unit again, ending at 48.
                        If EcfRelatorioImprime(strnomeproduto & Space(28 - Len(strnomeproduto) - Len(strvalorunitario)) & strvalorunitario & Space(7 - Len(StrPedacoPizza)) & StrPedacoPizza & Space(13 - Len(strvalorunitario)) & strvalorunitario) = False Then
                            EcfLiberacao(True)
                            MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                            Return False
                        End If
                        If EcfRelatorioImprime("                  -------------                 ") = False Then
                            EcfLiberacao(True)
                            MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                            Return False
                        End If
                    Else
                        ' The loop continues after this message, and nothing from this pizza row
                        ' is printed or added to the totals.
                        MsgBox("Não foi possível selecionar os dados da pizza!", vbCritical, "Gw")
                    End If
                Else
                    ' A regular item adds its grouped sums to the totals. Its line shows the
                    ' 3-decimal quantity cut to 6 characters and the subtotal as its total, padded
                    ' with the same 28/7/13 layout.
                    dblacrescimo = dblacrescimo + dtconsulta.Rows(k)("acrescimo")
                    dblsubtotal = dblsubtotal + dtconsulta.Rows(k)("subtotal")
                    dblservico = dblservico + dtconsulta.Rows(k)("servico")
                    dbltotal = dbltotal + dtconsulta.Rows(k)("total")
                    dbldesconto = dbldesconto + dtconsulta.Rows(k)("desconto")
                    strnomeproduto = Mid(dtconsulta.Rows(k)("descricao_produto"), 1, 19)
                    strvalorunitario = Mid(FormataMoedaBrasil2CasasDecimais(dtconsulta.Rows(k)("unitario")), 1, 8)
                    strquantidade = Mid(FormataMoedaBrasil3CasasDecimais(dtconsulta.Rows(k)("qtd")), 1, 6)
                    strtotalproduto = Mid(FormataMoedaBrasil2CasasDecimais(dtconsulta.Rows(k)("subtotal")), 1, 12)
                    If EcfRelatorioImprime(strnomeproduto & Space(28 - Len(strnomeproduto) - Len(strvalorunitario)) & strvalorunitario & Space(7 - Len(strquantidade)) & strquantidade & Space(13 - Len(strtotalproduto)) & strtotalproduto) = False Then
                        EcfLiberacao(True)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                        Return False
                    End If
                End If
            Next
            ' In the totals section, each label plus its padding constant adds up to 48, so the
            ' amounts line up at the right edge: Total Produto 13+35, Valor Acrescimo(+) 18+30,
            ' Valor Desconto(-) 17+31, Valor Serviço(+) 16+32.
            If EcfRelatorioImprime("                                   -------------") = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            If EcfRelatorioImprime("Total Produto" & Space(35 - Len(FormataMoedaBrasil2CasasDecimais(dblsubtotal))) & FormataMoedaBrasil2CasasDecimais(dblsubtotal)) = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            ' The surcharge and discount lines are printed only when their sums are above zero.
            If dblacrescimo > 0 Then
                If EcfRelatorioImprime("Valor Acrescimo(+)" & Space(30 - Len(FormataMoedaBrasil2CasasDecimais(dblacrescimo))) & FormataMoedaBrasil2CasasDecimais(dblacrescimo)) = False Then
                    EcfLiberacao(True)
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                    Return False
                End If
            End If
            If dbldesconto > 0 Then
                If EcfRelatorioImprime("Valor Desconto(-)" & Space(31 - Len(FormataMoedaBrasil2CasasDecimais(dbldesconto))) & FormataMoedaBrasil2CasasDecimais(dbldesconto)) = False Then
                    EcfLiberacao(True)
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                    Return False
                End If
            End If
            ' FechaContaSemServico works as a one-shot flag. When it is True, the service line is
            ' skipped, the service is zeroed so it drops out of Total Conta, and the flag resets
            ' to False for the next bill. When StrCobrarServico isn't "1", dblservico is neither
            ' printed nor zeroed, so it still counts in Total Conta.
            If StrCobrarServico = "1" Then
                If FechaContaSemServico = False Then
                    If EcfRelatorioImprime("Valor Serviço(+)" & Space(32 - Len(FormataMoedaBrasil2CasasDecimais(dblservico))) & FormataMoedaBrasil2CasasDecimais(dblservico)) = False Then
                        EcfLiberacao(True)
                        MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                        Return False
                    End If
                Else
                    FechaContaSemServico = False
                    dblservico = 0
                End If
            End If
            ' The account total is dbltotal plus dblservico; for example, 100 plus 10 service
            ' prints 110.
            If EcfRelatorioImprime("Total Conta <e>" & Space(18 - Len(FormataMoedaBrasil2CasasDecimais(dbltotal + dblservico))) & FormataMoedaBrasil2CasasDecimais(dbltotal + dblservico) & "</e>") = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            ' ArredondarValor is set only around the per-person line and is cleared on each path
            ' after it, including Catch.
            ArredondarValor = True
            ' NumeroPessoas is converted implicitly for the division, so 110 / "4" gives 27.5. A
            ' non-numeric value raises an exception that goes to Catch.
            dblDivisaoPessoa = (dbltotal + dblservico) / NumeroPessoas
            ' "Divisao por Pessoa: " is 20 characters, and the padding of 28 minus both lengths
            ' brings the line to 48.
            If EcfRelatorioImprime("Divisao por Pessoa: " & NumeroPessoas & Space(28 - (Len(FormataMoedaBrasil2CasasDecimais(dblDivisaoPessoa)) + Len(NumeroPessoas))) & FormataMoedaBrasil2CasasDecimais(dblDivisaoPessoa)) = False Then
                ArredondarValor = False
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            ArredondarValor = False
            ' The stay time runs from the earliest item's datahora up to the current time.
            If EcfRelatorioImprime("Tempo de Permanencia: " & CalcularDiferencaDatas(dtconsulta.Rows(0)("datahora"), Date.Now)) = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            ' This notice depends only on StrCobrarServico, so it is printed even when
            ' FechaContaSemServico zeroed the service above.
            If StrCobrarServico = "1" Then
                If EcfRelatorioImprime("<e>SERVICO NAO OBRIGATORIO</e>") = False Then
                    EcfLiberacao(True)
                    MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                    Return False
                End If
            End If
            ' Footer lines: the system version from NomeVersaoGw, then a fixed address line.
            If EcfRelatorioImprime("Sistema EvraFen vr: " & NomeVersaoGw) = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            If EcfRelatorioImprime("www.sistema-restaurante.example") = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            ' The flag is cleared and the table or card is marked closed only after the report
            ' closes successfully.
            If EcfRelatorioFecha() = False Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & EcfMensagemErroRetorno, vbCritical, "Gw")
                Return False
            End If
            blnRelatorioAberto = False
            ' The edit call runs before the record call. Neither result is checked, so True is
            ' returned once the report has closed.
            VendasEditaMesaCartaoFechado(NumeroMesaCartao, NumeroPessoas)
            VendasGravaMesaCartaoFechado(NumeroMesaCartao, NumeroPessoas)
            Return True
            'Fim Modulo VendasGeral--
        Catch ex As Exception
            ' Cleared here in case the exception happened while the per-person line was being
            ' formatted.
            ArredondarValor = False
            ' Every exception is logged. Exceptions raised before the report was open are not
            ' shown to the user and simply return False.
            GravaErroGeral(Err.Number, Err.Description)
            If blnRelatorioAberto = True Then
                EcfLiberacao(True)
                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbCrLf & ex.Message, vbCritical, "Gw")
            End If
            Return False
        End Try
    End Function
End Module
