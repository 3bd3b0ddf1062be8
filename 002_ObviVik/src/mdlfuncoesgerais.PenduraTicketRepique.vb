' Prints slips through the Ecf report routines and records tips (repique) for an order, keyed by
' order number and the module-level store id Idloja. Each slip goes through the same sequence:
' EcfRelatorioAbre opens a report, EcfRelatorioImprime sends the whole text at once, and
' EcfRelatorioFecha closes it. A failed step usually shows a message box and returns False. Every
' SQL statement is built as text, with each value wrapped in single quotes after passing through
' EscapaValorSql, and is run by RealizaConecaoMysqlDinamicaDataTable. Exceptions are logged with
' GravaErroGeral and become a False result, or are swallowed in the Sub.
Imports MySql.Data.MySqlClient
Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Makes a value fit to sit between single quotes in the SQL text below. Nothing and DBNull
    ''' become an empty string, so a missing value compares with or stores '' rather than NULL. Any
    ''' other value goes through CStr and MySqlHelper.EscapeString, which escapes quotes and
    ''' backslashes so they cannot end the literal.
    ''' </summary>
    Private Function EscapaValorSql(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(CStr(Valor))
    End Function

    ''' <summary>
    ''' Prints a pendura receipt for every gw_penduras row of the order in this store, in
    ''' NumeroViasPendura copies each. It returns True when all copies print or when the order has
    ''' no penduras. It returns False on a missing client, a printer failure or an exception.
    ''' </summary>
    Function VendasImprimirReciboPendura(ByVal NumeroPedidoPendura As String) As Boolean
        Try
            Dim conts, resul, CodigoCliente, SaldoNovo, SaldoAtual, SaldoNovoFormatado As String
            Dim TabelaPenduras, TabelaCliente As DataTable
            Dim Cont, TotalEspaco, NumeroAleatorio, AuxImprimi As Integer
            Dim ValorSaldoNovo, SaldoAtualNovo As Double
            Cont = 0
            NumeroAleatorio = GeraNumeroRandow()
            AuxImprimi = GeraNumeroRandow()
            CodigoCliente = ""
            TabelaPenduras = New DataTable
            TabelaCliente = New DataTable

            ' Each row is one pendura of the order. The loop below handles rows one at a time and
            ' stops at the first failure, so receipts already printed for earlier rows stay
            ' printed.
            TabelaPenduras = RealizaConecaoMysqlDinamicaDataTable("select * from gw_penduras where numero_pedido='" & EscapaValorSql(NumeroPedidoPendura) & "' and idloja='" & EscapaValorSql(Idloja) & "'", 1)

            If TabelaPenduras.Rows.Count > 0 Then
                For Cont = 0 To TabelaPenduras.Rows.Count - 1
                    CodigoCliente = CStr(TabelaPenduras.Rows(Cont).Item("cod_cliente"))


                    ' The client is looked up afresh for every pendura row. Only the first
                    ' matching row is used.
                    TabelaCliente = RealizaConecaoMysqlDinamicaDataTable("select * from gw_clientes where id='" & EscapaValorSql(TabelaPenduras.Rows(Cont).Item("cod_cliente")) & "'", 1)
                    If TabelaCliente.Rows.Count > 0 Then
                        ' ValorSaldoNovo is the stored balance plus this pendura, and
                        ' SaldoAtualNovo is the stored balance alone. With saldo 50 and
                        ' valor_pendura 20, the "Saldo Anterior" line shows the formatted 70 and
                        ' the "Saldo Atual" line shows the formatted 50.
                        ValorSaldoNovo = CDbl(TabelaCliente.Rows(0).Item("saldo")) + CDbl(TabelaPenduras.Rows(Cont).Item("valor_pendura"))
                        SaldoAtualNovo = CDbl(TabelaCliente.Rows(0).Item("saldo"))
                        SaldoNovo = FormataMoedaBrasil2CasasDecimais(SaldoAtualNovo)
                        SaldoNovoFormatado = FormataMoedaBrasil2CasasDecimais(ValorSaldoNovo)

                        ' These checks write back to the shared setting NumeroViasPendura, so a
                        ' blank, non-numeric, zero or negative value stays as "1" for later calls
                        ' too. Both checks must run before CInt, because CInt would throw on
                        ' non-numeric text.
                        If Not IsNumeric(NumeroViasPendura) Then
                            NumeroViasPendura = "1"
                        End If

                        If CInt(NumeroViasPendura) <= 0 Then
                            NumeroViasPendura = "1"
                        End If

                        ' Each copy is a separate report: the text is rebuilt and the report is
                        ' opened and closed again on every pass. AuxImprimi's random start value
                        ' is replaced by the loop.
                        For AuxImprimi = 1 To CInt(NumeroViasPendura)

                            conts = "Comprovante de Pendura" & vbNewLine
                            conts = conts & "Cód: " & CodigoCliente & vbNewLine
                            conts = conts & "Nome Cliente: " & TabelaCliente.Rows(0).Item("nome") & " " & TabelaCliente.Rows(0).Item("sobrenome") & vbNewLine
                            ' The setting ControleClube chooses whether the third detail line
                            ' shows the membership number or the phone.
                            If ControleClube = "1" Then
                                conts = conts & "Matricula: " & TabelaCliente.Rows(0).Item("numero_matricula") & vbNewLine
                            Else
                                conts = conts & "Telefone: " & TabelaCliente.Rows(0).Item("telefone") & vbNewLine
                            End If

                            conts = conts & "Data Hora: " & Now() & vbNewLine
                            conts = conts & "Nº Caixa: " & NumeroCaixa & vbNewLine
                            conts = conts & "Op: " & NomeUsuarioAbertura & vbNewLine
                            conts = conts & "Nº Pedido: " & NumeroPedidoPendura & vbNewLine
                            conts = conts & "------------------------------------------------" & vbNewLine

                            ' Right-aligns the amount to a 48-column line: 15 is the length of
                            ' "Saldo Anterior:". A formatted value of 8 characters gets 48 - 23 =
                            ' 25 spaces. The next two lines use 16 and 12 for their own labels.
                            TotalEspaco = 48 - (15 + Len(SaldoNovoFormatado))

                            conts = conts & "Saldo Anterior:" & Space(TotalEspaco) & SaldoNovoFormatado & vbNewLine

                            TotalEspaco = 48 - (16 + Len(FormataMoedaBrasil2CasasDecimais(TabelaPenduras.Rows(Cont).Item("valor_pendura"))))

                            conts = conts & "Total Pendurado:" & Space(TotalEspaco) & FormataMoedaBrasil2CasasDecimais(TabelaPenduras.Rows(Cont).Item("valor_pendura")) & vbNewLine

                            TotalEspaco = 48 - (12 + Len(SaldoNovo))

                            conts = conts & "Saldo Atual:" & Space(TotalEspaco) & SaldoNovo & vbNewLine

                            conts = conts & vbNewLine & vbNewLine & vbNewLine
                            conts = conts & "Ass:--------------------------------------------" & vbNewLine

                            ' If the report cannot be opened, the function returns with nothing to
                            ' close. Copies and rows printed before this point are not undone.
                            If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                                MsgBox("Não foi possível selecionar o cliente com o Código: " & CodigoCliente & ",operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Return False
                            End If

                            ' A print failure closes the report before returning, so the printer
                            ' is not left with an open report.
                            If Not EcfRelatorioImprime(conts) Then
                                EcfRelatorioFecha()
                                MsgBox("Não foi possível selecionar o cliente com o Código: " & CodigoCliente & ",operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Return False
                            End If

                            ' The close result is ignored here, unlike in VendasTicket1a1.
                            EcfRelatorioFecha()

                            conts = ""

                        Next
                    Else
                        ' With no client row, nothing is printed for this pendura and the
                        ' remaining rows are skipped.
                        MsgBox("Não foi possível selecionar o cliente com o Código: " & CodigoCliente & ",operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Return False
                    End If
                Next
            End If

            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves FormPrincipalVendas and FormTecladoVirtual, sets both to the argument, then puts back
    ''' the saved values. Both end as they were on entry, and the argument is held only between the
    ''' two pairs of assignments.
    ''' </summary>
    Sub CarregaFormProcura(ByVal ApontamentoLocalAcionado As String)
        Try
            Dim aux As String
            Dim aux2 As String
            aux = ""
            aux2 = ""

            aux = FormPrincipalVendas
            aux2 = FormTecladoVirtual

            FormPrincipalVendas = ApontamentoLocalAcionado
            FormTecladoVirtual = ApontamentoLocalAcionado

            FormTecladoVirtual = aux2
            FormPrincipalVendas = aux
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Prints one ticket per unit of every counter item of the order. When no ticket is due, it
    ''' returns True without printing.
    ''' </summary>
    Function VendasTicket1a1(ByVal NumeroPedidoTicket As String) As Boolean
        Try
            Dim ConsultaTabelas, Textos As String
            Dim TabelaTicket As DataTable
            Dim ContSql, ContTicket, CodigoPedido As Integer

            ' Card, table and delivery sales never get counter tickets, whatever the other
            ' settings are.
            If (ModuloVendaGeral = "CARTAO") Or (ModuloVendaGeral = "MESA") Or (ModuloVendaGeral = "DELIVERY") Then
                Return True
            End If

            ' Tickets are printed only when the setting Ticket1a1Balcao is "1" and contingency
            ' mode is off. Otherwise the function falls through to True.
            If (Ticket1a1Balcao = "1") And (Not ModoContingenciaEcf) Then
                CodigoPedido = GeraNumeroRandow()
                TabelaTicket = New DataTable

                ' Only items that are not deleted and have baixa=1 are taken.
                TabelaTicket = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=0 and baixa=1 and idloja='" & EscapaValorSql(Idloja) & "' and numero_pedido='" & EscapaValorSql(NumeroPedidoTicket) & "'", 1)

                If TabelaTicket.Rows.Count > 0 Then
                    For ContSql = 0 To TabelaTicket.Rows.Count - 1
                        ' The qtd column sets how many tickets an item gets. A qtd of 3 prints
                        ' three tickets, "Item: 1 de 3" to "Item: 3 de 3", each in its own report.
                        ' A qtd of 0 prints none, and CInt rounds a fractional qtd.
                        For ContTicket = 1 To CInt(TabelaTicket.Rows(ContSql).Item("qtd"))

                            If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                                MsgBox("Ocorreu um erro na impressão do documento segue o retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno & vbNewLine & "Operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Return False
                            End If

                            ConsultaTabelas = "Venda Balcão" & vbNewLine
                            ConsultaTabelas = ConsultaTabelas & "N.Cx: " & NumeroCaixa & " Op: " & CodigoUsuarioAbertura & " Data: " & Now() & vbNewLine
                            ConsultaTabelas = ConsultaTabelas & "N.Ctrl: " & NumeroPedidoTicket & vbNewLine
                            ConsultaTabelas = ConsultaTabelas & "Item: " & ContTicket & " de " & CInt(TabelaTicket.Rows(ContSql).Item("qtd")) & vbNewLine

                            If Not PalavraChaveBalcao = "" Then
                                ' Both the keyword and the product description are cut to their
                                ' first 40 characters inside the <e> tags.
                                ConsultaTabelas = ConsultaTabelas & "<e>" & Mid(PalavraChaveBalcao, 1, 40) & "</e>" & vbNewLine
                            End If

                            ConsultaTabelas = ConsultaTabelas & "Produto                                         " & vbNewLine
                            ConsultaTabelas = ConsultaTabelas & "------------------------------------------------" & vbNewLine
                            ConsultaTabelas = ConsultaTabelas & "<e>" & Mid(TabelaTicket.Rows(ContSql).Item("descricao_produto"), 1, 40) & "</e>" & vbNewLine
                            ConsultaTabelas = ConsultaTabelas & "------------------------------------------------" & vbNewLine

                            If Not EcfRelatorioImprime(ConsultaTabelas) Then
                                EcfRelatorioFecha()
                                MsgBox("Ocorreu um erro na impressão do documento segue o retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno & vbNewLine & "Operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Return False
                            End If

                            ' A failed close also stops the run, so the remaining units and items
                            ' are not printed.
                            If Not EcfRelatorioFecha() Then
                                MsgBox("Ocorreu um erro na impressão do documento segue o retorno do ecf:" & vbNewLine & EcfMensagemErroRetorno & vbNewLine & "Operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Return False
                            End If
                        Next
                    Next
                Else
                    ' An empty item list is treated as an error here, unlike an order without
                    ' penduras in VendasImprimirReciboPendura.
                    MsgBox("Não foi possível selecionar os produtos para emissão do ticket 1 a 1!", MsgBoxStyle.Critical, "Gw")
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Records and prints the tip on an order. The tip is whatever the cheque, credit, debit and
    ''' ticket payments add up to beyond TotalLiquidoConta, and it is saved only after the operator
    ''' confirms it. The function returns True whether or not a tip was stored. It returns False
    ''' only on an exception, for example when CDbl cannot read TotalLiquidoConta.
    ''' </summary>
    Function VendasControleRepique(ByVal NumeroPedidoRepiqeu As String, ByVal TotalLiquidoConta As String) As Boolean
        Try
            Dim TextosRepique, ChequeControle As String
            Dim CodigoRepique, Cont As Integer
            Dim ConsultaTabelas, ConsultaTabelas02 As DataTable
            Dim TabelaPendura As Boolean
            Dim ValorRepique, ValorCheque, ValorTicket, ValorDebito As Double

            CodigoRepique = GeraNumeroRandow()
            ValorRepique = 0
            TextosRepique = ""
            ConsultaTabelas02 = New DataTable
            ConsultaTabelas = New DataTable
            ValorCheque = 0
            ValorDebito = 0
            ValorTicket = 0
            TabelaPendura = True

            ' Sums the payments of each type, giving at most one row per type. The Select below
            ' keeps the cheque sum in ValorCheque and the card and ticket sums in ValorDebito and
            ' ValorTicket.
            ConsultaTabelas = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor,tipo from gw_caixa_detalha where excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and numero_pedido='" & EscapaValorSql(NumeroPedidoRepiqeu) & "' and (tipo='CHEQUE' or tipo='CREDITO' or tipo='DEBITO' or tipo='TICKET') group by tipo", 1)

            If ConsultaTabelas.Rows.Count > 0 Then
                For Cont = 0 To ConsultaTabelas.Rows.Count - 1
                    If Not IsDBNull(ConsultaTabelas.Rows(Cont).Item("valor")) Then
                        Select Case ConsultaTabelas.Rows(Cont).Item("tipo")
                            Case "TICKET"
                                ValorTicket = ConsultaTabelas.Rows(Cont).Item("valor")
                            Case "CREDITO", "DEBITO", "CARTAO"
                                ValorDebito = ConsultaTabelas.Rows(Cont).Item("valor")
                            Case "CHEQUE"
                                ValorCheque = ConsultaTabelas.Rows(Cont).Item("valor")
                        End Select
                    End If
                Next
            End If

            ValorDebito = ValorDebito + ValorTicket

            ' The same filter without grouping gives the overall paid total that the tip is
            ' measured against.
            ConsultaTabelas02 = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_caixa_detalha where excluido=0 and idloja='" & EscapaValorSql(Idloja) & "' and numero_pedido='" & EscapaValorSql(NumeroPedidoRepiqeu) & "' and (tipo='CHEQUE' or tipo='CREDITO' or tipo='DEBITO' or tipo='TICKET')", 1)

            If ConsultaTabelas02.Rows.Count > 0 Then
                If Not IsDBNull(ConsultaTabelas02.Rows(0).Item("valor")) Then
                    ' The tip is only offered when the payments exceed the bill. An equal or
                    ' smaller total, or no payment rows at all, returns True with nothing stored
                    ' or printed.
                    If CDbl(ConsultaTabelas02.Rows(0).Item("valor")) > CDbl(TotalLiquidoConta) Then
                        ValorRepique = CDbl(ConsultaTabelas02.Rows(0).Item("valor")) - CDbl(TotalLiquidoConta)

                        ' Answering No leaves the tip unrecorded and unprinted, and the function
                        ' still returns True.
                        If MsgBox("Você confirma o valor de R$ " & FormataMoedaBrasil2CasasDecimais(ValorRepique) & ", para repique?", MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then

                            ' A cheque row, flagged '1', is stored only when the cheque alone
                            ' covers more than the bill. It holds the cheque's excess over the
                            ' bill, and it clears TabelaPendura so the single-row insert below is
                            ' skipped.
                            If ValorCheque > CDbl(TotalLiquidoConta) Then
                                ValorCheque = ValorCheque - CDbl(TotalLiquidoConta)
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,numero_pedido) values ('" & EscapaValorSql(NumeroCaixa) & "','" & EscapaValorSql(Idloja) & "','" & EscapaValorSql(NumeroFechamentoCaixa) & "','" & EscapaValorSql(CodigoUsuarioAbertura) & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaValorSql(DataBaseMovimentoCaixa) & "','" & EscapaValorSql(CodigoUsuarioAbertura) & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & FormataMoedaMysql(ValorCheque) & "','" & "1" & "','" & EscapaValorSql(NumeroPedidoRepiqeu) & "')", 1)
                                TabelaPendura = False
                            End If

                            ' After a cheque row, the card and ticket row takes the rest of the
                            ' tip, so the rows add up to ValorRepique: a bill of 100 paid by
                            ' cheque 110 and card 50 stores 10 and 50, and the slip shows 60.
                            If Not TabelaPendura AndAlso ValorRepique > ValorCheque Then
                                ValorDebito = ValorRepique - ValorCheque
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,numero_pedido) values ('" & EscapaValorSql(NumeroCaixa) & "','" & EscapaValorSql(Idloja) & "','" & EscapaValorSql(NumeroFechamentoCaixa) & "','" & EscapaValorSql(CodigoUsuarioAbertura) & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaValorSql(DataBaseMovimentoCaixa) & "','" & EscapaValorSql(CodigoUsuarioAbertura) & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & FormataMoedaMysql(ValorDebito) & "','" & "2" & "','" & EscapaValorSql(NumeroPedidoRepiqeu) & "')", 1)
                                TabelaPendura = False
                            End If

                            ' Without a cheque row, the whole tip goes into one row flagged '2'. A
                            ' bill of 100 paid by cheque 80 and card 50 totals 130, so one row of
                            ' 30 is stored.
                            If TabelaPendura Then
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,numero_pedido) values ('" & EscapaValorSql(NumeroCaixa) & "','" & EscapaValorSql(Idloja) & "','" & EscapaValorSql(NumeroFechamentoCaixa) & "','" & EscapaValorSql(CodigoUsuarioAbertura) & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaValorSql(DataBaseMovimentoCaixa) & "','" & EscapaValorSql(CodigoUsuarioAbertura) & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & FormataMoedaMysql(ValorRepique) & "','" & "2" & "','" & EscapaValorSql(NumeroPedidoRepiqeu) & "')", 1)
                            End If

                            TextosRepique = "<e>REPIQUE</e>" & vbNewLine
                            TextosRepique = TextosRepique & "Data: " & Now() & vbNewLine
                            TextosRepique = TextosRepique & "N.Estacao: " & NumeroCaixa & vbNewLine
                            TextosRepique = TextosRepique & "Atendente: " & NomeUsuarioAbertura & vbNewLine
                            ' The slip always shows the full tip, however it was split across
                            ' rows.
                            TextosRepique = TextosRepique & "Valor: " & "<e>" & FormataMoedaBrasil2CasasDecimais(ValorRepique) & "</e>"

                            ' The slip is only printed when contingency mode is off and the report
                            ' opens. Otherwise GravaImpressaoProducao is called with "REPIQUE" for
                            ' the station and store. The print and close results are not checked.
                            If Not ModoContingenciaEcf Then
                                If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                                    EcfRelatorioImprime(TextosRepique)
                                    EcfRelatorioFecha()
                                Else
                                    GravaImpressaoProducao(NumeroCaixa, Idloja, "MESA", "MESA", "0", "REPIQUE")
                                End If
                            Else
                                GravaImpressaoProducao(NumeroCaixa, Idloja, "MESA", "MESA", "0", "REPIQUE")
                            End If

                        End If
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            Return False
        End Try
    End Function

End Module
