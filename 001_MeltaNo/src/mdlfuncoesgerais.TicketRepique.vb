' Records and prints two kinds of cashier slips against the store's MySQL tables through
' RealizaConecaoMysqlDinamicaDataTable. It uses module-level session values such as Idloja,
' NumeroCaixa and the opening operator. Counter tickets are inserted into gw_controleticket and
' read back by newest id, then given a barcode: PreecheCampos pads the id to twelve digits and
' CalculaDigitoVerificador appends a check digit. Courier receipts come from gw_recebimento_caixa,
' either for one order or as a per-courier summary with a total. The tip routine finds how far an
' order's non-cash payments exceed its net bill, writes that excess to gw_controle_repique once
' the user confirms, and can print a slip, sending it to the fiscal printer's management report
' when the ECF model is active and not in contingency, and to another print path otherwise.
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais

    ''' <summary>
    ''' Left-pads ConteudoCampo with ValorPreenchimento until its length reaches QtdCampos; content
    ''' already that long or longer is returned unchanged, not cut. For example, "57" with 12 and
    ''' "0" gets ten zeros prepended, giving "000000000057". A multi-character fill string is
    ''' prepended whole on each pass, so the result can then be longer than QtdCampos.
    ''' </summary>
    Function PreecheCampos(ByVal ConteudoCampo As String, ByVal QtdCampos As Integer, ByVal ValorPreenchimento As String) As String
        Try
            QtdCampos = QtdCampos - Len(ConteudoCampo)
            If QtdCampos > 0 Then
                For i As Integer = 1 To QtdCampos
                    ConteudoCampo = ValorPreenchimento & ConteudoCampo
                Next
                Return ConteudoCampo
            Else
                Return ConteudoCampo
            End If

        Catch ex As Exception
            ' After the error is logged the function leaves without a Return, so the caller
            ' receives Nothing.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Writes one ticket row for the current cash session and returns its id as text, or "0" when
    ''' the id cannot be read back. The session columns (store, opening number, cashier, operator,
    ''' base date) come from module-level values, and only the caller's strings and the operator
    ''' name pass through EscapaValorSql.
    ''' </summary>
    Function VendasGravaTicketBalcao(ByVal CodigoProdutoTicket As String, ByVal DescricaoProduto As String, ByVal PacoteImpressao As String, ByVal NumeroPedidoTicket As String) As String
        Try

            RealizaConecaoMysqlDinamicaDataTable("insert into gw_controleticket (idloja,numero_abertura,numero_pedido,numero_caixa,codigo_operador,nome_operador,codigo_produto,descricao,data_venda,pacote,data_base) values ('" & Idloja & "','" & NumeroFechamentoCaixa & "','" & EscapaValorSql(NumeroPedidoTicket) & "','" & NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & EscapaValorSql(CodigoProdutoTicket) & "','" & EscapaValorSql(DescricaoProduto) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaValorSql(PacoteImpressao) & "','" & DataBaseMovimentoCaixa & "')", 1, 30, True)

            Dim TableId As New DataTable
            ' The new id is found again as the newest non-deleted row for this store, cashier and
            ' product, so this select must come after the insert for the insert's row to be the
            ' one returned.
            TableId = RealizaConecaoMysqlDinamicaDataTable("select id from gw_controleticket where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' and codigo_produto='" & EscapaValorSql(CodigoProdutoTicket) & "' order by id desc limit 0,1", 1, 30, True)

            If TableId.Rows.Count > 0 Then
                Dim NumeroCodigoBarra As String
                ' The id is padded to twelve digits and given a thirteenth check digit; for id 57
                ' that is "000000000057" and then "0000000000574". The string "12" is converted to
                ' the Integer length parameter.
                NumeroCodigoBarra = CalculaDigitoVerificador(PreecheCampos(TableId.Rows(0).Item("id"), "12", "0"))
                ' The barcode is stored back on the same row whose id it was built from.
                RealizaConecaoMysqlDinamicaDataTable("update gw_controleticket set codigo_barra='" & NumeroCodigoBarra & "' where id='" & TableId.Rows(0).Item("id") & "'", 1, 30, True)

                Return TableId.Rows(0).Item("id")
            Else
                ' Reached when the select finds no row; the user is told and the caller gets "0"
                ' instead of an id.
                MsgBox("Ocorreu um erro para obter o numero do ticket!", MsgBoxStyle.Critical, "Cydarel")
                Return "0"
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

    ''' <summary>
    ''' Builds a 13-character code from 12 digits by appending a weighted check digit. Input shorter
    ''' than 12 gets a single leading zero, and longer input is cut to its first 12 characters. A
    ''' non-digit character makes CDbl throw, and the function then returns "0".
    ''' </summary>
    Private Function CalculaDigitoVerificador(ByVal EAN As String) As String
        Dim total, i, DV As Integer
        Dim vetor() As Integer
        Try
            If Len(EAN) < 12 Then
                EAN = "0" & EAN
            Else
                EAN = Mid(EAN, 1, 12)
            End If


            ' Weights are read from index 1 onward, so the twelve digits are multiplied
            ' alternately by 1 and 3, starting with 1.
            vetor = New Integer() {13, 1, 3, 1, 3, 1, 3, 1, 3, 1, 3, 1, 3}
            For i = 1 To 12
                ' For "000000000057" only the eleventh digit (5 times weight 1) and the twelfth (7
                ' times weight 3) add anything, giving a total of 26.
                total += CDbl(Mid(EAN, i, 1)) * vetor(i)
            Next
            ' The check digit is ten minus the last digit of the total, or 0 when that digit is 0;
            ' a total of 26 gives 10 - 6 = 4, and a total of 30 gives 0.
            DV = IIf(CDbl(Right(total, 1)) = 0, 0, 10 - Val(Right(total, 1)))
            Return EAN & DV
        Catch ex As Exception
            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' When resumo is False, numeroControle is matched against numero_pedido and only the first row
    ''' is printed. When True, it is matched against cod_entregador, and every receipt for that
    ''' courier is listed in delivery-control order with a summed fee. Returns True once text has
    ''' been sent to print; with no rows, or after an exception shown in a message box, it returns
    ''' False, the Boolean default.
    ''' </summary>
    Public Function ImprimeComprovanteMotoboy(ByVal numeroControle As String, ByVal resumo As Boolean) As Boolean
        Try

            Dim TableMotoPed As New DataTable
            Dim TextoImpressao As String = ""

            If resumo = False Then
                TableMotoPed = RealizaConecaoMysqlDinamicaDataTable("select * from gw_recebimento_caixa where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaValorSql(numeroControle) & "'", 1, 30, True)
            Else
                TableMotoPed = RealizaConecaoMysqlDinamicaDataTable("select * from gw_recebimento_caixa where excluido=0 and idloja='" & Idloja & "' and cod_entregador='" & EscapaValorSql(numeroControle) & "' order by numero_controle_delivery asc", 1, 30, True)
            End If


            If TableMotoPed.Rows.Count > 0 Then

                TextoImpressao = "<e>ENTREGADOR</e>" & vbNewLine

                If resumo = False Then
                    TextoImpressao = TextoImpressao & "Nº Pedido: <e>" & TableMotoPed.Rows(0).Item("numero_controle_delivery") & "</e>" & vbNewLine
                    TextoImpressao = TextoImpressao & "Nº Ctrl: " & TableMotoPed.Rows(0).Item("numero_pedido") & vbNewLine
                    TextoImpressao = TextoImpressao & "Data: <e>" & TableMotoPed.Rows(0).Item("datahora") & "</e>" & vbNewLine
                    TextoImpressao = TextoImpressao & "N.Estacao: " & TableMotoPed.Rows(0).Item("numero_caixa") & vbNewLine
                    TextoImpressao = TextoImpressao & "Entregador: " & TableMotoPed.Rows(0).Item("nome_entregador") & vbNewLine
                    TextoImpressao = TextoImpressao & "Taxa R$ : " & "<e>" & FormataMoedaBrasil2CasasDecimais(TableMotoPed.Rows(0).Item("servico")) & "</e>" & vbNewLine
                    TextoImpressao = TextoImpressao & "----------------------------------------" & vbNewLine
                Else

                    Dim valorTotal As Decimal = 0.0

                    ' The courier name is taken from the first row only, as every row in this
                    ' branch was selected by the same courier code.
                    TextoImpressao = TextoImpressao & "Entregador: " & TableMotoPed.Rows(0).Item("nome_entregador") & vbNewLine

                    For i2 As Integer = 0 To TableMotoPed.Rows.Count - 1
                        TextoImpressao = TextoImpressao & "Nº Pedido: <e>" & TableMotoPed.Rows(i2).Item("numero_controle_delivery") & "</e>" & vbNewLine
                        TextoImpressao = TextoImpressao & "Nº Ctrl: " & TableMotoPed.Rows(i2).Item("numero_pedido") & vbNewLine
                        TextoImpressao = TextoImpressao & "Data: <e>" & TableMotoPed.Rows(i2).Item("datahora") & "</e>" & vbNewLine
                        TextoImpressao = TextoImpressao & "Taxa R$ : " & "<e>" & FormataMoedaBrasil2CasasDecimais(TableMotoPed.Rows(i2).Item("servico")) & "</e>" & vbNewLine
                        TextoImpressao = TextoImpressao & "----------------------------------------" & vbNewLine
                        ' The fees are summed as Decimal for the closing total; for example fees
                        ' of 5.00 and 7.50 print a total of 12.50.
                        valorTotal = valorTotal + CType(TableMotoPed.Rows(i2).Item("servico"), Decimal)
                    Next

                    TextoImpressao = TextoImpressao & "Total R$ : " & "<e>" & FormataMoedaBrasil2CasasDecimais(valorTotal) & "</e>" & vbNewLine
                    TextoImpressao = TextoImpressao & "----------------------------------------" & vbNewLine
                End If

                ' The ECF management report is used only for the ECF model, outside contingency,
                ' and when the report opens; every other case falls back to
                ' ImpressaoGeralNaoFiscal with a freshly generated print number.
                If ModeloEmissorCupomFiscal = "ECF" Then
                    If ModoContingenciaEcf = False Then
                        If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                            EcfRelatorioImprime(TextoImpressao)
                            EcfRelatorioFecha()
                        Else
                            ImpressaoGeralNaoFiscal(GeraNumeroImpressao(), TextoImpressao & vbNewLine, True)
                        End If
                    Else
                        ImpressaoGeralNaoFiscal(GeraNumeroImpressao(), TextoImpressao & vbNewLine, True)
                    End If
                Else
                    ImpressaoGeralNaoFiscal(GeraNumeroImpressao(), TextoImpressao & vbNewLine, True)
                End If
                Return True
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
        End Try
    End Function

    ''' <summary>
    ''' Records the tip on an order as the part of its cheque, credit, debit and ticket payments
    ''' above TotalLiquidoConta. Nothing is written unless those payments exceed the bill and the
    ''' user confirms. Returns True in all of these cases, including when no tip is recorded, and
    ''' False only after an exception has been logged.
    ''' </summary>
    Public Function VendasControleRepique(ByVal NumeroPedidoRepiqeu As String, ByVal TotalLiquidoConta As String) As Boolean
        Try
            Dim NumeroController As Integer = GeraNumeroRandow()
            Dim ValorInsert As Double = 0.0, TextoImpressout As String = ""
            Dim TableControleRepique As New DataTable, TableControleSaldoTroco As New DataTable
            Dim ValorDinheiro As Double = 0.0, ValorCredito As Double = 0.0, ValorTicket As Double = 0.0
            Dim GravaControle As Boolean = True
            Dim TableCodidoAtendente As New DataTable
            Dim CodigoAtendente As String = "", NomeAtendente As String = ""

            ' Grouping by tipo gives at most one summed row per payment type; ValorDinheiro ends
            ' up holding the cheque total and ValorCredito the credit plus debit total.
            TableControleRepique = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor,tipo from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaValorSql(NumeroPedidoRepiqeu) & "' and (tipo='CHEQUE' or tipo='CREDITO' or tipo='DEBITO' or tipo='TICKET') group by tipo", 1, 30, True)
            If TableControleRepique.Rows.Count > 0 Then
                For i As Integer = 0 To TableControleRepique.Rows.Count - 1
                    If IsDBNull(TableControleRepique.Rows(i).Item("valor")) = False Then
                        Select Case TableControleRepique.Rows(i).Item("tipo")
                            Case "TICKET"
                                ValorTicket = TableControleRepique.Rows(i).Item("valor")
                            Case "CREDITO", "DEBITO", "CARTAO"
                                ValorCredito = ValorCredito + TableControleRepique.Rows(i).Item("valor")
                            Case "CHEQUE"
                                ValorDinheiro = TableControleRepique.Rows(i).Item("valor")
                        End Select
                    End If
                Next
            End If

            ValorCredito = ValorCredito + ValorTicket

            ' This second query sums all four types into one figure, and that figure, not the
            ' per-type values, decides whether there is a tip and how large it is.
            TableControleRepique = RealizaConecaoMysqlDinamicaDataTable("select sum(valor) as valor from gw_caixa_detalha where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaValorSql(NumeroPedidoRepiqeu) & "' and (tipo='CHEQUE' or tipo='CREDITO' or tipo='DEBITO' or tipo='TICKET')", 1, 30, True)
            If TableControleRepique.Rows.Count > 0 Then

                If IsDBNull(TableControleRepique.Rows(0).Item("valor")) = False Then
                    ' TotalLiquidoConta arrives as text and is converted to a number here and in
                    ' the subtraction below, so it must parse as a number. A null sum, meaning no
                    ' matching payments, skips everything that follows.
                    If CDbl(TableControleRepique.Rows(0).Item("valor")) > TotalLiquidoConta Then

                        ' The tip is credited to an attendant. Table and card modules use the
                        ' attendant on the earliest finished table movement of the order, falling
                        ' back to the operator who opened the cash session; every other module
                        ' uses that operator directly.
                        Select Case ModuloVendaGeral
                            Case "MESA", "CARTAO"
                                TableCodidoAtendente = RealizaConecaoMysqlDinamicaDataTable("select codigo_atendente,nome_atendente from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and finalizado=1 and numero_pedido='" & EscapaValorSql(NumeroPedidoRepiqeu) & "' order by id asc limit 0,1", 1, 30, True)
                                If TableCodidoAtendente.Rows.Count > 0 Then
                                    CodigoAtendente = TableCodidoAtendente.Rows(0).Item("codigo_atendente")
                                    NomeAtendente = TableCodidoAtendente.Rows(0).Item("nome_atendente")
                                Else
                                    CodigoAtendente = CodigoUsuarioAbertura
                                    NomeAtendente = NomeUsuarioAbertura
                                End If
                            Case "BALCAO"
                                CodigoAtendente = CodigoUsuarioAbertura
                                NomeAtendente = NomeUsuarioAbertura
                            Case "DELIVERY"
                                CodigoAtendente = CodigoUsuarioAbertura
                                NomeAtendente = NomeUsuarioAbertura
                            Case Else
                                CodigoAtendente = CodigoUsuarioAbertura
                                NomeAtendente = NomeUsuarioAbertura
                        End Select

                        ' Payments totalling 180 on a bill of 100 give a tip of 80.
                        ValorInsert = CDbl(TableControleRepique.Rows(0).Item("valor")) - TotalLiquidoConta

                        If MsgBox("Você confirma o valor de R$ " & FormataMoedaBrasil2CasasDecimais(ValorInsert) & ", para repique?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then

                            ' A cheque row is written only when the cheque alone exceeds the whole
                            ' bill, with the cheque's amount minus the bill; the card and ticket row
                            ' then takes the rest of the tip. The cheque column is "1" for cheque
                            ' and "2" for card or ticket.
                            If ValorDinheiro > TotalLiquidoConta Then
                                ' With cheque 150, card 30 and a bill of 100, the tip is 80 and
                                ' the cheque row gets 150 - 100 = 50.
                                ValorDinheiro = ValorDinheiro - TotalLiquidoConta
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,numero_pedido) values ('" & NumeroCaixa & "','" & Idloja & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & CodigoAtendente & "','" & EscapaValorSql(NomeAtendente) & "','" & FormataMoedaMysql(ValorDinheiro) & "','" & "1" & "','" & EscapaValorSql(NumeroPedidoRepiqeu) & "')", 1, 30, True)
                                GravaControle = False
                            End If

                            ' Continuing that example, 80 > 50, so a card and ticket row of 30 is
                            ' written and the two rows add up to the whole tip. With a cheque of
                            ' 130 alone on a bill of 100, the tip and the cheque row are both 30,
                            ' and no second row is written.
                            If GravaControle = False And ValorInsert > ValorDinheiro Then
                                ValorCredito = ValorInsert - ValorDinheiro
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,numero_pedido) values ('" & NumeroCaixa & "','" & Idloja & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & CodigoAtendente & "','" & EscapaValorSql(NomeAtendente) & "','" & FormataMoedaMysql(ValorCredito) & "','" & "2" & "','" & EscapaValorSql(NumeroPedidoRepiqeu) & "')", 1, 30, True)
                                GravaControle = False
                            End If

                            ' When the cheque alone does not exceed the bill, one row with the combined
                            ' excess is written under "2". For example, cheque 60 plus card 60 on
                            ' a bill of 100 gives 20.
                            If GravaControle = True Then
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_controle_repique (numero_caixa,idloja,numero_abertura,codigo_operador,nome_operador,datahora,data_base,codigo_atendente,nome_atendente,valor,cheque,numero_pedido) values ('" & NumeroCaixa & "','" & Idloja & "','" & NumeroFechamentoCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaValorSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & DataBaseMovimentoCaixa & "','" & CodigoAtendente & "','" & EscapaValorSql(NomeAtendente) & "','" & FormataMoedaMysql(ValorInsert) & "','" & "2" & "','" & EscapaValorSql(NumeroPedidoRepiqeu) & "')", 1, 30, True)
                            End If

                            ' When the NaoImprimirRepique setting is on, printing is skipped
                            ' entirely; the rows written above are kept either way.
                            If ConfiguracaoSistema.Geral.NaoImprimirRepique = False Then

                                TextoImpressout = "<e>REPIQUE</e>" & vbNewLine
                                ' Date.Now is turned into text using the current culture's date
                                ' and time format.
                                TextoImpressout = TextoImpressout & "Data: " & Date.Now & vbNewLine
                                TextoImpressout = TextoImpressout & "N.Estacao: " & NumeroCaixa & vbNewLine
                                TextoImpressout = TextoImpressout & "Atendente: " & NomeAtendente & vbNewLine
                                ' The slip shows the whole tip ValorInsert, not how it was split
                                ' between rows.
                                TextoImpressout = TextoImpressout & "Valor: " & "<e>" & FormataMoedaBrasil2CasasDecimais(ValorInsert) & "</e>"

                                If ModeloEmissorCupomFiscal = "ECF" Then
                                    If ModoContingenciaEcf = False Then
                                        If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                                            EcfRelatorioImprime(TextoImpressout)
                                            EcfRelatorioFecha()
                                        Else
                                            ' Here the slip text is not printed;
                                            ' GravaImpressaoProducao is called with the cashier,
                                            ' store and REPIQUE labels, and TextoImpressout is not
                                            ' passed to it.
                                            GravaImpressaoProducao(NumeroCaixa, Idloja, "MESA", "MESA", "0", "REPIQUE")
                                        End If
                                    Else
                                        GravaImpressaoProducao(NumeroCaixa, Idloja, "MESA", "MESA", "0", "REPIQUE")
                                    End If
                                Else
                                    ImpressaoGeralNaoFiscal(GeraNumeroImpressao(), TextoImpressout & vbNewLine, True)
                                End If

                            End If
                        End If
                    End If
                End If


            End If
            ' Reached whether or not a tip was found, confirmed or recorded.
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

End Module
