' Records a customer's payment as credit on their balance, then uses the amount to settle that
' customer's open pendura entries, and prints a credit receipt. There is also a helper that
' downloads a file from the web. The credit routine reads the customer code from
' frm_pendura_controle.lblcodigo and the amount from frm_vendas_recebimento.lbltotal. It also uses
' module-level cash-register values such as NumeroCaixa, NumeroFechamentoCaixa, PeriodoCaixa and
' DataBaseMovimentoCaixa. It writes a gw_penduras_credito row keyed by numero_pedido, and the
' receipt routine reads that row back. The receipt routine therefore only prints something after
' the credit routine has run with the same order number.
Imports System.IO
Imports System.Security.Cryptography
Imports DevExpress.Utils
Imports MySql.Data.MySqlClient
Partial Module mdlfuncoesgerais
    ''' <summary>
    ''' Adds the received amount to the customer's saldo and logs the before and after balances. It
    ''' then pays open penduras oldest first until the amount runs out, and logs any leftover.
    ''' Returns False if the customer is not found, if a history write fails, or if any exception
    ''' occurs (those are logged through GravaErroGeral).
    ''' </summary>
    Function VendasPenduraCreditoCliente(ByVal NumeroPedidoPendura As String) As Boolean
        Try
            Dim ClassPenduras As New cls_penduras
            Dim TabelaCliente As New DataTable
            Dim contador As Integer
            Dim ValorLimite As Double
            Dim NumeroConecao As Integer
            Dim SaldoAtualConvert As String
            Dim SaldoAtual As Double
            Dim CreditoSaldoSistema As Double
            Dim CreditoSaldoSistemaConvert As String
            Dim LimiteRecebimento As Double


            ' The customer read, the balance update and the credit insert all share this
            ' connection number, while the pendura queries further down pass 1.
            NumeroConecao = GeraNumeroRandow()
            TabelaCliente = RealizaConecaoMysqlDinamicaDataTable("select saldo,nome,sobrenome,telefone from gw_clientes where id='" & MySqlHelper.EscapeString(frm_pendura_controle.lblcodigo.Text) & "'", NumeroConecao, 30, True)
            ' A customer code with no matching gw_clientes row skips every write and goes to the
            ' error message at the end.
            If TabelaCliente.Rows.Count > 0 Then
                SaldoAtual = TabelaCliente.Rows(0).Item("saldo")

                SaldoAtualConvert = FormataMoedaMysql(TabelaCliente.Rows(0).Item("saldo"))

                ' The new balance is the stored saldo plus the total shown on the payment form.
                ' For example, saldo 50 with a total of 100 gives 150, and 150 is both written to
                ' gw_clientes and logged as saldo_atual.
                CreditoSaldoSistema = CDbl(TabelaCliente.Rows(0).Item("saldo")) + CDbl(frm_vendas_recebimento.lbltotal.Text)
                ' Assigning the Double to a String converts it implicitly first; FormataMoedaMysql
                ' then reshapes that text for the update and insert that follow.
                CreditoSaldoSistemaConvert = CreditoSaldoSistema
                CreditoSaldoSistemaConvert = FormataMoedaMysql(CreditoSaldoSistemaConvert)

                'lança crédito ao cliente


                RealizaConecaoMysqlDinamicaDataTable("update gw_clientes set saldo='" & MySqlHelper.EscapeString(CreditoSaldoSistemaConvert) & "' where id='" & MySqlHelper.EscapeString(frm_pendura_controle.lblcodigo.Text) & "'", NumeroConecao, 30, True)

                'grava o histórico do pendura bem como o crédito
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_penduras_credito (idloja,cod_cliente,nome_cliente,telefone,datahora,data_base,codigo_operador,nome_operador,numero_caixa,periodo,modulo,numero_abertura,cupom,credito,saldo_anterior,saldo_atual,numero_pedido) values ('" & MySqlHelper.EscapeString(Idloja & "") & "','" & MySqlHelper.EscapeString(frm_pendura_controle.lblcodigo.Text) & "','" & MySqlHelper.EscapeString(TabelaCliente.Rows(0).Item("nome") & "") & " " & MySqlHelper.EscapeString(TabelaCliente.Rows(0).Item("sobrenome") & "") & "','" & MySqlHelper.EscapeString(TabelaCliente.Rows(0).Item("telefone") & "") & "','" & ObterDataHoraPadraoMysql() & "','" & MySqlHelper.EscapeString(DataBaseMovimentoCaixa & "") & "','" & MySqlHelper.EscapeString(CodigoUsuarioAbertura & "") & "','" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "','" & MySqlHelper.EscapeString(NumeroCaixa & "") & "','" & MySqlHelper.EscapeString(PeriodoCaixa & "") & "','PENDURA','" & MySqlHelper.EscapeString(NumeroFechamentoCaixa & "") & "','" & MySqlHelper.EscapeString(NumeroPedidoPendura & "") & "','" & MySqlHelper.EscapeString(FormataMoedaMysql(frm_vendas_recebimento.lbltotal.Text) & "") & "','" & MySqlHelper.EscapeString(SaldoAtualConvert & "") & "','" & MySqlHelper.EscapeString(CreditoSaldoSistemaConvert & "") & "','" & MySqlHelper.EscapeString(NumeroPedidoPendura & "") & "')", NumeroConecao, 30, True)

                Dim TablePendura As New DataTable

                ' LimiteRecebimento is the part of the payment still available to settle penduras;
                ' it shrinks as each entry is paid.
                LimiteRecebimento = frm_vendas_recebimento.lbltotal.Text
                ValorLimite = frm_vendas_recebimento.lbltotal.Text

                ' Only unpaid entries with a positive remaining amount are loaded, ordered by id
                ' ascending, so the oldest entry is settled first.
                TablePendura = RealizaConecaoMysqlDinamicaDataTable("select * from gw_penduras where cod_cliente='" & MySqlHelper.EscapeString(frm_pendura_controle.lblcodigo.Text) & "' and pago=0 and liquido_pendura>0 order by id asc", 1, 30, True)
                If TablePendura.Rows.Count > 0 Then

                    ' Example with a payment of 100 and open entries of 30, 50 and 40: the first
                    ' two are paid in full, leaving 20, and the third is paid partially, leaving
                    ' 20 outstanding on it. A payment of 150 pays all three and leaves 30 for the
                    ' leftover block after the loop.
                    For contador = 0 To TablePendura.Rows.Count - 1
                        Dim ValorLinha As Double = TablePendura.Rows(contador).Item("liquido_pendura")
                        ' A full payment happens when what remains covers the entry's whole
                        ' liquido_pendura; an exact match leaves 0 and the next entry falls to
                        ' Exit For.
                        If LimiteRecebimento >= ValorLinha Then 'pagamento integral
                            ' Rounding to two places keeps repeated Double subtractions from
                            ' drifting, so the later comparisons and the final leftover check see
                            ' cent values.
                            LimiteRecebimento = Math.Round(LimiteRecebimento - ValorLinha, 2)
                            'grava o pagamento da penduras
                            RealizaConecaoMysqlDinamicaDataTable("update gw_penduras set pago=1,datahora_pag='" & ObterDataAtualPadraoMysql() & "',database_pag='" & MySqlHelper.EscapeString(DataBaseMovimentoCaixa & "") & "',valor_pago='" & FormataMoedaMysql(ValorLinha) & "',numero_abertura_pag='" & MySqlHelper.EscapeString(NumeroFechamentoCaixa & "") & "',liquido_pendura='" & "0" & "' where id='" & MySqlHelper.EscapeString(TablePendura.Rows(contador).Item("id") & "") & "'", 1, 30, True)
                            'gravar histórico
                            With ClassPenduras
                                ' The same cls_penduras instance is reused for every history
                                ' record, so each branch sets all of these properties again before
                                ' GravarPenduraPaga.
                                .CodigoCliente = TablePendura.Rows(contador).Item("cod_cliente")
                                .Cupom = TablePendura.Rows(contador).Item("cupom")
                                .DataBasePendura = TablePendura.Rows(contador).Item("data_base")
                                .Modulo = TablePendura.Rows(contador).Item("modulo")
                                .NomeCliente = TablePendura.Rows(contador).Item("nome_cliente")
                                .NumeroFechamentoPago = NumeroFechamentoCaixa
                                .NumeroFechamentoPendurado = TablePendura.Rows(contador).Item("numero_abertura")
                                .NumeroPedidoPago = NumeroPedidoPendura
                                .NumeroPedidoPendurado = TablePendura.Rows(contador).Item("numero_pedido")
                                .Periodo = TablePendura.Rows(contador).Item("periodo")
                                .SobreNome = TablePendura.Rows(contador).Item("nome_cliente")
                                .Telefone = ""
                                .ValorPago = ValorLinha
                                ' A failed history write stops the loop and returns False. Updates
                                ' already made to gw_clients, gw_penduras_credito and earlier
                                ' entries stay in place.
                                Try
                                    .GravarPenduraPaga()
                                Catch ex2 As Exception
                                    MsgBox(ex2.Message, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End Try

                            End With


                        ElseIf LimiteRecebimento > 0 Then
                            ' Partial payment: ValorLinha becomes what is still owed, for example
                            ' 40 owed minus 20 available leaves 20 as the new liquido_pendura.
                            ValorLinha = ValorLinha - LimiteRecebimento
                            ' The row keeps pago=0 and receives the partial amount as valor_pago,
                            ' so it is picked up again by a later payment.
                            RealizaConecaoMysqlDinamicaDataTable("update gw_penduras set valor_pago='" & FormataMoedaMysql(LimiteRecebimento) & "',liquido_pendura='" & FormataMoedaMysql(ValorLinha) & "' where id='" & TablePendura.Rows(contador).Item("id") & "'", 1, 30, True)
                            'gravar histórico
                            With ClassPenduras
                                .CodigoCliente = TablePendura.Rows(contador).Item("cod_cliente")
                                .Cupom = TablePendura.Rows(contador).Item("cupom")
                                .DataBasePendura = TablePendura.Rows(contador).Item("data_base")
                                .Modulo = TablePendura.Rows(contador).Item("modulo")
                                .NomeCliente = TablePendura.Rows(contador).Item("nome_cliente")
                                .NumeroFechamentoPago = NumeroFechamentoCaixa
                                .NumeroFechamentoPendurado = TablePendura.Rows(contador).Item("numero_abertura")
                                .NumeroPedidoPago = NumeroPedidoPendura
                                .NumeroPedidoPendurado = TablePendura.Rows(contador).Item("numero_pedido")
                                .Periodo = TablePendura.Rows(contador).Item("periodo")
                                .SobreNome = TablePendura.Rows(contador).Item("nome_cliente")
                                .Telefone = ""
                                .ValorPago = LimiteRecebimento
                                Try
                                    .GravarPenduraPaga()
                                    ' Zeroing the remainder only after a successful write makes
                                    ' the next iteration take Exit For and skips the leftover
                                    ' block below.
                                    LimiteRecebimento = 0
                                Catch ex2 As Exception
                                    MsgBox(ex2.Message, MsgBoxStyle.Critical, "Cydarel")
                                    Return False
                                End Try

                            End With
                        Else
                            ' Reached when nothing remains to apply, so later, newer entries are
                            ' left untouched.
                            Exit For

                        End If

                    Next


                End If
                ' Money left over after every open entry was paid is still logged through
                ' GravarPenduraPaga. The current order number is used as both the paid and the
                ' pendurado order, and cupom is "0".
                If LimiteRecebimento > 0 Then 'verifica se sobrou
                    With ClassPenduras
                        ' With no source pendura row, the customer data comes from the control
                        ' form's labels instead of gw_penduras.
                        .CodigoCliente = frm_pendura_controle.lblcodigo.Text
                        .Cupom = "0"
                        .DataBasePendura = DataBaseMovimentoCaixa
                        .Modulo = ModuloVendaGeral
                        .NomeCliente = frm_pendura_controle.lblnome.Text & " " & frm_pendura_controle.lblsobrenome.Text
                        .NumeroFechamentoPago = NumeroFechamentoCaixa
                        .NumeroFechamentoPendurado = NumeroFechamentoCaixa
                        .NumeroPedidoPago = NumeroPedidoPendura
                        .NumeroPedidoPendurado = NumeroPedidoPendura
                        .Periodo = PeriodoCaixa
                        .SobreNome = frm_pendura_controle.lblsobrenome.Text
                        .Telefone = ""
                        .ValorPago = LimiteRecebimento
                        Try
                            .GravarPenduraPaga()
                            LimiteRecebimento = 0
                        Catch ex2 As Exception
                            MsgBox(ex2.Message, MsgBoxStyle.Critical, "Cydarel")
                            Return False
                        End Try
                    End With
                End If
            Else
                MsgBox("Não foi possível selecionar o cliente no cadastro,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If


            ' True means the balance was updated, the credit was logged and every settlement
            ' history write succeeded.
            Return True

        Catch ex As Exception
            ' Any unexpected exception, for example a non-numeric total on the payment form, is
            ' logged and reported as a failure instead of being rethrown.
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Prints one receipt for each gw_penduras_credito row of the order, repeated NumeroViasPendura
    ''' times. It prints through a fiscal printer's management report when an ECF is available, and
    ''' otherwise through the gw_calculadora table. No matching rows still returns True with nothing
    ''' printed.
    ''' </summary>
    Function VendasPenduraImprimirRecibo(ByVal NumeroPedidoRecibo As String) As Boolean
        Try

            Dim contador, contador2, NumeroRandomico As Integer
            Dim StringImpressao, SaldoAnteriorConvert, CreditoConvert, SaldoAtualConvert As String
            Dim TableImpressao As New DataTable
            Dim EspacoImpressao As Integer

            NumeroRandomico = GeraNumeroRandow()
            ' Reads the rows written by VendasPenduraCreditoCliente for this order number.
            TableImpressao = RealizaConecaoMysqlDinamicaDataTable("select * from gw_penduras_credito where numero_pedido='" & MySqlHelper.EscapeString(NumeroPedidoRecibo & "") & "'", 1, 30, True)


            ' The copy count is stored as text. A missing, non-numeric, zero or negative setting
            ' is forced to "1", so the inner loop below runs at least once.
            If Not IsNumeric(NumeroViasPendura) Then 'verifica se possui configuraçãoo no banco de dados principal
                NumeroViasPendura = "1"

            End If
            If CInt(NumeroViasPendura) <= 0 Then
                NumeroViasPendura = "1"
            End If
            ' If the ECF cannot be released, the module-wide ModoContingenciaEcf flag is set.
            ' Every copy then takes the table-based path, and the flag is left set after this
            ' function returns.
            If ModeloEmissorCupomFiscal = "ECF" Then
                If Not EcfLiberacao(True) Then
                    ModoContingenciaEcf = True
                End If

            End If

            If TableImpressao.Rows.Count > 0 Then

                For contador = 0 To TableImpressao.Rows.Count - 1
                    ' NumeroViasPendura is converted from its text value for the loop bound; "2"
                    ' prints each receipt twice.
                    For contador2 = 1 To NumeroViasPendura

                        ' Each copy opens its own management report, which is closed again after
                        ' printing further down.
                        If ModeloEmissorCupomFiscal = "ECF" And Not ModoContingenciaEcf Then ''rotina nova para abrir o relatório gerencial e jogar as mensagens
                            If Not EcfRelatorioAbre(NumeroRelatorioGerencialProduto) Then
                                MsgBox("Ocorreu um erro no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If
                        Else
                            'limpeza da tabela de calculadora
                            RealizaConecaoMysqlDinamicaDataTable("delete from gw_calculadora where numero_caixa='" & MySqlHelper.EscapeString(NumeroCaixa & "") & "'", 1, 30, True)

                        End If


                        ' The receipt is built as plain text lines for a 48-column layout, and the
                        ' same text is used by both print paths.
                        StringImpressao = "Comprovante de Crédito Pendura" & vbNewLine
                        StringImpressao = StringImpressao & "Cód: " & TableImpressao.Rows(contador).Item("cod_cliente") & vbNewLine
                        StringImpressao = StringImpressao & "Nome Cliente: " & TableImpressao.Rows(contador).Item("nome_cliente") & vbNewLine
                        StringImpressao = StringImpressao & "Telefone: " & TableImpressao.Rows(contador).Item("Telefone") & vbNewLine
                        StringImpressao = StringImpressao & "Data Hora: " & TableImpressao.Rows(contador).Item("DataHora") & vbNewLine
                        StringImpressao = StringImpressao & "Nº Caixa: " & TableImpressao.Rows(contador).Item("numero_caixa") & vbNewLine
                        StringImpressao = StringImpressao & "Op: " & TableImpressao.Rows(contador).Item("nome_operador") & vbNewLine
                        StringImpressao = StringImpressao & "Nº Pedido: " & NumeroPedidoRecibo & vbNewLine
                        StringImpressao = StringImpressao & "------------------------------------------------" & vbNewLine
                        SaldoAnteriorConvert = FormataMoedaBrasil2CasasDecimais(TableImpressao.Rows(contador).Item("saldo_anterior"))
                        ' The value is right-aligned to column 48: the label "Saldo Anterior:" is
                        ' 15 characters, so an 8-character value gets 48 - 23 = 25 spaces. A value
                        ' longer than 33 characters makes Space receive a negative count, which
                        ' throws and ends in the outer Catch.
                        EspacoImpressao = 48 - (15 + Len(SaldoAnteriorConvert))
                        StringImpressao = StringImpressao & "Saldo Anterior:" & Space(EspacoImpressao) & SaldoAnteriorConvert & vbNewLine

                        CreditoConvert = FormataMoedaBrasil2CasasDecimais(TableImpressao.Rows(contador).Item("credito"))
                        EspacoImpressao = 48 - (8 + Len(CreditoConvert))
                        StringImpressao = StringImpressao & "Crédito:" & Space(EspacoImpressao) & CreditoConvert & vbNewLine

                        SaldoAtualConvert = FormataMoedaBrasil2CasasDecimais(TableImpressao.Rows(contador).Item("saldo_atual"))
                        EspacoImpressao = 48 - (12 + Len(SaldoAtualConvert))
                        StringImpressao = StringImpressao & "Saldo Atual:" & Space(EspacoImpressao) & SaldoAtualConvert & vbNewLine
                        ' Three blank lines leave room above the cashier's signature line.
                        StringImpressao = StringImpressao & vbNewLine & vbNewLine & vbNewLine
                        StringImpressao = StringImpressao & "Ass Cx:-----------------------------------------"

                        If ModeloEmissorCupomFiscal = "ECF" And Not ModoContingenciaEcf Then ''rotina nova para abrir o relatório gerencial e jogar as mensagens
                            If Not EcfRelatorioImprime(StringImpressao) Then
                                ' The report is closed even when printing fails, so the printer is
                                ' not left with an open report before the error is shown.
                                EcfRelatorioFecha()
                                MsgBox("Ocorreu um no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If
                            If Not EcfRelatorioFecha() Then
                                MsgBox("Ocorreu um no ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                                Return False
                            End If
                        Else
                            ' Without an ECF, the receipt text is stored in gw_calculadora for
                            ' this cash register. The earlier delete for the same register leaves
                            ' only this copy there when GravaImpressaoProducao is called.
                            RealizaConecaoMysqlDinamicaDataTable("insert into gw_calculadora (numero_caixa,nome_operador) values ('" & MySqlHelper.EscapeString(NumeroCaixa & "") & "','" & MySqlHelper.EscapeString(StringImpressao) & "')", 1, 30, True)
                            GravaImpressaoProducao(NumeroCaixa, Idloja, "RECIBO PENDURA", ModuloVendaGeral, "0", "")
                        End If

                        ' Cleared so the next copy or row starts from an empty receipt.
                        StringImpressao = ""

                    Next

                Next
            End If
            Return True


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Downloads CaminhoSite into CaminhoSalva &amp; NomeImagem and returns True only if the
    ''' download completes. The two parts are joined directly, so CaminhoSalva must already end with
    ''' a path separator.
    ''' </summary>
    Function BaixaArquivoWeb(ByVal CaminhoSite As String, ByVal NomeImagem As String, ByVal CaminhoSalva As String) As Boolean
        Try

            Try
                ' Folder creation errors are swallowed here. A folder that cannot be created shows
                ' up as a failed download below, which returns False.
                If Not System.IO.Directory.Exists((CaminhoSalva)) Then
                    Dim di As IO.DirectoryInfo = IO.Directory.CreateDirectory((CaminhoSalva))
                End If
            Catch ex As Exception

            End Try


            ' The WebClient is disposed on both the success path and the failure path.
            Dim Cliente As New Net.WebClient

            Try

                Cliente.DownloadFile(CaminhoSite, CaminhoSalva & NomeImagem)

                Cliente.Dispose()
                Return True
            Catch ex2 As Exception
                ' Any download failure, such as a bad address or an unwritable target path, is
                ' reported only through the False return value, with no message.
                Cliente.Dispose()
                Return False
            End Try
        Catch ex As Exception
            Return False
        End Try
    End Function


End Module
