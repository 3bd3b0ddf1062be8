' Receives payment for the open sale on this form for counter, delivery, table/card and
' ticket-office sales, with the kind of sale chosen by ModuloVendaGeral. RecebimentoConta first
' checks the change, the amounts and the data each kind of sale needs, and asks the operator to
' confirm. Credit "pendura" sales then take a short path of their own. Other sales go through one
' fiscal route: split already done, delivery already issued, a manual model 2 note, gerencial, an
' ECF printer with optional TEF and contingency, SAT or NFC-e through request paths sent to
' SatOperacoes, or an RPS for ticket sales. The payment is then recorded, prints and accounting
' steps run, and a finalizer for the kind of sale closes the flow. Most data moves through shared
' fields such as NumeroPedidoBase, StrStatusEcf, EmitidoEcf and ModoContingenciaEcf, so the order
' in which they are set matters to the calls that read them afterwards.
Imports System.Threading
Imports MySql.Data.MySqlClient
Partial Public Class frm_vendas_recebimento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True when the sale was received and finalized, and False when a check, the operator
    ''' or a step cancels it, or when an exception is caught. Passing modeloNota2 = True swaps
    ''' automatic emission for a manual model 2 note whose number and series come from a dialog.
    ''' </summary>
    Private Function RecebimentoConta(Optional ByVal modeloNota2 As Boolean = False) As Boolean

        Try

            If Me.Enabled = False Then

                RecebimentoConta = False
                Exit Function

            End If

            Me.Enabled = False
            ' Retry counter for the SAT coupon: 0 means no retry yet, and 1 means the single
            ' allowed retry after a "processing" reply has been used.
            Dim hora_start As Integer = 0
            ' Service value passed to emission and recording. It is set in the DELIVERY, MESA and
            ' CARTAO branches and stays 0 for the other kinds of sale.
            Dim servicoBalcao As Double = 0
            ' Typed delivery order number, set only for DELIVERY and passed to ECF emission
            ' alongside the base order number.
            Dim StrNumeroPedido As String = ""
            ' True when the delivery is a counter pickup. It relaxes the courier check below and
            ' is passed to VendasDeliveryEditaDadosPadrao.
            Dim garcomAtivo As Boolean = False
            ' The RPS number and series are cleared before each receipt so that values from an
            ' earlier ticket sale do not carry over.
            RpsNumeroBilheteria = ""
            RpsSerieBilheteria = ""

            Dim dt As New DataTable

            ' The service label is reset to a parseable zero in the comma-decimal format, because
            ' later CDbl calls on it would throw on non-numeric text.
            If Not IsNumeric(lblservico.Text) Then lblservico.Text = "0,00"

            ' Change that is not numeric cancels quietly with no message, because every amount
            ' check below depends on CDbl of this label.
            If Not IsNumeric(lbltroco.Text) Then
                Me.Enabled = True
                RecebimentoConta = False : Exit Function
            End If

            ' A limit of 0 or less turns this check off. Example: with a limit of 500 and
            ' displayed change of 600, the receipt is cancelled.
            If ConfiguracaoSistema.Geral.ValorInaceitavelTroco > 0 Then
                If CDbl(lbltroco.Text) > ConfiguracaoSistema.Geral.ValorInaceitavelTroco Then
                    Me.Enabled = True
                    MsgBox("Valor inaceitável para o troco,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    RecebimentoConta = False : Exit Function
                End If
            End If


            ' Validation for each kind of sale. Every failing check re-enables the form and
            ' returns False before anything is written or printed.
            Select Case ModuloVendaGeral

                Case "BILHETERIA"

                    ' Ticket sales need a numeric order number and no missing amount, which shows
                    ' as a negative change.
                    If Not IsNumeric(txtNumeroPedido.Text) Then
                        Me.Enabled = True
                        RecebimentoConta = False : Exit Function
                    End If

                    If CDbl(lbltroco.Text) < 0 Then
                        Me.Enabled = True
                        MsgBox("Ainda falta valores,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        RecebimentoConta = False : Exit Function
                    End If

                Case "DELIVERY"

                    If Not IsNumeric(txtNumeroPedido.Text) Then
                        Me.Enabled = True
                        RecebimentoConta = False : Exit Function
                    End If

                    ' Reads the pickup flag for this delivery. The order number has already passed
                    ' IsNumeric above.
                    dt = RealizaConecaoMysqlDinamicaDataTable("select retira_balcao from gw_pagamento_delivery_local where excluido=0 and idloja='" & Idloja & "' and numero_controle='" & txtNumeroPedido.Text & "'", 1, 30, True)

                    If dt.Rows.Count > 0 Then
                        ' When the first matching row is marked "1", the delivery is a counter
                        ' pickup and no courier is required.
                        If dt.Rows(0)("retira_balcao") = "1" Then
                            garcomAtivo = True
                        End If
                    End If

                    ' For a pickup without a courier code, "0" is filled in so that the courier
                    ' lookup and later edits get a value.
                    If Not IsNumeric(txtentregador.Text) Then
                        If garcomAtivo = True Then
                            txtentregador.Text = "0"
                        End If
                    End If

                    dt = RealizaConecaoMysqlDinamicaDataTable("select codigo,nome,sobrenome from gw_entregadores where codigo='" & MySqlHelper.EscapeString(txtentregador.Text) & "' and excluido=0 and idloja='" & Idloja & "'", 1, 30, True)

                    ' An unknown courier cancels only for real deliveries. For pickups the code is
                    ' forced to "0" and the flow continues.
                    If dt.Rows.Count <= 0 Then
                        If garcomAtivo = False Then
                            Me.Enabled = True
                            MsgBox("Código do Entregador Inválido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            txtentregador.Select() : RecebimentoConta = False : Exit Function
                        Else
                            txtentregador.Text = "0"
                        End If
                    End If

                    ' Negative change does not cancel a delivery at once. It only cancels when
                    ' products plus surcharge minus discount exceed the amount received, which
                    ' lets the service charge be the part left unpaid.
                    If CDbl(lbltroco.Text) < 0 Then
                        Dim valorTotal As Double = 0
                        Dim valorAcrescimo As Double = 0
                        Dim valorDesconto As Double = 0
                        Dim valorRecebido As Double = 0
                        Dim valorAlteraFaltaAlterarObrigatorio As Double = 0

                        valorTotal = CDbl(lbltotalproduto.Text)
                        valorAcrescimo = CDbl(lblacrescimo.Text)
                        valorDesconto = CDbl(lbldesconto.Text)
                        valorRecebido = CDbl(lbltotalrecebimento.Text)
                        valorAlteraFaltaAlterarObrigatorio = 0

                        servicoBalcao = CDbl(lblservico.Text)
                        ' Example: products 100,00, surcharge 10,00, discount 5,00 gives 105,00.
                        ' With 100,00 received the receipt is cancelled; with 105,00 it goes on.
                        valorTotal = valorTotal + valorAcrescimo - valorDesconto

                        If valorTotal > valorRecebido Then
                            Me.Enabled = True
                            MsgBox("Ainda falta valores,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            RecebimentoConta = False : Exit Function
                        End If

                    Else
                        ' With no missing amount, the service shown on the label is used as it
                        ' stands.
                        servicoBalcao = CDbl(lblservico.Text)
                    End If

                Case "BALCAO"

                    ' Counter sales never accept a missing amount, whatever the service charge.
                    If CDbl(lbltroco.Text) < 0 Then
                        Me.Enabled = True
                        MsgBox("Ainda falta valores,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        RecebimentoConta = False : Exit Function
                    End If

                    ' Credit pendura payments skip the product grid check, because they settle a
                    ' customer credit rather than the items on the counter grid.
                    If PagamentoCreditoPendura = False Then

                        ' The product rows are read from the default instance of the counter sale
                        ' form, so that form must hold the items of this sale.
                        If frm_vendas_balcao.GridView1.RowCount <= 0 Then

                            Me.Enabled = True
                            MsgBox("Não foi possível selecionar os produtos lançados,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            RecebimentoConta = False : Exit Function

                        End If

                    End If

                Case "MESA", "CARTAO"

                    ' Table and card sales need at least one card row in the grid and a positive
                    ' product total, or the receipt stops with no message.
                    If grdViewCartao.RowCount <= 0 Then
                        Me.Enabled = True
                        RecebimentoConta = False : Exit Function
                    End If

                    If CDbl(lbltotalproduto.Text) <= 0 Then
                        Me.Enabled = True
                        RecebimentoConta = False : Exit Function
                    End If

                    ' A positive service charge needs product code 9999 to exist for this store,
                    ' and the receipt is cancelled when it is missing.
                    If CDbl(lblservico.Text) > 0 Then
                        Dim dtGeral As New DataTable

                        dtGeral = RealizaConecaoMysqlDinamicaDataTable("select codigo from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='9999'", 1, 30, True)
                        If dtGeral.Rows.Count <= 0 Then
                            Me.Enabled = True
                            MsgBox("O código 9999 do Serviço não foi encontrado,operação cancelada!", MsgBoxStyle.Critical, "Cydarel") : RecebimentoConta = False : Exit Function
                        End If

                    End If

                    ' Same rule as for delivery: the receipt is blocked only if the goods after
                    ' surcharge and discount are not covered. Here, though, the service is cut
                    ' down to whatever was actually paid above the goods.
                    If CDbl(lbltroco.Text) < 0 Then
                        Dim valorTotal As Double = 0
                        Dim valorAcrescimo As Double = 0
                        Dim valorDesconto As Double = 0
                        Dim valorRecebido As Double = 0
                        Dim valorAlteraFaltaAlterarObrigatorio As Double = 0

                        valorTotal = CDbl(lbltotalproduto.Text)
                        valorAcrescimo = CDbl(lblacrescimo.Text)
                        valorDesconto = CDbl(lbldesconto.Text)
                        valorRecebido = CDbl(lbltotalrecebimento.Text)
                        valorAlteraFaltaAlterarObrigatorio = 0

                        valorTotal = valorTotal + valorAcrescimo - valorDesconto

                        If valorTotal > valorRecebido Then
                            Me.Enabled = True
                            MsgBox("Ainda falta valores,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            RecebimentoConta = False : Exit Function
                        End If

                        ' The surplus over the goods becomes the service charged. Example: goods
                        ' 100,00, no surcharge or discount, 105,00 received with a 10,00 service
                        ' shown, gives a surplus of 5,00, so servicoBalcao is 5,00.
                        valorAlteraFaltaAlterarObrigatorio = CDbl(valorRecebido - valorTotal)

                        If valorAlteraFaltaAlterarObrigatorio > 0 Then
                            ' The surplus goes through FormataMoedaBrasil2CasasDecimais and back
                            ' through CDbl before it is used as the service.
                            servicoBalcao = CDbl(FormataMoedaBrasil2CasasDecimais(valorAlteraFaltaAlterarObrigatorio))
                        Else
                            ' When nothing was paid beyond the goods, the service drops to zero.
                            servicoBalcao = 0
                        End If

                    Else
                        servicoBalcao = CDbl(lblservico.Text)
                    End If

            End Select

            ' The consumer document is cleared for each receipt. Only numeric text is checked and
            ' kept, so empty identification leaves it blank.
            ConsumidorCpfCnpj = ""

            If IsNumeric(txtIdentificacao.Text) = True Then

                If ValidacaoCPFCNPJ(txtIdentificacao.Text) = False Then
                    MsgBox("Cpf/Cnpj inválido!", MsgBoxStyle.Critical, "Cydarel")
                    Me.Enabled = True : RecebimentoConta = False : Exit Function
                Else
                    ConsumidorCpfCnpj = txtIdentificacao.Text
                End If

            End If

            ' The confirmation question shows the change when there is any. It is skipped when
            ' DivisaoConcluida marks a split that has already been confirmed.
            If CDbl(lbltroco.Text) > 0 Then

                If ConfiguracaoSistema.Vendas.DivisaoConcluida = False Then
                    If MsgBox("Você confirma o recebimento desta venda?" & vbCrLf & "Troco R$ " & lbltroco.Text, MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                        Me.Enabled = True
                        RecebimentoConta = False : Exit Function
                    End If
                End If

            Else
                If ConfiguracaoSistema.Vendas.DivisaoConcluida = False Then
                    If MsgBox("Você confirma o recebimento desta venda?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                        Me.Enabled = True
                        RecebimentoConta = False : Exit Function
                    End If
                End If

            End If

            ' The number of people defaults to 1 when it is missing, non-numeric, zero or
            ' negative.
            If Not IsNumeric(txtNumeroPessoas.Text) Then
                txtNumeroPessoas.Text = "1"
            End If

            If CInt(txtNumeroPessoas.Text) <= 0 Then
                txtNumeroPessoas.Text = "1"
            End If

            Dim pacoteEsub As Integer = CInt(txtNumeroPessoas.Text)

            ' Writing the converted integer back normalizes the text; for example "03" becomes "3"
            ' before it is used for card closing.
            txtNumeroPessoas.Text = pacoteEsub

            ' Flag that sends a table or card sale under SAT to the sale-limit routine instead of
            ' the normal coupon, set from the total and the emitter model.
            Dim emiteNFCEUmaVenda As Boolean = False

            ' NumeroPedidoBase, the key used by every later step, is chosen here. Delivery takes
            ' it from StrNumeroPedidoDeliveryBase, which is set outside this method, while counter
            ' and ticket sales use the typed number.
            Select Case ModuloVendaGeral

                Case "DELIVERY"

                    StrNumeroPedido = txtNumeroPedido.Text
                    NumeroPedidoBase = StrNumeroPedidoDeliveryBase

                Case "BALCAO", "BILHETERIA"

                    NumeroPedidoBase = txtNumeroPedido.Text

                Case "CARTAO", "MESA"

                    ' Several cards paid together share one grouping number. For each card, any
                    ' earlier grouping row is deleted before the new one is inserted, so the card
                    ' ends up linked to this group only.
                    If grdViewCartao.RowCount > 1 Then

                        Dim agrupamentoAux As String = GeraNumeroAgrupamento()

                        ' A grouping number that is not numeric cancels before any grouping row
                        ' has been written.
                        If IsNumeric(agrupamentoAux) = False Then
                            Me.Enabled = True
                            MsgBox("Não foi possível gerar o numero de Agrupamento,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                            RecebimentoConta = False : Exit Function

                        Else
                            For I As Integer = 0 To grdViewCartao.RowCount - 1
                                grdViewCartao.SelectRow(I)
                                RealizaConecaoMysqlDinamicaDataTable("delete from gw_cartaoagrupado where cartao='" & grdViewCartao.GetRowCellValue(I, "Numero").ToString & "'", 1, 30, True)
                                RealizaConecaoMysqlDinamicaDataTable("insert into gw_cartaoagrupado (numero,cartao) values ('" & agrupamentoAux & "','" & grdViewCartao.GetRowCellValue(I, "Numero").ToString & "')", 1, 30, True)
                            Next
                        End If

                    End If

                    If IsNumeric(lbltotal.Text) Then

                        If CDbl(lbltotal.Text) > 9999 And ModeloEmissorCupomFiscal = "SAT SP" Or ModeloEmissorCupomFiscal = "NFCE" Then
                            emiteNFCEUmaVenda = True
                        End If

                    End If

            End Select

            ' Permission check for pendura or courtesy payments. A False result cancels before any
            ' fiscal or payment step.
            If Not VendasPermissaoSenhaPenduraCortesia(NumeroPedidoBase) Then
                Me.Enabled = True
                RecebimentoConta = False
                Exit Function
            End If

            ' Client identification runs here, but its result does not stop the receipt.
            prgbarra.Caption = "Identificação do Cliente..."
            Application.DoEvents()
            If Not VendasIdentificacaoCliente(NumeroPedidoBase) Then

            End If

            ' Credit pendura path: no fiscal document is issued. The status is set to contingency,
            ' the sale and the customer credit are recorded, the amount is added to the ECF as a
            ' supplement when the printer answers, a receipt is printed and the sale is finalized,
            ' returning True early.
            If PagamentoCreditoPendura = True Then

                Me.Enabled = False

                ModoContingenciaEcf = False

                ' The cash drawer opens only when StrGavetaDinheiro is "1".
                If StrGavetaDinheiro = "1" Then EcfAberturaGaveta()
                StrStatusEcf = "CONTINGÊNCIA"
                EmitidoEcf = "0"
                EcfnumeroSequencial = ""
                EcfModeloEcfNfe = "2D"
                EcfModeloEcf = EcfBase.ModeloStr
                EcfNumeroCCF = ""
                CooInicialEcf = ""
                NumeroCupomFiscalEmitido = ""
                ' The contingency flag stays True until the ECF check below decides whether the
                ' supplement can be sent, and it is reset to False before returning.
                ModoContingenciaEcf = True

                prgbarra.Visible = True
                prgbarra.Caption = "Incluindo Cupom..."
                Application.DoEvents()
                ' Recording the sale and the credit must both succeed. Either failure hides the
                ' progress bar, re-enables the form and returns False.
                If Not VendasEditaRecebeVenda(txtNumeroPedido.Text, ModuloVendaGeral, servicoBalcao) Then
                    prgbarra.Visible = False
                    Me.Enabled = True
                    RecebimentoConta = False
                    Exit Function
                End If

                prgbarra.Caption = "Incluindo Crédito Cliente..."
                Application.DoEvents()
                If Not VendasPenduraCreditoCliente(txtNumeroPedido.Text) Then
                    prgbarra.Visible = False
                    Me.Enabled = True
                    RecebimentoConta = False
                    Exit Function
                End If

                prgbarra.Caption = "Incluindo Valor no Ecf..."
                Application.DoEvents()
                ' With an ECF emitter, the printer is probed again. A failed release puts the flow
                ' back into contingency, which skips the supplement.
                If ModeloEmissorCupomFiscal = "ECF" Then
                    If EcfLiberacao(True) = False Then
                        ModoContingenciaEcf = True
                    Else
                        ModoContingenciaEcf = False
                    End If
                End If

                If ModeloEmissorCupomFiscal = "ECF" And ModoContingenciaEcf = False Then
                    ' A failed supplement or receipt print does not undo the recorded credit, and
                    ' the flow still finalizes.
                    If EcfSuplimentoIncluir(lbltotal.Text, "CREDITO PENDURA") = False Then

                    End If
                End If

                prgbarra.Caption = "Imprimindo Recibo..."
                Application.DoEvents()
                If Not VendasPenduraImprimirRecibo(txtNumeroPedido.Text) Then

                End If

                prgbarra.Visible = False
                ModoContingenciaEcf = False
                Me.Enabled = True

                FinalizaVenda()

                RecebimentoConta = True
                Exit Function

            End If

            ' Marks that a fiscal document already exists or was issued outside this run (earlier
            ' delivery emission or a model 2 note). It later stops the SAT or NFC-e coupon from
            ' being queued for printing.
            Dim emiudoAntesOperacao As Boolean = False

            ' The progress caption names the device being contacted: the serial port and model for
            ' ECF, otherwise the SAT manager.
            If ModeloEmissorCupomFiscal = "ECF" Then
                prgbarra.Caption = "Localizando ECF Aguarde..." & vbCrLf & "Modelo: " & ModeloImpressoraFiscal & "     Porta: " & PortaSerialImpressoraFiscal
            Else
                prgbarra.Caption = "Localizando Gerenciador Sat..."
            End If

            prgbarra.Visible = True
            Me.Enabled = False
            Application.DoEvents()

            If StrGavetaDinheiro = "1" Then
                prgbarra.Caption = prgbarra.Caption & " Gaveta..."
                Application.DoEvents()
                EcfAberturaGaveta()
            End If

            ' When a split has already been completed, emission is skipped, the status fields are
            ' reset to an "ECF" state with no numbers, and the flag is cleared. Both branches
            ' clear it, so it applies to one receipt only.
            If ConfiguracaoSistema.Vendas.DivisaoConcluida Then

                StrStatusEcf = "ECF"
                EmitidoEcf = "0"
                EcfnumeroSequencial = ""
                EcfModeloEcfNfe = "2D"
                EcfModeloEcf = EcfBase.ModeloStr
                EcfNumeroCCF = ""
                CooInicialEcf = ""
                NumeroCupomFiscalEmitido = ""
                ConfiguracaoSistema.Vendas.DivisaoConcluida = False

            Else
                ConfiguracaoSistema.Vendas.DivisaoConcluida = False

                If ModuloVendaGeral = "DELIVERY" Then

                    ' Delivery data such as the courier must be saved before emission. garcomAtivo
                    ' is passed in and then reset because the pickup case has been handled.
                    If Not VendasDeliveryEditaDadosPadrao(NumeroPedidoBase, False, garcomAtivo) Then
                        prgbarra.Visible = False
                        Me.Enabled = True
                        MsgBox("Não foi possível editar os dados do Entregador,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        txtentregador.Select() : RecebimentoConta = False : Exit Function
                    Else
                        garcomAtivo = False
                    End If

                    ' A delivery whose fiscal coupon was already issued skips all emission and
                    ' jumps to pulaEmiteGerenciales with a contingency status and blank document
                    ' numbers.
                    If VendasDeliveryJaEmitiuCupomFiscal(NumeroPedidoBase) = True Then

                        emiudoAntesOperacao = True

                        StrStatusEcf = "CONTINGÊNCIA"
                        EmitidoEcf = "0"
                        EcfnumeroSequencial = ""
                        EcfModeloEcfNfe = "2D"
                        EcfModeloEcf = EcfBase.ModeloStr
                        EcfNumeroCCF = ""
                        CooInicialEcf = ""
                        NumeroCupomFiscalEmitido = ""

                        GoTo pulaEmiteGerenciales

                    End If

                End If

                ' When enabled for counter sales, a sale password is generated and, if numeric,
                ' stored on the open counter order rows. Otherwise it is "0".
                If StrGerarSenhaVendaBalcao = "1" And ModuloVendaGeral = "BALCAO" Then
                    If GeraSenhaBalcaoVenda() = False Then
                        MsgBox("Não foi possível gerar a senha da venda,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Me.Enabled = True
                        prgbarra.Visible = False
                        RecebimentoConta = False : Exit Function
                    End If
                    If IsNumeric(SenhaBalcaoVenda) Then
                        RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set senha='" & SenhaBalcaoVenda & "' where excluido=0 and idloja='" & Idloja & "' and baixa=0 and numero_pedido='" & MySqlHelper.EscapeString(NumeroPedidoBase) & "'", 1, 30, True)
                    End If
                Else
                    SenhaBalcaoVenda = "0"
                End If

                ' The model 2 note globals are reset on every receipt so that an earlier note's
                ' data is not reused.
                notaModelo2Numero = 0
                notaModelo2Serie = 0
                notaModelo2Motivo = ""


                ' Manual model 2 path: both emitter fields are zeroed, then the contingency dialog
                ' is shown modally and is expected to fill them. A zero number or series after it
                ' closes cancels the receipt.
                If modeloNota2 = True Then

                    ConfiguracaoSistema.DadosEmissor.NumeroNotaModelo2 = 0
                    ConfiguracaoSistema.DadosEmissor.NumeroSerieModelo2 = 0
                    frm_contingenciaSat.ShowDialog()
                    If ConfiguracaoSistema.DadosEmissor.NumeroNotaModelo2 = 0 Or ConfiguracaoSistema.DadosEmissor.NumeroSerieModelo2 = 0 Then
                        MsgBox("Dados não informados,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                        Me.Enabled = True
                        prgbarra.Visible = False
                        RecebimentoConta = False : Exit Function
                    Else
                        notaModelo2Numero = ConfiguracaoSistema.DadosEmissor.NumeroNotaModelo2
                        notaModelo2Serie = ConfiguracaoSistema.DadosEmissor.NumeroSerieModelo2
                        ' The reason is cut to its first 99 characters with Mid.
                        notaModelo2Motivo = Mid(ConfiguracaoSistema.DadosEmissor.NotaModelo2Motivo, 1, 99)


                        emiudoAntesOperacao = True

                        StrStatusEcf = "MODELO 2"
                        EmitidoEcf = "0"
                        ' For model 2, the note number is stored as both sequence and emitted
                        ' number, and the series goes into CooInicialEcf.
                        EcfnumeroSequencial = ConfiguracaoSistema.DadosEmissor.NumeroNotaModelo2
                        NumeroCupomFiscalEmitido = ConfiguracaoSistema.DadosEmissor.NumeroNotaModelo2
                        EcfModeloEcfNfe = "2D"
                        EcfModeloEcf = "MODELO 2"
                        EcfNumeroCCF = ""
                        CooInicialEcf = ConfiguracaoSistema.DadosEmissor.NumeroSerieModelo2

                    End If


                Else
                    ' Automatic emission, chosen by the configured emitter model.
                    Select Case ModeloEmissorCupomFiscal


                        Case "GERENCIAL"

                            ' Gerencial mode issues no fiscal document here and only sets the
                            ' status fields, with CooInicialEcf set to "0".
                            StrStatusEcf = "GERENCIAL"
                            EmitidoEcf = "0"
                            EcfModeloEcfNfe = "2D"
                            EcfModeloEcf = "GERENCIAL"
                            EcfNumeroCCF = ""
                            CooInicialEcf = "0"

                        Case "ECF"

                            ' A failed ECF release cannot go on with a TEF card payment for this
                            ' order, so that case cancels. Otherwise the operator chooses
                            ' contingency.
                            If EcfLiberacao(True) = False Then

                                If TefHabilitado = "1" Then

                                    Dim verificaPgtoCartaoTef As Boolean = TefVerificaPagamentoCartao(NumeroPedidoBase)

                                    If verificaPgtoCartaoTef = True Then
                                        MsgBox("Não é possível realizar a operação do Tef sem comunicação com o ECF,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                        Me.Enabled = True
                                        prgbarra.Visible = False
                                        RecebimentoConta = False : Exit Function
                                    End If

                                End If

                                ModoContingenciaEcf = True
                                prgbarra.Visible = False

                                StrStatusEcf = "CONTINGÊNCIA"
                                EmitidoEcf = "0"
                                EcfnumeroSequencial = ""
                                EcfModeloEcfNfe = "2D"
                                EcfModeloEcf = EcfBase.ModeloStr
                                EcfNumeroCCF = ""
                                CooInicialEcf = ""
                                NumeroCupomFiscalEmitido = ""
                                ModoContingenciaEcf = True

                                Me.Enabled = True

                                ' The question defaults to No. Answering No cancels; Yes keeps the
                                ' contingency status set above and continues with EmitidoEcf "0".
                                If MsgBox("Erro na comunicação com a impressora fiscal:" & vbCrLf &
                                        "Você deseja abrir o sistema em modo de Contingência?" & vbCrLf & vbCrLf &
                                        "Se caso você escolher SIM observer o texto abaixo da Portaria CAT-55 de 14/07/98:" & vbCrLf & vbCrLf &
                                        "Artigo 19 – Na impossibilidade de uso de ECF, por falta de energia elétrica " &
                                        "ou em decorrência de" & vbCrLf & "outro motivo que impeça utilização simultânea de todos os equipamentos," &
                                        " os documentos fiscais serão" & vbCrLf & "emitidos por outro meio, inclusive o manual, e deverão" &
                                        " ser registrados no ECF, tão logo normalizada" & vbCrLf & "a situação pelo valor total dos " &
                                        "documentos emitidos no período, respeitada a situação tributária de " & vbCrLf &
                                        "cada operação ou prestação, devendo ainda, a ocorrência ser registrada, " &
                                        "pelo usuário do equipamento," & vbCrLf & "no Livro de Utilização de Documentos Fiscais e Termos de" &
                                        " Ocorrências (RUDFTO), modelo 6. Portaria CAT-55/98" & vbCrLf & "Fundamento: artigo 19 da Portaria" &
                                        " CAT-55/98, na redação da Portaria CAT-58/99 e artigo132-A do RICMS/00.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.No Then

                                    Me.Enabled = True
                                    prgbarra.Visible = False
                                    RecebimentoConta = False : Exit Function

                                Else

                                    EmitidoEcf = "0"
                                    Me.Enabled = False
                                    prgbarra.Visible = True
                                    Application.DoEvents()

                                End If

                            Else

                                ' ECF reachable: non-empty identification is validated again here,
                                ' which also catches non-numeric text that the earlier IsNumeric
                                ' check let through, and focus returns to the field on failure.
                                ModoContingenciaEcf = False

                                If Not txtIdentificacao.Text = "" Then
                                    If ValidacaoCPFCNPJ(txtIdentificacao.Text) = False Then
                                        Me.Enabled = True
                                        prgbarra.Visible = False
                                        MsgBox("Cpf/Cnpj inválido!", MsgBoxStyle.Critical, "Cydarel") : LocalTeclado = "CPF" : txtIdentificacao.Focus()
                                        RecebimentoConta = False : Exit Function
                                    End If
                                End If

                                ConsumidorCpfCnpj = txtIdentificacao.Text
                                ModoContingenciaEcf = False
                                ' EmitidoEcf "1" marks a real ECF emission, unlike the "0" used by
                                ' every contingency, SAT, NFC-e and manual outcome.
                                EmitidoEcf = "1"
                                StrStatusEcf = "ECF"
                                EcfModeloEcf = EcfBase.ModeloStr
                                EcfModeloEcfNfe = "2D"
                                prgbarra.Visible = True
                                Me.Enabled = False
                                Application.DoEvents()

                                ' TEF runs before the coupon, only for orders with a card payment
                                ' and not for delivery. Answering No to the optional question
                                ' skips TEF and continues to emission.
                                If TefHabilitado = "1" And Not ModuloVendaGeral = "DELIVERY" Then

                                    Dim verificaPgtoCartaoTef As Boolean = TefVerificaPagamentoCartao(NumeroPedidoBase)

                                    If verificaPgtoCartaoTef = True Then
                                        TefPagamentoConcluido = False
                                        If TefPerguntarOperacaoTef = True Then
                                            If MsgBox("Deseja efetuar operação Tef?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                                                TefPagamentoConcluido = False
                                                ' Or evaluates both sides in order, so
                                                ' TefPagamentoConcluido is read after TefOperacoes
                                                ' has run. A failed call or an unfinished payment
                                                ' cancels.
                                                If Not TefOperacoes("VENDA", NumeroPedidoBase) Or TefPagamentoConcluido = False Then
                                                    Me.Enabled = True
                                                    prgbarra.Visible = False
                                                    RecebimentoConta = False : Exit Function
                                                End If
                                            End If
                                        Else
                                            TefPagamentoConcluido = False
                                            If Not TefOperacoes("VENDA", NumeroPedidoBase) Or TefPagamentoConcluido = False Then
                                                Me.Enabled = True
                                                prgbarra.Visible = False
                                                RecebimentoConta = False : Exit Function
                                            End If
                                        End If
                                    End If

                                End If

                                ' If the ECF coupon fails, the printer is released before the
                                ' receipt is cancelled, leaving it free for the next attempt.
                                If EcfEmiteCupomFiscal(NumeroPedidoBase, ModuloVendaGeral, servicoBalcao, "", StrNumeroPedido, "", False) = False Then
                                    prgbarra.Caption = "Liberando Ecf Aguarde..."
                                    Application.DoEvents()
                                    EcfLiberacao(True)
                                    Me.Enabled = True
                                    prgbarra.Visible = False
                                    RecebimentoConta = False : Exit Function
                                End If

                            End If

                        Case "SAT SP", "NFCE"

                            ' Periodic SAT status query for non-ticket sales when NFC-e is off,
                            ' run once CalcularDiferencaDatas since the last check reaches 1. Any
                            ' exception is swallowed so the status query cannot block the receipt.
                            If Not ModuloVendaGeral = "BILHETERIA" Then
                                Try

                                    If NFCeAtivo = False Then

                                        If CalcularDiferencaDatas(SatUltimaHoraStatus, Now, True, False, False, True) >= 1 Then

                                            ' The timestamp is updated before the query, so a
                                            ' failed query still waits a full interval before the
                                            ' next one.
                                            SatUltimaHoraStatus = Now

                                            If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CONSULTA OPERACIONAL SAT&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "CONSULTA OPERACIONAL SAT", "MENU FISCAL CONSULTA") Then
                                            End If

                                        End If

                                    End If

                                Catch ex As Exception

                                End Try

                            End If

                            If Not ModuloVendaGeral = "BILHETERIA" Then
                                ' For non-ticket sales the SAT state for this order must be valid
                                ' before any TEF or coupon step; the manager's message is shown on
                                ' failure.
                                If Not VendasSatEstaTudoOk(NumeroPedidoBase) Then
                                    MsgBox("Ocorreu um erro no retorno do Gerenciador Sat!" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Critical, "Cydarel")
                                    Me.Enabled = True
                                    prgbarra.Visible = False
                                    RecebimentoConta = False : Exit Function
                                End If
                            End If


                            ' Same TEF rule as on the ECF path: card payments on non-delivery
                            ' orders run TEF, optionally after a question, and cancel if it does
                            ' not complete.
                            If TefHabilitado = "1" And Not ModuloVendaGeral = "DELIVERY" Then
                                Dim verificaPgtoCartaoTef As Boolean = TefVerificaPagamentoCartao(NumeroPedidoBase)

                                If verificaPgtoCartaoTef = True Then
                                    If TefPerguntarOperacaoTef = True Then
                                        If MsgBox("Deseja efetuar operação Tef?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                                            TefPagamentoConcluido = False
                                            If Not TefOperacoes("VENDA", NumeroPedidoBase) Or TefPagamentoConcluido = False Then
                                                Me.Enabled = True
                                                prgbarra.Visible = False
                                                RecebimentoConta = False : Exit Function
                                            End If
                                        End If
                                    Else
                                        TefPagamentoConcluido = False
                                        If Not TefOperacoes("VENDA", NumeroPedidoBase) Or TefPagamentoConcluido = False Then
                                            Me.Enabled = True
                                            prgbarra.Visible = False
                                            RecebimentoConta = False : Exit Function
                                        End If
                                    End If

                                End If

                            End If

                            prgbarra.Caption = "Localizando Gerenciador Sat..."

                            ' Ticket sales issue an RPS instead of a coupon. Success sets an RPS
                            ' contingency status and blank numbers, and failure cancels.
                            If ModuloVendaGeral = "BILHETERIA" Then

                                If Not BilheteriaEditaRps(NumeroPedidoBase) Then

                                    Me.Enabled = True
                                    prgbarra.Visible = False
                                    RecebimentoConta = False : Exit Function

                                Else

                                    StrStatusEcf = "CONTINGÊNCIA"
                                    EmitidoEcf = "0"
                                    EcfnumeroSequencial = ""
                                    EcfModeloEcfNfe = "2D"
                                    EcfModeloEcf = "RPS"
                                    EcfNumeroCCF = ""
                                    CooInicialEcf = ""
                                    NumeroCupomFiscalEmitido = ""
                                    ModoContingenciaEcf = True

                                End If

                            Else


                                ' NFCeAtivo selects between the SAT coupon flow and the NFC-e
                                ' request below.
                                If NFCeAtivo = False Then

                                    If emiteNFCEUmaVenda = True Then
                                        Try

                                            vendas = New cls_vendas
                                            vendas.NumeroPedido = NumeroPedidoBase

                                            vendas.RealizaLimiteCupomVendaSat(True)
                                            vendas = Nothing

                                            StrStatusEcf = "SAT"
                                            EmitidoEcf = "0"
                                            EcfnumeroSequencial = ""
                                            EcfModeloEcfNfe = "2D"
                                            EcfModeloEcf = EcfBase.ModeloStr
                                            EcfNumeroCCF = ""
                                            CooInicialEcf = ""
                                            NumeroCupomFiscalEmitido = ""
                                            ModoContingenciaEcf = True

                                            GoTo pulaRecebimentoSat

                                        Catch ex As Exception
                                            vendas = Nothing
                                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                                        End Try

                                    End If

' Retry target for a single repeat of the coupon request after a "processing" reply.
StartRecebimentoSat:

                                    ' The manager must answer the "program open" request first. No
                                    ' answer cancels before the coupon is requested.
                                    If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=PROGRAMA ABERTO&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 5, "PROGRAMA ABERTO", "PROGRAMA ABERTO") Then
                                        MsgBox("O Gerenciador Sat não esta respondendo,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                        Me.Enabled = True
                                        prgbarra.Visible = False
                                        RecebimentoConta = False
                                        Exit Function
                                    End If

                                    If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CUPOM SAT&numero_pedido=" & NumeroPedidoBase & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral & "&servico=" & servicoBalcao, True, "OK", True, True, 0, "CUPOM SAT", "RECEBIMENTO") Then

                                        ' The first "SAT EM PROCESSAMENTO TENTE NOVAMENTE" reply
                                        ' sets hora_start to 1 and repeats both requests once. A
                                        ' second identical reply falls through to the contingency
                                        ' check.
                                        If SatMensagemOperacao = "SAT EM PROCESSAMENTO TENTE NOVAMENTE" And hora_start = 0 Then
                                            hora_start = 1
                                            GoTo StartRecebimentoSat
                                        End If
                                        ' Contingency is offered only when enabled in
                                        ' configuration, the reply is still "processing" and a SAT
                                        ' serial number is set. Any other failure shows the
                                        ' manager's message and cancels.
                                        If ConfiguracaoSistema.DadosEmissor.ContingenciaSat = True And SatMensagemOperacao = "SAT EM PROCESSAMENTO TENTE NOVAMENTE" And Not ConfiguracaoSistema.DadosEmissor.SatNumeroSerie = "" Then

                                            ' The question defaults to No, which cancels. Yes
                                            ' records the sale under "SAT CONTINGENCIA" with no
                                            ' document number.
                                            If MsgBox("SAT SEM CONEXÃO" & vbCrLf & vbCrLf & "Você deseja abrir o modo de CONTINGÊNCIA?" & vbCrLf & vbCrLf & "Segue Artigo da Lei para essa condição Cat 174 / SEÇÃO VI" & vbCrLf & vbCrLf & "Artigo 24 - Na hipótese em que a rotina de transmissão automática dos arquivos digitais do CF-e-SAT não for concluída com sucesso pelo SAT na periodicidade estabelecida conforme previsto no artigo 8º, o contribuinte poderá,alternativamente:" & vbCrLf & "I - enviar as cópias de segurança dos referidos arquivos digitais para o ambiente de processamento de dados da Secretariada Fazenda, no endereço eletrônico www.fazenda.sp.gov.br/sat" & vbCrLf & "II - transportar o SAT até um ponto de conexão com a internet para que os CF-e-SAT sejam transmitidos ao ambiente deprocessamento de dados da Secretaria da Fazenda." & vbCrLf & "Parágrafo único - Na hipótese do inciso II, se o ponto de conexão com a internet localizar-se fora do estabelecimento onde o SAT é utilizado, para acobertar o trânsito do equipamento, será emitida a Nota Fiscal Eletrônica - NF-e, modelo 55, ou,tratando-se de contribuinte não obrigado à emissão de NF-e, a Nota Fiscal, modelo 1 ou 1-A" & vbCrLf & vbCrLf & "Artigo 25 - O contribuinte obrigado à emissão de CF-e-SAT deverá dispor de equipamentos SAT de reserva para atender os casos de contingência." & vbCrLf & vbCrLf & "Artigo 26: Na impossibilidade de emissão do CF-e-SAT por motivo de força maior ou caso fortuito, tal como falta de energia elétrica, o contribuinte poderá emitir Nota Fiscal de Venda a Consumidor, modelo 2, hipótese em que deverá anotar, no livro Registro de Utilização de Documentos Fiscais e Termos de Ocorrências, o motivo, a data da ocorrência e os números, inicial e final, dos documentos fiscais emitidos.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Contingência") = MsgBoxResult.No Then
                                                Me.Enabled = True
                                                prgbarra.Visible = False
                                                RecebimentoConta = False : Exit Function
                                            Else

                                                StrStatusEcf = "SAT CONTINGENCIA"
                                                EmitidoEcf = "0"
                                                EcfnumeroSequencial = ""
                                                EcfModeloEcfNfe = "2D"
                                                EcfModeloEcf = EcfBase.ModeloStr
                                                EcfNumeroCCF = ""
                                                CooInicialEcf = ""
                                                NumeroCupomFiscalEmitido = ""
                                                ModoContingenciaEcf = True

                                            End If

                                        Else
                                            MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Critical, "Cydarel")
                                            Me.Enabled = True
                                            prgbarra.Visible = False
                                            RecebimentoConta = False : Exit Function
                                        End If

                                    Else

                                        ' After a successful coupon, a status query is sent. Its
                                        ' result is not checked.
                                        If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=CONSULTA OPERACIONAL SAT&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral, True, "OK", True, True, 10, "CONSULTA OPERACIONAL SAT", "") Then
                                        End If

                                        ' In the SAT, NFC-e and RPS outcomes ModoContingenciaEcf
                                        ' is set True even on success, and EmitidoEcf stays "0",
                                        ' both read by later steps.
                                        StrStatusEcf = "SAT"
                                        EmitidoEcf = "0"
                                        EcfnumeroSequencial = ""
                                        EcfModeloEcfNfe = "2D"
                                        EcfModeloEcf = EcfBase.ModeloStr
                                        EcfNumeroCCF = ""
                                        CooInicialEcf = ""
                                        NumeroCupomFiscalEmitido = ""
                                        ModoContingenciaEcf = True

                                    End If

                                Else

                                    'aqui emissão da NFCE

                                    If Not SatOperacoes("/Gwfuncoes/sat/requisicao.php?numero_caixa=" & NumeroCaixa & "&solicitacao=NFCE CUPOM&numero_pedido=" & NumeroPedidoBase & "&numero_caixa=" & NumeroCaixa & "&setor_venda=" & ModuloVendaGeral & "&servico=" & servicoBalcao, True, "OK", True, True, 60, "NFCE CUPOM", "RECEBIMENTO") Then
                                        ' NFC-e failure shows the manager's message and cancels.
                                        ' Success sets status "NFCE" with blank numbers.
                                        MsgBox("Ocorreu um erro no retorno do Gerenciador!" & vbCrLf & SatMensagemOperacao, MsgBoxStyle.Critical, "Cydarel")
                                        Me.Enabled = True
                                        prgbarra.Visible = False
                                        RecebimentoConta = False : Exit Function
                                    Else

                                        StrStatusEcf = "NFCE"
                                        EmitidoEcf = "0"
                                        EcfnumeroSequencial = ""
                                        EcfModeloEcfNfe = "2D"
                                        EcfModeloEcf = EcfBase.ModeloStr
                                        EcfNumeroCCF = ""
                                        CooInicialEcf = ""
                                        NumeroCupomFiscalEmitido = ""
                                        ModoContingenciaEcf = True

                                    End If

                                End If

                            End If

                    End Select

                End If

' Both labels mark the end of emission and are the jump targets for the sale-limit and
' already-issued delivery shortcuts.
pulaRecebimentoSat:
pulaEmiteGerenciales:

            End If

            ' When enabled, the delivery dispatch slip is printed. With ECF it prints directly and
            ' falls back to the production print queue if that fails; other emitters always queue
            ' it. The one-second pause blocks the form thread.
            If ModuloVendaGeral = "DELIVERY" Then
                If ConfiguracaoSistema.Geral.ImprimirExpedicaoNaBaixa = True Then

                    If ModeloEmissorCupomFiscal = "ECF" Then
                        If Not VendasDeliveryImprimeExpedicao(NumeroPedidoBase, "0") Then
                            GravaImpressaoProducao(NumeroCaixa, Idloja, "DELIVERY", "DELIVERY", NumeroPedidoBase, "EXPEDICAO")
                            Thread.Sleep(1000)
                        End If
                    Else
                        GravaImpressaoProducao(NumeroCaixa, Idloja, "DELIVERY", "DELIVERY", NumeroPedidoBase, "EXPEDICAO")
                        Thread.Sleep(1000)
                    End If

                End If
            End If

            prgbarra.Caption = "Gravando Valores Aguarde..."
            Application.DoEvents()
            ' The payment is recorded after the fiscal step has run. A False result still cancels
            ' the receipt and re-enables the form.
            If Not VendasEditaRecebeVenda(NumeroPedidoBase, ModuloVendaGeral, servicoBalcao) Then
                Me.Enabled = True
                prgbarra.Visible = False
                RecebimentoConta = False
                Exit Function
            End If

            ' In gerencial mode, counter sales also print a summary. Errors are shown but do not
            ' stop the receipt.
            If ConfiguracaoSistema.DadosEmissor.ModoGerencial = True And ModuloVendaGeral = "BALCAO" Then
                Try
                    vendas = New cls_vendas
                    vendas.NumeroPedido = NumeroPedidoBase
                    vendas.ImprimirResumoBalcao()
                    vendas = Nothing
                Catch ex As Exception
                    vendas = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                End Try
            End If

            prgbarra.Caption = "Ticket 1 a 1..."
            Application.DoEvents()
            ' Ticket, discount/surcharge and tip steps run in this order, and their False results
            ' do not stop the receipt.
            If Not VendasTicket1a1(NumeroPedidoBase) Then

            End If

            prgbarra.Caption = "Desconto/Acráscimo..."
            Application.DoEvents()
            If Not VendasDescontoAcrescimo(NumeroPedidoBase) Then

            End If


            ' Card sales close the card with the people count, looking up the card number from the
            ' order. This runs only when both values are numeric.
            If ModuloVendaGeral = "CARTAO" Then

                If IsNumeric(txtNumeroPessoas.Text) = True And IsNumeric(NumeroPedidoBase) Then
                    VendasEditaMesaCartaoFechado(VendasObterNumeroCartaoMesaPeloNumeroPedido(NumeroPedidoBase, "0", "1", True), txtNumeroPessoas.Text)
                End If

            End If

            prgbarra.Caption = "Verificando Pendura/Cortesia Aguarde..."
            Application.DoEvents()
            ' Recording pendura or courtesy data must succeed, otherwise the receipt is cancelled
            ' at this late stage.
            If Not VendasGravaPenduraCortesia(NumeroPedidoBase, ModuloVendaGeral) Then
                Me.Enabled = True
                prgbarra.Visible = False
                RecebimentoConta = False
                Exit Function
            End If

            prgbarra.Caption = "Controle de Repique..."
            Application.DoEvents()
            If Not VendasControleRepique(NumeroPedidoBase, lbltotal.Text) Then


            End If

            ' The SAT or NFC-e coupon is queued for printing only when it was issued in this run
            ' and the sale is not a ticket sale.
            If ModeloEmissorCupomFiscal = "SAT SP" Then
                If emiudoAntesOperacao = False Then
                    If Not ModuloVendaGeral = "BILHETERIA" Then
                        GravaImpressaoProducao(NumeroCaixa, Idloja, "CUPOM SAT", "MESA", NumeroPedidoBase, "PEDIDO")
                    End If
                End If
            End If


            If ModeloEmissorCupomFiscal = "NFCE" Then
                If emiudoAntesOperacao = False Then
                    If Not ModuloVendaGeral = "BILHETERIA" Then
                        GravaImpressaoProducao(NumeroCaixa, Idloja, "CUPOM NFCE", "MESA", NumeroPedidoBase, "PEDIDO")
                    End If
                End If
            End If

            ' A failed payment receipt print does not stop the flow. Counter prints run next for
            ' every kind of sale.
            prgbarra.Caption = "Comprovante de Pagamento..."
            Application.DoEvents()
            If Not VendasImpressaoReciboBaixa(NumeroPedidoBase, ModuloVendaGeral) Then

            End If

            VendasImpressoesBalcao(NumeroPedidoBase)

            If ModuloVendaGeral = "DELIVERY" Then
                If ConfiguracaoSistema.Geral.ImprimirComprovanteMotoboy = True Then
                    ImprimeComprovanteMotoboy(NumeroPedidoBase, False)
                End If
            End If

            ' Tickets are printed only if they were generated. Both errors are shown, but the
            ' method still returns True.
            If ModuloVendaGeral = "BILHETERIA" Then
                prgbarra.Caption = "Gerando Ingressos Aguarde..."
                Application.DoEvents()
                If Not BilheteriaGeraIngressoImpressao(NumeroPedidoBase) Then
                    MsgBox("Ocorreu um erro na geração dos ingressos!", MsgBoxStyle.Critical, "Cydarel")
                Else
                    prgbarra.Caption = "Gerando Impressão Aguarde..."
                    Application.DoEvents()
                    If Not BilheteriaGeraImpressaoIngresso(NumeroPedidoBase) Then
                        MsgBox("Ocorreu um erro na impressão dos ingressos!", MsgBoxStyle.Critical, "Cydarel")
                    End If
                End If

            End If

            If ModuloVendaGeral = "CARTAO" Then
                If ImprimirFreePass = True Then

                    ImprimirFreePassCartao()

                End If
            End If

            ' Consumer name and address are cleared before finalization so the next sale starts
            ' empty.
            ConsumidorNome = ""
            ConsumidorEndereco = ""

            ' Finalization for each kind of sale. For tables and cards the group is recorded, the
            ' sale is settled and the cards are ungrouped in that order before a new receipt
            ' starts.
            Select Case ModuloVendaGeral


                Case "BILHETERIA"

                    FinalizaVenda()

                Case "DELIVERY"
                    StrNumeroPedido = ""
                    NovaBaixa()


                Case "BALCAO"

                    FinalizaVenda()

                Case "CARTAO", "MESA"

                    VendasGravaCartaoMesaAgrupado()
                    VendasBaixaVendaCartaoMesa()
                    VendasDesagruparCartoesRecebimento()
                    NovaBaixa()


            End Select

            RecebimentoConta = True

        Catch ex As Exception
            ' Any unexpected exception is logged through MdlErroGeral and turned into a False
            ' result.
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
            RecebimentoConta = False
        End Try

    End Function

End Class
