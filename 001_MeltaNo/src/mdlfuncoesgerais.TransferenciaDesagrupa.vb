' Prints a table-transfer receipt, removes grouped-card records and marks table sales as settled.
' All of this runs against MySQL through RealizaConecaoMysqlDinamicaDataTable.
' VendasTransferenciaImprimir reads gw_trans_mesas and produces the same receipt on one of two
' paths. On the "ECF" path each line goes straight to a report opened on the device. On the other
' path each line becomes a row in gw_calculadora, keyed by NumeroCaixa, and the rows are then
' passed to GravaImpressaoProducao. The other three functions read card numbers from grids on the
' sales forms, so those forms must be loaded and filled before they are called.
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais


    ''' <summary>
    ''' Returns True only when every receipt line was emitted. It returns False with a message box
    ''' for a non-numeric order number, for no matching rows or for any device error. It also
    ''' returns False, the Boolean default, after an exception has been logged.
    ''' </summary>
    Function VendasTransferenciaImprimir(ByVal NumeroPedido As String, ByVal NumeroSequencia As String) As Boolean
        ' Tracks whether a device report is open, so the Finally block can close it after an early
        ' Return or an exception.
        Dim RelatorioAberto As Boolean = False
        Try
            If IsNumeric(NumeroPedido) = True Then
                Dim dtTransfer As New DataTable
                ' A numeric sequence restricts the receipt to that one transfer; anything else
                ' prints every transfer row of the order. Ordering by id keeps the item lines in
                ' insertion order.
                If IsNumeric(NumeroSequencia) = True Then
                    dtTransfer = RealizaConecaoMysqlDinamicaDataTable("select * from gw_trans_mesas where numero_pedido='" & NumeroPedido & "' and numero_trans='" & NumeroSequencia & "' order by id asc", 1, 30, True)
                Else
                    dtTransfer = RealizaConecaoMysqlDinamicaDataTable("select * from gw_trans_mesas where numero_pedido='" & NumeroPedido & "' order by id asc", 1, 30, True)
                End If

                If dtTransfer.Rows.Count > 0 Then
                    ' The device report is opened before any line is written. On the other path,
                    ' this cash register's old gw_calculadora rows are deleted first, so the
                    ' receipt built next holds only this transfer's lines.
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        RelatorioAberto = True
                    Else
                        ' This clearing must stay before the inserts below, or lines from an
                        ' earlier receipt on the same register would be printed with this one.
                        RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & NumeroCaixa & "'", 1, 30, True)
                    End If

                    ' Each receipt line repeats the same pattern: on the device a failed print
                    ' shows EcfMensagemErroRetorno and returns False, leaving Finally to close the
                    ' report; otherwise the text is inserted as a gw_calculadora row.
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime("<e>TRANSFERENCIA</e>") = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','<e>TRANSFERENCIA</e>')", 1, 30, True)
                    End If

                    ' Origin, destination, operator, manager, date and register number all come
                    ' from the first row only, since every row of one transfer is read as sharing
                    ' these header fields.
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime("ORIGEM:  <e>" & dtTransfer.Rows(0).Item("mesa_origem") & "</e>") = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        ' Text built from database values is passed through
                        ' MySqlHelper.EscapeString before it goes into the quoted insert literal.
                        ' Without that, a quote in a table or person name would end the string
                        ' early.
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & MySqlHelper.EscapeString("ORIGEM:  <e>" & dtTransfer.Rows(0).Item("mesa_origem") & "</e>") & "')", 1, 30, True)
                    End If

                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime("DESTINO: <e>" & dtTransfer.Rows(0).Item("mesa_destino") & "</e>") = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & MySqlHelper.EscapeString("DESTINO: <e>" & dtTransfer.Rows(0).Item("mesa_destino") & "</e>") & "')", 1, 30, True)
                    End If

                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime("Op cx: " & dtTransfer.Rows(0).Item("nome_operador")) = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & MySqlHelper.EscapeString("Op cx: " & dtTransfer.Rows(0).Item("nome_operador")) & "')", 1, 30, True)
                    End If

                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime("Gerente: " & dtTransfer.Rows(0).Item("nome_gerente")) = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & MySqlHelper.EscapeString("Gerente: " & dtTransfer.Rows(0).Item("nome_gerente")) & "')", 1, 30, True)
                    End If

                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime("Data: " & dtTransfer.Rows(0).Item("datahora")) = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & MySqlHelper.EscapeString("Data: " & dtTransfer.Rows(0).Item("datahora")) & "')", 1, 30, True)
                    End If

                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime("N.Caixa: " & dtTransfer.Rows(0).Item("numero_caixa")) = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & MySqlHelper.EscapeString("N.Caixa: " & dtTransfer.Rows(0).Item("numero_caixa")) & "')", 1, 30, True)
                    End If

                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime("Descricao                    Qtd      Total") = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        ' The column header is inserted unescaped. Its fixed text holds no quote,
                        ' so the insert literal stays intact.
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & "Descricao                    Qtd      Total" & "')", 1, 30, True)
                    End If

                    ' Running sums for the totals line. They are accumulated inside the loop so
                    ' the same single pass that prints the items also builds the footer.
                    Dim dblTotal As Double = 0
                    Dim dblQtd As Double = 0
                    For i = 0 To dtTransfer.Rows.Count - 1
                        dblTotal = dblTotal + dtTransfer.Rows(i).Item("total")
                        dblQtd = dblQtd + dtTransfer.Rows(i).Item("qtd")
                        If ModeloEmissorCupomFiscal = "ECF" Then
                            ' Builds a fixed-width item line. The description is cut to 23
                            ' characters. It is padded so that description plus quantity (cut to
                            ' 8) end at column 32. The total is cut to 10 and right-aligned in the
                            ' next 11 columns. Example: a 12-character description and a
                            ' 5-character quantity get Space(32-17)=15; a 5-character total gets
                            ' Space(6), for 43 characters in all.
                            If EcfRelatorioImprime(Mid(dtTransfer.Rows(i).Item("descricao_produto"), 1, 23) &
                                   Space(32 - (Len(Mid(dtTransfer.Rows(i).Item("descricao_produto"), 1, 23)) +
                                   Len(Mid(FormataMoedaBrasil3CasasDecimais(dtTransfer.Rows(i).Item("qtd")), 1, 8)))) & Mid(FormataMoedaBrasil3CasasDecimais(dtTransfer.Rows(i).Item("qtd")), 1, 8) &
                                   Space(11 - Len(Mid(FormataMoedaBrasil2CasasDecimais(dtTransfer.Rows(i).Item("total")), 1, 10))) & Mid(FormataMoedaBrasil2CasasDecimais(dtTransfer.Rows(i).Item("total")), 1, 10)) = False Then
                                MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If
                        Else
                            ' Same layout as the device line. Only the description is escaped; the
                            ' padding and formatted numbers are appended after the escaped text.
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & MySqlHelper.EscapeString(Mid(dtTransfer.Rows(i).Item("descricao_produto"), 1, 23)) &
                                   Space(32 - (Len(Mid(dtTransfer.Rows(i).Item("descricao_produto"), 1, 23)) +
                                   Len(Mid(FormataMoedaBrasil3CasasDecimais(dtTransfer.Rows(i).Item("qtd")), 1, 8)))) & Mid(FormataMoedaBrasil3CasasDecimais(dtTransfer.Rows(i).Item("qtd")), 1, 8) &
                                   Space(11 - Len(Mid(FormataMoedaBrasil2CasasDecimais(dtTransfer.Rows(i).Item("total")), 1, 10))) & Mid(FormataMoedaBrasil2CasasDecimais(dtTransfer.Rows(i).Item("total")), 1, 10) & "')", 1, 30, True)
                        End If
                    Next
                    ' The totals line has no description, so the summed quantity is padded
                    ' straight out to column 32. The summed total is then right-aligned in 11
                    ' columns, lining up under the item columns.
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime(Space(32 - Len(Mid(FormataMoedaBrasil3CasasDecimais(dblQtd), 1, 8))) & Mid(FormataMoedaBrasil3CasasDecimais(dblQtd), 1, 8) &
                               Space(11 - Len(Mid(FormataMoedaBrasil2CasasDecimais(dblTotal), 1, 10))) & Mid(FormataMoedaBrasil2CasasDecimais(dblTotal), 1, 10)) = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & Space(32 - Len(Mid(FormataMoedaBrasil3CasasDecimais(dblQtd), 1, 8))) & Mid(FormataMoedaBrasil3CasasDecimais(dblQtd), 1, 8) &
                               Space(11 - Len(Mid(FormataMoedaBrasil2CasasDecimais(dblTotal), 1, 10))) & Mid(FormataMoedaBrasil2CasasDecimais(dblTotal), 1, 10) & "')", 1, 30, True)
                    End If

                    ' Blank lines leave room above each signature line.
                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If EcfRelatorioImprime("") = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        If EcfRelatorioImprime("") = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        If EcfRelatorioImprime("Assinatura Caixa: --------------------------") = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        If EcfRelatorioImprime("") = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        If EcfRelatorioImprime("Assinatura Gerente: ------------------------") = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                        ' The flag is cleared before the close call. If EcfRelatorioFecha fails,
                        ' Finally will not try to close the report a second time.
                        RelatorioAberto = False
                        If EcfRelatorioFecha() = False Then
                            MsgBox("Ocorreu um erro no retorno do ecf:" + vbNewLine + EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End If
                    Else
                        ' These inserts mirror the device's blank and signature lines.
                        ' GravaImpressaoProducao then receives the register, store, a fixed title
                        ' and ModuloVendaGeral, and works on the rows collected above.
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','')", 1, 30, True)
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','')", 1, 30, True)
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & "Assinatura Caixa: --------------------------')", 1, 30, True)
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','')", 1, 30, True)
                        RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & NumeroCaixa & "','" & "Assinatura Gerente: ------------------------')", 1, 30, True)
                        GravaImpressaoProducao(NumeroCaixa, Idloja, "TRANSFERENCIA DE PRODUTOS", ModuloVendaGeral, "0", "")
                    End If

                    Return True
                Else
                    MsgBox("Numero do pedido inválido!", MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
            Else
                MsgBox("Numero do pedido inválido!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

        Catch ex As Exception
            ' Logs the error through GravaErroGeral. No Return follows, so the function ends with
            ' False; Finally still runs and closes any open device report.
            GravaErroGeral(Err.Number, Err.Description, ex)
        Finally
            ' Runs on every exit path. This includes each Return False after a failed print, so no
            ' early exit leaves the device report open.
            If RelatorioAberto = True Then
                EcfRelatorioFecha()
            End If
        End Try

    End Function


    ''' <summary>
    ''' Deletes from gw_cartaoagrupado one row per card listed in the counter-sale card grid, read
    ''' from its "cartao" column. Returns True after the loop, including for an empty grid. An
    ''' exception is logged and the result falls back to False.
    ''' </summary>
    Function VendasDesagruparCartoes() As Boolean
        Try
            If frm_vendas_balcao.lytViewCartao.RowCount > 0 Then
                For i = 0 To frm_vendas_balcao.lytViewCartao.RowCount - 1
                    ' Each delete reads the cell by row index i, so its key comes from that index
                    ' rather than from the current selection.
                    frm_vendas_balcao.lytViewCartao.SelectRow(i)
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_cartaoagrupado where cartao='" & MySqlHelper.EscapeString(frm_vendas_balcao.lytViewCartao.GetRowCellValue(i, "cartao").ToString) & "'", 1, 30, True)
                Next
            End If

            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Does the same ungrouping for the receipt form's card grid, which keeps the card number in
    ''' its "Numero" column instead of "cartao".
    ''' </summary>
    Function VendasDesagruparCartoesRecebimento() As Boolean
        Try
            If frm_vendas_recebimento.grdViewCartao.RowCount > 0 Then
                For i = 0 To frm_vendas_recebimento.grdViewCartao.RowCount - 1
                    frm_vendas_recebimento.grdViewCartao.SelectRow(i)
                    RealizaConecaoMysqlDinamicaDataTable("delete from gw_cartaoagrupado where cartao='" & MySqlHelper.EscapeString(frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString) & "'", 1, 30, True)
                Next
            End If

            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Marks open, finished sales of the current store as settled (baixa=1) for every table or card
    ''' number in the receipt grid, all in one update.
    ''' </summary>
    Function VendasBaixaVendaCartaoMesa() As Boolean
        Try
            Dim strCondicao As String = ""

            ' Builds one OR chain with a clause per grid row. For rows "12" and "15" the chain is
            ' "excluido=0 and baixa=0 and finalizado=1 and idloja=... and mesa='12' or ( ...
            ' mesa='15')". AND binds tighter than OR in MySQL, so the first clause groups
            ' correctly without parentheses.
            For i = 0 To frm_vendas_recebimento.grdViewCartao.RowCount - 1
                If strCondicao = "" Then
                    ' Each clause repeats baixa=0 and finalizado=1, so rows already settled or not
                    ' yet finished are left as they are.
                    strCondicao = " excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & MySqlHelper.EscapeString(frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString) & "'"
                Else
                    strCondicao = strCondicao & " or ( excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & MySqlHelper.EscapeString(frm_vendas_recebimento.grdViewCartao.GetRowCellValue(i, "Numero").ToString) & "')"
                End If
            Next

            ' An empty grid leaves the condition empty, and the update is skipped. Sending it
            ' would produce "where" with nothing after it.
            If strCondicao <> "" Then
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set baixa=1 where " & strCondicao, 1, 30, True)
            End If

            ' Returns True whether or not any update was sent. An exception is logged and the
            ' function falls back to False.
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

End Module
