' Prints customer credit ("pendura") receipts, records an order's manual discount and surcharge
' totals, and prints one ticket per unit sold at the counter, all driven by module-level state
' such as Idloja, NumeroCaixa, ModuloVendaGeral and ModeloEmissorCupomFiscal. Data comes from
' MySQL through RealizaConecaoMysqlDinamicaDataTable, with most text values passed through
' TextoSqlSeguro before being placed between quotes. Printing either goes through an ECF
' managerial report, which must be opened, written and closed in that order, or through a print
' number from GeraNumeroImpressao handed to ImpressaoGeralNaoFiscal. Failures show a message box
' and return False, and exceptions are logged through GravaErroGeral.
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais


    ''' <summary>
    ''' Turns any value into text, with Nothing becoming an empty string through the concatenation,
    ''' then has MySqlHelper.EscapeString escape quote and backslash characters so the result can be
    ''' placed inside a single-quoted SQL literal.
    ''' </summary>
    Private Function TextoSqlSeguro(ByVal Valor As Object) As String
        Return MySqlHelper.EscapeString(CStr(Valor & ""))
    End Function

    ''' <summary>
    ''' Prints one credit receipt per configured copy for the order's pendura. Returns False when
    ''' the customer row is missing, when the ECF report or the non-fiscal receipt cannot be
    ''' printed, or when an exception occurs. It returns True without printing when the order has
    ''' no pendura rows.
    ''' </summary>
    Public Function VendasImprimirReciboPendura(ByVal NumeroPedidoPendura As String) As Boolean

        Dim Cont As Integer
        Dim QtdeVias As Integer
        Dim NumeroZZZZZZ As Integer
        Dim NumeroXXXXXXX As Integer
        Dim TabelaPenduras As DataTable
        Dim TabelaCliente As DataTable
        Dim SaldoLiquidoCliente As Double
        Dim SaldoAtualPlusPendura As Double
        Dim SaldoAtualStr As String
        Dim SaldoLiquidoClienteStr As String
        Dim CodCliente As String
        Dim numerolinha As Integer
        Dim DescOBS As String
        Dim NumeroImpressaoPendura As String
        Try
            Cont = 0
            'Gera o número randomico para o pedido
            NumeroZZZZZZ = GeraNumeroRandow()
            NumeroXXXXXXX = GeraNumeroRandow()
            CodCliente = ""
            TabelaPenduras = New DataTable
            TabelaCliente = New DataTable
            ' Every pendura row of this order in this store produces its own set of receipts, so
            ' an order can print receipts for several customers.
            TabelaPenduras = RealizaConecaoMysqlDinamicaDataTable("select * from gw_penduras where numero_pedido='" & TextoSqlSeguro(NumeroPedidoPendura) & "' and idloja='" & TextoSqlSeguro(Idloja) & "'", 1, 30, True)
            ' With no rows the loop is skipped and the function still returns True without
            ' printing anything.
            If TabelaPenduras.Rows.Count > 0 Then
                For Cont = 0 To TabelaPenduras.Rows.Count - 1
                    ' Kept in a separate variable so the error message further down can name the
                    ' customer that failed.
                    CodCliente = TabelaPenduras.Rows(Cont).Item("cod_cliente")
                    ' Only the first customer row is used; an empty result aborts the whole
                    ' function at the Else branch.
                    TabelaCliente = RealizaConecaoMysqlDinamicaDataTable("select * from gw_clientes where id='" & TextoSqlSeguro(TabelaPenduras.Rows(Cont).Item("cod_cliente")) & "'", 1, 30, True)
                    If TabelaCliente.Rows.Count > 0 Then
                        ' The previous balance is rebuilt by adding the pendura back onto the
                        ' stored balance. For example, saldo 50.00 and valor_pendura 30.00 print
                        ' Saldo Anterior 80.00, Total Pendurado 30.00 and Saldo Atual 50.00.
                        SaldoAtualPlusPendura = CDbl(TabelaCliente.Rows(0).Item("saldo")) + CDbl(TabelaPenduras.Rows(Cont).Item("valor_pendura"))
                        SaldoLiquidoCliente = TabelaCliente.Rows(0).Item("saldo")
                        SaldoLiquidoClienteStr = FormataMoedaBrasil2CasasDecimais(SaldoLiquidoCliente)
                        SaldoAtualStr = FormataMoedaBrasil2CasasDecimais(SaldoAtualPlusPendura)
                        'Se a variável estiver corrompida seta as vias pra 1
                        If IsNumeric(NumeroViasPendura) = False Then
                            NumeroViasPendura = "1"
                        End If
                        If CInt(NumeroViasPendura) <= 0 Then
                            NumeroViasPendura = "1"
                        End If
                        ' The string copy count is converted to the loop bound, and each pass
                        ' builds and prints one full copy of the receipt.
                        For QtdeVias = 1 To NumeroViasPendura
                            DescOBS = "Comprovante de Pendura" & vbCrLf
                            DescOBS = DescOBS & "Cód: " & CodCliente & vbCrLf
                            DescOBS = DescOBS & "Nome Cliente: " & TabelaCliente.Rows(0).Item("nome") & " " & TabelaCliente.Rows(0).Item("sobrenome") & vbCrLf
                            ' Club installations print the membership number where other
                            ' installations print the telephone.
                            If ControleClube = "1" Then
                                DescOBS = DescOBS & "Matricula: " & TabelaCliente.Rows(0).Item("numero_matricula") & vbCrLf
                            Else
                                DescOBS = DescOBS & "Telefone: " & TabelaCliente.Rows(0).Item("telefone") & vbCrLf
                            End If

                            DescOBS = DescOBS & "Data Hora: " & Date.Now & vbCrLf
                            DescOBS = DescOBS & "Nº Caixa: " & NumeroCaixa & vbCrLf
                            DescOBS = DescOBS & "Op: " & NomeUsuarioAbertura & vbCrLf
                            DescOBS = DescOBS & "Nº Pedido: " & NumeroPedidoPendura & vbCrLf
                            DescOBS = DescOBS & "------------------------------------------------" & vbCrLf
                            'imprime o saldo anterior
                            numerolinha = 48 - (15 + Len(SaldoAtualStr))
                            DescOBS = DescOBS & "Saldo Anterior:" & Space(numerolinha) & SaldoAtualStr & vbCrLf
                            ' "Total Pendurado:" is 16 characters, so the pendura value is
                            ' formatted twice, once to measure it and once to print it.
                            numerolinha = 48 - (16 + Len(FormataMoedaBrasil2CasasDecimais(TabelaPenduras.Rows(Cont).Item("valor_pendura"))))
                            DescOBS = DescOBS & "Total Pendurado:" & Space(numerolinha) & FormataMoedaBrasil2CasasDecimais(TabelaPenduras.Rows(Cont).Item("valor_pendura")) & vbCrLf
                            ' "Saldo Atual:" is 12 characters; the stored balance is printed here
                            ' unchanged.
                            numerolinha = 48 - (12 + Len(SaldoLiquidoClienteStr))
                            DescOBS = DescOBS & "Saldo Atual:" & Space(numerolinha) & SaldoLiquidoClienteStr & vbCrLf
                            ' The blank lines leave room above the signature line.
                            DescOBS = DescOBS & vbCrLf & vbCrLf & vbCrLf
                            DescOBS = DescOBS & "Ass:--------------------------------------------" & vbCrLf
                            ''Imprime a via avulsa independente se for ecf ou não fiscal
                            If ModeloEmissorCupomFiscal = "ECF" Then
                                'Verifica se o ecf não esta em modo de contingência antes de fazer qualquer coisa
                                If mdlecf.ModoContingenciaEcf = False Then
                                    ' If the report cannot be opened, the function returns at
                                    ' once. Copies or customers already printed in earlier passes
                                    ' stay printed.
                                    If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                                        MsgBox("Não foi possível selecionar o cliente com o Código: " & CodCliente & ",operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                        Return False
                                    End If
                                    'Imprime a via avulsa
                                    If EcfRelatorioImprime(DescOBS) = False Then
                                        ' The report is closed before returning so the ECF is not
                                        ' left with an open managerial report.
                                        EcfRelatorioFecha()
                                        MsgBox("Não foi possível selecionar o cliente com o Código: " & CodCliente & ",operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                        Return False
                                    End If
                                    ' The close result is not checked on the success path.
                                    EcfRelatorioFecha()
                                Else
                                    'Caso esteja em contingência temos que emitir pela impressora não fiscal
                                    NumeroImpressaoPendura = GeraNumeroImpressao()
                                    If IsNumeric(NumeroImpressaoPendura) = False OrElse ImpressaoGeralNaoFiscal(NumeroImpressaoPendura, DescOBS, True) = False Then
                                        MsgBox("Ocorreu um erro na impressão do Comprovante de Pendura!", MsgBoxStyle.Critical, "Cydarel")
                                        Return False
                                    End If
                                End If
                            Else
                                NumeroImpressaoPendura = GeraNumeroImpressao()
                                If IsNumeric(NumeroImpressaoPendura) = False OrElse ImpressaoGeralNaoFiscal(NumeroImpressaoPendura, DescOBS, True) = False Then
                                    MsgBox("Ocorreu um erro na impressão do Comprovante de Pendura!", MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                            End If
                            DescOBS = ""
                        Next
                    Else
                        ' A missing customer cancels the remaining pendura rows, even if receipts
                        ' for earlier rows were already printed.
                        MsgBox("Não foi possível selecionar o cliente com o Código: " & CodCliente & ",operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                Next
            End If
            ' Reached both after all receipts print and when the order has no pendura rows.
            Return True
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Opens the general search form modally while both routing globals, FormPrincipalVendas and
    ''' FormTecladoVirtual, point at the caller's identifier, then puts their earlier values back.
    ''' </summary>
    Public Sub CarregaFormProcura(ByVal ApontamentoLocalAcionado As String)
        Try
            'Variaveis para guardar os dados dos apontamentos originais
            Dim ApontamentoOriginalPrincipal As String = ""
            Dim ApontamentoOriginalTeclado As String = ""
            'Guarda o valor de origem para poder voltar a original depois de usado
            ApontamentoOriginalPrincipal = FormPrincipalVendas
            ApontamentoOriginalTeclado = FormTecladoVirtual
            'Carrega a procura geral
            FormPrincipalVendas = ApontamentoLocalAcionado
            FormTecladoVirtual = ApontamentoLocalAcionado
            ' ShowDialog blocks until the search form closes, so the restore below runs only after
            ' the user finishes.
            frm_procura_geral.ShowDialog()

            ' If ShowDialog throws, these restores are skipped and both globals keep the caller's
            ' identifier.
            FormTecladoVirtual = ApontamentoOriginalTeclado
            FormPrincipalVendas = ApontamentoOriginalPrincipal

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sums the manual discount and surcharge on the order's items and writes each positive total
    ''' as one row in gw_desconto_produto, so the function inserts at most two rows per call.
    ''' </summary>
    Public Function VendasDescontoAcrescimo(ByVal NumeroPedidoDesconto As String) As Boolean
        Try
            Dim TabelaDescontoAcrescimoPedido As New DataTable
            Dim Operador As String
            Operador = "0"
            'Se não houver gerente informado usa o operador que abriu o caixa
            If Not IsNumeric(CodigoGerente) = True Then
                CodigoGerente = CodigoUsuarioAbertura
                NomeGerente = NomeUsuarioAbertura
            End If
            ' For any module other than these three, the table stays empty, nothing is inserted
            ' and True is returned.
            Select Case ModuloVendaGeral
                Case "BALCAO"
                    ' An aggregate without GROUP BY yields one row even when nothing matches, with
                    ' NULL sums in that case, which the IsDBNull checks below handle.
                    TabelaDescontoAcrescimoPedido = RealizaConecaoMysqlDinamicaDataTable("select sum(desconto_manual) as desconto,sum(acrescimo_manual) as acrescimo,local_desc_acres from gw_balcao_temp where excluido=0 and idloja='" & TextoSqlSeguro(Idloja) & "' and numero_pedido='" & TextoSqlSeguro(NumeroPedidoDesconto) & "'", 1, 30, True)
                Case "CARTAO", "MESA"
                    Dim criteriomesa As String
                    Dim criteriocartao As String
                    Dim Linha As Integer
                    criteriomesa = ""
                    criteriocartao = ""
                    'pegando os cartões
                    For Linha = 0 To frm_vendas_recebimento.grdViewCartao.RowCount - 1
                        If criteriomesa = "" Then
                            criteriomesa = " excluido=0 and baixa=0 and finalizado=1 and idloja='" & TextoSqlSeguro(Idloja) & "' and mesa='" & TextoSqlSeguro(frm_vendas_recebimento.grdViewCartao.GetRowCellValue(Linha, "Numero").ToString) & "'"
                        Else
                            criteriomesa = criteriomesa & " or ( excluido=0 and baixa=0 and finalizado=1 and idloja='" & TextoSqlSeguro(Idloja) & "' and mesa='" & TextoSqlSeguro(frm_vendas_recebimento.grdViewCartao.GetRowCellValue(Linha, "Numero").ToString) & "')"
                        End If
                    Next
                    ' For tables and cards the rows are chosen by table number and open status,
                    ' not by NumeroPedidoDesconto, which is used only in the inserted row.
                    TabelaDescontoAcrescimoPedido = RealizaConecaoMysqlDinamicaDataTable("select sum(desconto_manual) as desconto,sum(acrescimo_manual) as acrescimo,local_desc_acres from gw_mov_mesas where " & criteriomesa, 1, 30, True)
            End Select
            If TabelaDescontoAcrescimoPedido.Rows.Count > 0 Then
                If IsDBNull(TabelaDescontoAcrescimoPedido.Rows(0).Item("desconto")) = False Then
                    ' Only positive totals are recorded; a zero or negative sum inserts nothing.
                    If CDbl(TabelaDescontoAcrescimoPedido.Rows(0).Item("desconto")) > 0 Then
                        ' The sum fills both digitado and valor, the type is fixed as "VALOR
                        ' FIXO", and local_desc_acres goes into descricaodesconto_cadastro. The
                        ' insert's result is not checked.
                        Call RealizaConecaoMysqlDinamicaDataTable("insert into gw_desconto_produto " & _
                                                                  "(idloja,numero_pedido,codigo_cliente,tipo,digitado,valor,datahora,codigo_operador,nome_operador,numero_caixa,periodo,modulo,numero_abertura,data_base,cod_gerente,nome_gerente,iddesconto_cadastro,descricaodesconto_cadastro,desconto_acrescimo) values " & _
                                                                  "('" & TextoSqlSeguro(Idloja) & "','" & _
                                                                  TextoSqlSeguro(NumeroPedidoDesconto) & "','" & _
                                                                  Operador & "','" & _
                                                                  "VALOR FIXO" & "','" & _
                                                                  FormataMoedaMysql(TabelaDescontoAcrescimoPedido.Rows(0).Item("desconto")) & "','" & _
                                                                  FormataMoedaMysql(TabelaDescontoAcrescimoPedido.Rows(0).Item("desconto")) & "','" & _
                                                                  ObterDataHoraPadraoMysql() & "','" & _
                                                                  TextoSqlSeguro(CodigoUsuarioAbertura) & "','" & _
                                                                  TextoSqlSeguro(NomeUsuarioAbertura) & "','" & _
                                                                  TextoSqlSeguro(NumeroCaixa) & "','" & _
                                                                  TextoSqlSeguro(PeriodoCaixa) & "','" & _
                                                                  TextoSqlSeguro(ModuloVendaGeral) & "','" & _
                                                                  TextoSqlSeguro(NumeroFechamentoCaixa) & "','" & _
                                                                  TextoSqlSeguro(DataBaseMovimentoCaixa) & "','" & _
                                                                  TextoSqlSeguro(CodigoGerente) & "','" & _
                                                                  TextoSqlSeguro(NomeGerente) & "','" & _
                                                                  "0" & "','" & _
                                                                  TextoSqlSeguro(TabelaDescontoAcrescimoPedido.Rows(0).Item("local_desc_acres")) & "','" & _
                                                                  "DESCONTO" & "')", 1, 30, True)
                    End If
                End If
                ' Mirrors the discount insert, with the surcharge sum and "ACRESCIMO" as the final
                ' column.
                If IsDBNull(TabelaDescontoAcrescimoPedido.Rows(0).Item("acrescimo")) = False Then
                    If CDbl(TabelaDescontoAcrescimoPedido.Rows(0).Item("acrescimo")) > 0 Then
                        Call RealizaConecaoMysqlDinamicaDataTable("insert into gw_desconto_produto " & _
                                                                  "(idloja,numero_pedido,codigo_cliente,tipo,digitado,valor,datahora,codigo_operador,nome_operador,numero_caixa,periodo,modulo,numero_abertura,data_base,cod_gerente,nome_gerente,iddesconto_cadastro,descricaodesconto_cadastro,desconto_acrescimo) values " & _
                                                                  "('" & TextoSqlSeguro(Idloja) & "','" & _
                                                                  TextoSqlSeguro(NumeroPedidoDesconto) & "','" & _
                                                                  Operador & "','" & _
                                                                  "VALOR FIXO" & "','" & _
                                                                  FormataMoedaMysql(TabelaDescontoAcrescimoPedido.Rows(0).Item("acrescimo")) & "','" & _
                                                                  FormataMoedaMysql(TabelaDescontoAcrescimoPedido.Rows(0).Item("acrescimo")) & "','" & _
                                                                  ObterDataHoraPadraoMysql() & "','" & _
                                                                  TextoSqlSeguro(CodigoUsuarioAbertura) & "','" & _
                                                                  TextoSqlSeguro(NomeUsuarioAbertura) & "','" & _
                                                                  TextoSqlSeguro(NumeroCaixa) & "','" & _
                                                                  TextoSqlSeguro(PeriodoCaixa) & "','" & _
                                                                  TextoSqlSeguro(ModuloVendaGeral) & "','" & _
                                                                  TextoSqlSeguro(NumeroFechamentoCaixa) & "','" & _
                                                                  TextoSqlSeguro(DataBaseMovimentoCaixa) & "','" & _
                                                                  TextoSqlSeguro(CodigoGerente) & "','" & _
                                                                  TextoSqlSeguro(NomeGerente) & "','" & _
                                                                  "0" & "','" & _
                                                                  TextoSqlSeguro(TabelaDescontoAcrescimoPedido.Rows(0).Item("local_desc_acres")) & "','" & _
                                                                  "ACRESCIMO" & "')", 1, 30, True)
                    End If
                End If
            End If
            ' Returns True whether zero, one or two rows were inserted.
            Return True
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Prints one ticket for every unit of every settled counter item on the order, optionally with
    ''' an EAN-13 barcode, using the ECF managerial report or the non-fiscal printer.
    ''' </summary>
    Public Function VendasTicket1a1(ByVal NumeroPedidoTicket As String) As Boolean
        Dim NumeroAleatorio As Integer
        Dim numeroimpressao As String
        Dim TabelaTicket1a1 As DataTable
        Dim codigobarras As String
        Dim DescOBS As String
        Dim item As Integer
        Dim linha As Integer
        Try
            ' These modules skip ticket printing and report success.
            If ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Or ModuloVendaGeral = "DELIVERY" Or ModuloVendaGeral = "BILHETERIA" Then
                Return True
            End If
            ' Forcing the shared contingency flag off for non-ECF printers makes the next check
            ' depend only on Ticket1a1Balcao. With an ECF in contingency, no tickets print and
            ' True is returned.
            If Not ModeloEmissorCupomFiscal = "ECF" Then
                ModoContingenciaEcf = False
            End If
            If Ticket1a1Balcao = "1" And ModoContingenciaEcf = False Then
                NumeroAleatorio = GeraNumeroRandow()
                TabelaTicket1a1 = New DataTable
                numeroimpressao = ""
                codigobarras = ""
                ' Only items marked baixa=1 and not deleted are ticketed.
                TabelaTicket1a1 = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=0 and baixa=1 and idloja='" & TextoSqlSeguro(Idloja) & "' and numero_pedido='" & TextoSqlSeguro(NumeroPedidoTicket) & "'", 1, 30, True)
                If TabelaTicket1a1.Rows.Count > 0 Then
                    For linha = 0 To TabelaTicket1a1.Rows.Count - 1
                        ' The quantity drives one ticket per unit. A row with qtd 3 prints "Item:
                        ' 1 de 3", "Item: 2 de 3" and "Item: 3 de 3".
                        For item = 1 To TabelaTicket1a1.Rows(linha).Item("qtd")
                            If ModeloEmissorCupomFiscal = "ECF" Then
                                ' Each unit opens its own report, which is closed after printing,
                                ' so every ticket comes out as a separate document.
                                If EcfRelatorioAbre(NumeroRelatorioGerencialProduto) = False Then
                                    MsgBox("Ocorreu um erro na impressão do documento segue o retorno do ecf:" & vbCrLf & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                            Else
                                ' On the non-fiscal path, each ticket gets its own print number,
                                ' and non-numeric text is shown as the error.
                                numeroimpressao = GeraNumeroImpressao()
                                If IsNumeric(numeroimpressao) = False Then
                                    MsgBox("Ocorreu um erro na impressão do Ticket segue o retorno:" & vbCrLf & numeroimpressao, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                            End If
                            DescOBS = "Venda Balcão" & vbCrLf
                            DescOBS = DescOBS & "N.Cx: " & NumeroCaixa & " Op: " & CodigoUsuarioAbertura & " Data: " & Date.Now & vbCrLf
                            DescOBS = DescOBS & "N.Ctrl: " & NumeroPedidoTicket & vbCrLf
                            DescOBS = DescOBS & "Item: " & item & " de " & CInt(TabelaTicket1a1.Rows(linha).Item("qtd")) & vbCrLf
                            ' The counter keyword is cut to 40 characters and wrapped in the same
                            ' <e> tag used for the product name.
                            If PalavraChaveBalcao <> "" Then DescOBS = DescOBS & "<e>" & Mid(PalavraChaveBalcao, 1, 40) & "</e>" & vbCrLf
                            DescOBS = DescOBS & "Produto                                         " & vbCrLf
                            DescOBS = DescOBS & "------------------------------------------------" & vbCrLf
                            ' Product descriptions longer than 40 characters are cut.
                            DescOBS = DescOBS & "<e>" & Mid(TabelaTicket1a1.Rows(linha).Item("descricao_produto"), 1, 40) & "</e>" & vbCrLf
                            'Se for Ticket código de barras gera o código de barras
                            If TicketCodigoBarras = "1" Then
                                ' A code is recorded for each unit through
                                ' VendasGravaTicketBalcao. It is then passed to PreecheCampos with
                                ' length 12 and fill "0", matching the 12 data digits of an EAN-13
                                ' barcode.
                                codigobarras = VendasGravaTicketBalcao(TabelaTicket1a1.Rows(linha).Item("codigo_produto"), TabelaTicket1a1.Rows(linha).Item("descricao_produto"), "Item: " & item & " de " & CInt(TabelaTicket1a1.Rows(linha).Item("qtd")), NumeroPedidoTicket)
                                DescOBS = DescOBS & "<ean13>" & PreecheCampos(codigobarras, 12, "0") & "</ean13>" & vbCrLf
                            End If
                            DescOBS = DescOBS & "------------------------------------------------" & vbCrLf
                            If ModeloEmissorCupomFiscal = "ECF" Then
                                If EcfRelatorioImprime(DescOBS) = False Then
                                    EcfRelatorioFecha()
                                    MsgBox("Ocorreu um erro na impressão do documento segue o retorno do ecf:" & vbCrLf & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                                ' A failed close is treated as a print failure as well.
                                If EcfRelatorioFecha() = False Then
                                    MsgBox("Ocorreu um erro na impressão do documento segue o retorno do ecf:" & vbCrLf & EcfMensagemErroRetorno & vbCrLf & "Operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                            Else
                                ' The print number obtained at the top of this unit's pass is used
                                ' here.
                                If ImpressaoGeralNaoFiscal(numeroimpressao, DescOBS, True) = False Then
                                    MsgBox("Ocorreu um erro na impressão do Ticket!", MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End If
                            End If
                        Next
                    Next
                Else
                    ' An order with no settled items counts as an error, unlike
                    ' VendasImprimirReciboPendura, which succeeds on empty input.
                    MsgBox("Não foi possível selecionar os produtos para emissão do ticket 1 a 1!", MsgBoxStyle.Critical, "Cydarel")
                    Return False
                End If
            End If
            ' Also reached when ticket printing is disabled or the ECF is in contingency.
            Return True
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

End Module
