' Records how many people were at a sale and settles the sale's PENDURA (tab) and CORTESIA
' (complimentary) payment lines in MySQL tables. The store, business date, closing number, shift,
' register and operator identifiers are read from module-level variables shared across the partial
' module. Every value spliced into SQL text goes through TextoSql first, or through
' FormataMoedaMysql for money fields. VendasGravaPenduraCortesia needs a receipt row to exist for
' the register already, because each pendura or cortesia record is linked to the latest cupom.
' Both public functions log any exception through GravaErroGeral and report failure as False
' rather than throwing.
Imports MySql.Data.MySqlClient

Partial Module mdlfuncoesgerais


    ''' <summary>
    ''' Converts any value to text with Convert.ToString and escapes quotes and other special
    ''' characters with MySqlHelper.EscapeString, so it can sit inside a single-quoted SQL literal.
    ''' It adds no quotes itself, so callers wrap the result in '...'.
    ''' </summary>
    Private Function TextoSql(ByVal Valor As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(Valor))
    End Function


    ''' <summary>
    ''' Inserts one gw_numeropessoas row for the given order and module, taking the other columns
    ''' from shared module state. QtdPessoas is stored as escaped text and is not checked to be
    ''' numeric. Returns True once the insert call returns without throwing.
    ''' </summary>
    Public Function GravaQtdPessoasMovimento(ByVal QtdPessoas As String, ByVal NumeroPedidoPessoas As String, ByVal ModuloPessoas As String) As Boolean
        Try
            RealizaConecaoMysqlDinamicaDataTable("insert into gw_numeropessoas (idloja,data_base,numero_fechamento,numero_pedido,modulo,periodo,numero_caixa,codigo_operador,nome_operador,qtd) values ('" & TextoSql(Idloja) & "','" & TextoSql(DataBaseMovimentoCaixa) & "','" & TextoSql(NumeroFechamentoCaixa) & "','" & TextoSql(NumeroPedidoPessoas) & "','" & TextoSql(ModuloPessoas) & "','" & TextoSql(PeriodoCaixa) & "','" & TextoSql(NumeroCaixa) & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & TextoSql(QtdPessoas) & "')", 1, 30, True)
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Settles every non-deleted PENDURA or CORTESIA line of gw_caixa_detalha for one order and
    ''' module, prints the pendura receipt and registers ECF cash withdrawals. Returns False when
    ''' the register has no receipt, when a line's client is missing, or on any exception. An ECF
    ''' withdrawal failure only shows a message and the function still returns True.
    ''' </summary>
    Public Function VendasGravaPenduraCortesia(ByVal NumeroPedidoBaixa As String, ByVal ModuloVenda As String) As Boolean
        Try
            Dim DtRecebimento As DataTable
            Dim DtCliente As DataTable
            Dim StatusCliente As String
            Dim ReciboPendura As Boolean

            Dim ValorPendura As Double = 0
            Dim Valorcortesia As Double = 0

            '##Gerando Numeros Random
            Dim NumeroRandow As Integer = GeraNumeroRandow()
            Dim NumeroRandow2 As Integer = GeraNumeroRandow()
            Dim NumeroRandow3 As Integer = GeraNumeroRandow()
            Dim NumeroRandow4 As Integer = GeraNumeroRandow()
            '############

            Dim NumeroCupon As String = ""
            Dim DescontoCupom As String = ""
            Dim ServicoCupom As String = ""
            Dim LiquidoCupom As String = ""
            Dim NumeroMsai As String = "0"
            Dim TotalProdutoCupom As String

            ' Running sums over all lines of each kind. After the loop they decide whether a
            ' withdrawal is registered for that kind.
            Dim TotalPendura As Double = 0
            Dim TotalCortesiaValor As Double = 0

            Dim IdEmpresaConvenio As String
            Dim RazaoSocialConvenio As String
            Dim TotalConvenio As Double
            Dim SaldoCliente As Double
            Dim StatusBaixa As String
            Dim ValorDebitoTotal As String
            Dim SaldoClienteNovo As String
            Dim ValorSobraSaldo As Double

            ReciboPendura = False

            DtRecebimento = New DataTable

            ' Cortesia rows record a manager. When CodigoGerente isn't numeric (for example when
            ' it is empty), the opening operator is written into the shared manager variables
            ' instead, so the change persists after this call.
            If IsNumeric(CodigoGerente) = False Then
                CodigoGerente = CodigoUsuarioAbertura
                NomeGerente = NomeUsuarioAbertura
            End If

            ' Takes the register's highest-numbered non-deleted receipt as the one this order
            ' belongs to. Its totals and table number are copied into every pendura and cortesia
            ' row below.
            DtRecebimento = RealizaConecaoMysqlDinamicaDataTable("select cupom,total_produto,servico,desconto,liquido,mesa from gw_recebimento_caixa where excluido=0 and idloja='" & TextoSql(Idloja) & "' and numero_caixa='" & TextoSql(NumeroCaixa) & "' order by cupom desc limit 0,1", 1, 30, True)

            If DtRecebimento.Rows.Count > 0 Then
                NumeroCupon = DtRecebimento.Rows(0)("cupom")
                TotalProdutoCupom = DtRecebimento.Rows(0)("total_produto")
                DescontoCupom = DtRecebimento.Rows(0)("desconto")
                ServicoCupom = DtRecebimento.Rows(0)("servico")
                LiquidoCupom = DtRecebimento.Rows(0)("liquido")
                NumeroMsai = DtRecebimento.Rows(0)("mesa")
            Else
                ' Nothing has been written yet at this point, so cancelling here leaves the tables
                ' unchanged.
                MsgBox("Não foi possível obter o numero do cupom deste pedido, para interligação da pendura/cortesia, operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                Return False
            End If

            DtRecebimento = Nothing
            DtCliente = New DataTable

            ' Only PENDURA and CORTESIA lines are fetched, so the Select Case below never sees
            ' another tipo. An empty result skips the loop, but the receipt printing below still
            ' runs.
            DtRecebimento = RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_detalha where excluido=0 and idloja='" & TextoSql(Idloja) & "' and numero_pedido='" & TextoSql(NumeroPedidoBaixa) & "' and modulo='" & TextoSql(ModuloVenda) & "' and (tipo='PENDURA' or tipo='CORTESIA')", 1, 30, True)

            If DtRecebimento.Rows.Count > 0 Then
                For I = 0 To DtRecebimento.Rows.Count - 1
                    ' Reset for each line so the paid flag starts as unpaid.
                    StatusCliente = "0"

                    DtCliente = RealizaConecaoMysqlDinamicaDataTable("select saldo,id_empresa_convenio,razao_social_convenio,nome,sobrenome from gw_clientes where excluido=0 and id='" & TextoSql(DtRecebimento.Rows(I)("codigo_cliente")) & "'", 1, 30, True)
                    If DtCliente.Rows.Count > 0 Then
                        IdEmpresaConvenio = DtCliente.Rows(0)("id_empresa_convenio")
                        RazaoSocialConvenio = DtCliente.Rows(0)("razao_social_convenio")

                        ' Assigning column values straight to typed variables throws if a column
                        ' is null, which sends control to the Catch block.
                        TotalConvenio = DtRecebimento.Rows(I)("valor")
                        SaldoCliente = DtCliente.Rows(0)("saldo")

                        ' Splits the line value against the client's balance. With saldo 100 and
                        ' valor 80: valor_pago is 80, liquido_pendura is 0, pago is 1 and the new
                        ' saldo is 20. With saldo 50 and valor 80: valor_pago is 50,
                        ' liquido_pendura is 30, pago is 0 and the new saldo is -30. With saldo 0
                        ' or less, nothing counts as paid, the whole 80 stays as debt and the new
                        ' saldo is saldo minus 80.
                        If SaldoCliente > 0 Then
                            If SaldoCliente >= TotalConvenio Then
                                ValorDebitoTotal = "0"
                                StatusBaixa = TotalConvenio
                                StatusCliente = "1"
                                ValorSobraSaldo = CDbl(DtCliente.Rows(0)("saldo")) - CDbl(DtRecebimento.Rows(I)("valor"))
                            Else
                                StatusBaixa = SaldoCliente
                                ValorDebitoTotal = TotalConvenio - SaldoCliente
                                StatusCliente = "0"
                                ValorSobraSaldo = CDbl(DtCliente.Rows(0)("saldo")) - CDbl(DtRecebimento.Rows(I)("valor"))
                            End If
                        Else
                            StatusBaixa = "0"
                            ValorDebitoTotal = TotalConvenio
                            StatusCliente = "0"
                            ValorSobraSaldo = CDbl(DtCliente.Rows(0)("saldo")) - CDbl(DtRecebimento.Rows(I)("valor"))
                        End If

                        ' The Double is converted to a string implicitly, then formatted by
                        ' FormataMoedaMysql before it is written as the new balance.
                        SaldoClienteNovo = ValorSobraSaldo
                        SaldoClienteNovo = FormataMoedaMysql(SaldoClienteNovo)

                        Select Case DtRecebimento.Rows(I)("tipo")
                            Case "PENDURA"
                                TotalPendura = TotalPendura + CDbl(DtRecebimento.Rows(I)("valor"))
                                ' Only PENDURA lines write the new balance back. For CORTESIA the
                                ' computed balance is not stored.
                                RealizaConecaoMysqlDinamicaDataTable("update gw_clientes set saldo='" & TextoSql(SaldoClienteNovo) & "' where excluido=0 and id='" & TextoSql(DtRecebimento.Rows(I)("codigo_cliente")) & "'", 1, 30, True)
                                ' valor_pendura gets the line value, liquido_pendura the unpaid
                                ' part, valor_pago the part covered by the balance, and pago the
                                ' StatusCliente flag worked out above.
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_penduras (idloja,cod_cliente,nome_cliente,telefone,datahora,data_base,codigo_operador,nome_operador,numero_caixa,periodo,modulo,numero_abertura,cupom,total_produto,servico,desconto,liquido,numero_pedido,valor_pendura,liquido_pendura,valor_pago,pago,id_empresa_convenio,razao_empresa_convenio,modo_selecao) values ('" & TextoSql(Idloja) & "','" & TextoSql(DtRecebimento.Rows(I)("codigo_cliente")) & "','" & TextoSql(DtCliente.Rows(0)("nome")) & " " & TextoSql(DtCliente.Rows(0)("sobrenome")) & "','" & TextoSql(DtRecebimento.Rows(I)("telefone")) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoSql(DataBaseMovimentoCaixa) & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & TextoSql(NumeroCaixa) & "','" & TextoSql(PeriodoCaixa) & "','" & TextoSql(ModuloVenda) & "','" & TextoSql(NumeroFechamentoCaixa) & "','" & TextoSql(NumeroCupon) & "','" & FormataMoedaMysql(TotalProdutoCupom) & "','" & FormataMoedaMysql(ServicoCupom) & "','" & FormataMoedaMysql(DescontoCupom) & "','" & FormataMoedaMysql(LiquidoCupom) & "','" & TextoSql(DtRecebimento.Rows(I)("numero_pedido")) & "','" & FormataMoedaMysql(DtRecebimento.Rows(I)("valor")) & "','" & FormataMoedaMysql(ValorDebitoTotal) & "','" & FormataMoedaMysql(StatusBaixa) & "','" & TextoSql(StatusCliente) & "','" & TextoSql(IdEmpresaConvenio) & "','" & TextoSql(RazaoSocialConvenio) & "','" & TextoSql(ModoSelecaoPendura) & "')", 1, 30, True)
                                ReciboPendura = True
                            Case "CORTESIA"
                                TotalCortesiaValor = TotalCortesiaValor + CDbl(DtRecebimento.Rows(I)("valor"))
                                ' The nome column receives name and surname joined by a space,
                                ' sobrenome repeats the surname, and identificacao takes the
                                ' line's telefone value.
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_cortesia (idloja,numero_caixa,numero_pedido,numero_cupom,numero_fechamento,codigo_operador,nome_operador,codigo_gerente,nome_gerente,datahora,data_base,mesa,modulo,periodo,subtotal,servico,desconto,total,valor_cortesia,codigo_cliente,nome,sobrenome,identificacao) values ('" & TextoSql(Idloja) & "','" & TextoSql(NumeroCaixa) & "','" & TextoSql(NumeroPedidoBaixa) & "','" & TextoSql(NumeroCupon) & "','" & TextoSql(NumeroFechamentoCaixa) & "','" & TextoSql(CodigoUsuarioAbertura) & "','" & TextoSql(NomeUsuarioAbertura) & "','" & TextoSql(CodigoGerente) & "','" & TextoSql(NomeGerente) & "','" & ObterDataHoraPadraoMysql() & "','" & TextoSql(DataBaseMovimentoCaixa) & "','" & TextoSql(NumeroMsai) & "','" & TextoSql(ModuloVenda) & "','" & TextoSql(PeriodoCaixa) & "','" & FormataMoedaMysql(TotalProdutoCupom) & "','" & FormataMoedaMysql(ServicoCupom) & "','" & FormataMoedaMysql(DescontoCupom) & "','" & FormataMoedaMysql(LiquidoCupom) & "','" & FormataMoedaMysql(DtRecebimento.Rows(I)("valor")) & "','" & TextoSql(DtRecebimento.Rows(I)("codigo_cliente")) & "','" & TextoSql(DtCliente.Rows(0)("nome")) & " " & TextoSql(DtCliente.Rows(0)("sobrenome")) & "','" & TextoSql(DtCliente.Rows(0)("sobrenome")) & "','" & TextoSql(DtRecebimento.Rows(I)("telefone")) & "')", 1, 30, True)
                        End Select

                        ' Tags the order with this line's client. When several lines name
                        ' different clients, the last line processed is the one that remains. MESA
                        ' and CARTAO share gw_mov_mesas, matched by order number only.
                        If ModuloVenda = "MESA" Or ModuloVenda = "CARTAO" Then RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set codigo_cliente='" & TextoSql(DtRecebimento.Rows(I)("codigo_cliente")) & "' where numero_pedido='" & TextoSql(NumeroPedidoBaixa) & "'", 1, 30, True)
                        ' BALCAO orders are also matched on numero_abertura equal to the current
                        ' closing number. Any other module updates neither table.
                        If ModuloVenda = "BALCAO" Then RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set codigo_cliente='" & TextoSql(DtRecebimento.Rows(I)("codigo_cliente")) & "' where numero_pedido='" & TextoSql(NumeroPedidoBaixa) & "' and numero_abertura='" & TextoSql(NumeroFechamentoCaixa) & "'", 1, 30, True)

                    Else
                        ' Returning here stops the loop. Lines handled in earlier iterations have
                        ' already had their writes issued.
                        MsgBox("Não foi possível alterar o saldo deste cliente o mesmo não foi encontrado!", MsgBoxStyle.Critical, "Cydarel")
                        Return False
                    End If
                Next
            End If

            ' Contingency mode applies only to ECF emitters, so for any other model the shared
            ' flag is cleared. That change is also seen by later callers.
            If ModeloEmissorCupomFiscal <> "ECF" Then
                ModoContingenciaEcf = False
            End If

            If ModoContingenciaEcf = False Then
                VendasImprimirReciboPendura(NumeroPedidoBaixa)
            Else
                ' In contingency the receipt is printed the configured number of times. A
                ' configured value of 0 or less prints nothing.
                For I As Integer = 1 To CInt(ConfiguracaoSistema.Geral.NumeroViasResumoPendura)
                    VendasImprimirReciboPendura(NumeroPedidoBaixa)
                Next
            End If


            ' Withdrawals are skipped in contingency. A failure shows the ECF's error text but
            ' does not change the return value.
            If TotalPendura > 0 And ModoContingenciaEcf = False Then
                If EcfSangriaIncluir(TotalPendura, "PENDURA") = False Then
                    MsgBox("Ocorreu um erro na sandria da Pendura segue o retorno do ECF:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                End If
            End If


            If TotalCortesiaValor > 0 And ModoContingenciaEcf = False Then
                If EcfSangriaIncluir(TotalCortesiaValor, "CORTESIA") = False Then
                    MsgBox("Ocorreu um erro na sandria da Cortesia segue o retorno do ECF:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
                End If
            End If

            Return True
        Catch ex As Exception
            ' Any exception lands here, including a null column cast or a failed query inside the
            ' loop, and is logged before False is returned.
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

End Module
