' Handles steps of receiving payment for a sale: it shows customer fields for PENDURA or CORTESIA
' payments, fills in the amount still owed, applies discounts per sale module, registers or
' searches customers, opens the tip and bill-split dialogs, and adds table or card numbers to the
' list being settled. The methods share state through module-level values such as
' ModuloVendaGeral, NumeroPedidoBase, MesaCartaoInformadoTeclado, DadosCartao and
' ConfiguracaoSistema.Vendas, which are set before a modal dialog opens and read after it closes.
' GravaCartaoListagem sets NumeroPedidoBase and MesaCartaoInformadoTeclado, which the MESA/CARTAO
' discount and DivisaoCupom later read.
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors.Controls
Partial Public Class frm_vendas_recebimento
    Inherits DevExpress.XtraEditors.XtraForm

    'delivery
    ''' <summary>
    ''' Customer fields show only when the focused payment type is PENDURA or CORTESIA. With no rows
    ''' or any other type, they are hidden.
    ''' </summary>
    Private Sub VerificaPenduraCortesia()
        Try
            If gdvFormaPagamento.RowCount > 0 Then
                Dim Gw As DataRow = gdvFormaPagamento.GetFocusedDataRow
                If Gw("Tipo").ToString = "PENDURA" Or Gw("Tipo").ToString = "CORTESIA" Then
                    lblnomecliente.Visible = True
                    txttelefone.Visible = True
                    btnProcuraCliente.Visible = True
                    'PEGA NOME DO CLIENTE DELIVERY
                    If ModuloVendaGeral = "DELIVERY" And IsNumeric(txtNumeroPedido.Text) = True And IsNumeric(StrNumeroPedidoDeliveryBase) = True Then
                        ' In DELIVERY, the order is loaded by StrNumeroPedidoDeliveryBase, and
                        ' then its customer is loaded by the order's customer code within the
                        ' current store. The name and phone are filled only when both loads return
                        ' True; otherwise the fields stay visible with their previous text.
                        Try
                            clientes = New cls_clientes
                            delivery = New cls_delivery_pedidos
                            delivery.NumeroPedido = StrNumeroPedidoDeliveryBase
                            If delivery.CarregaVariaveisPedido = True Then
                                clientes.IdlojaCadastro = Idloja
                                clientes.CodigoCliente = delivery.CodigoCliente
                                If clientes.CarregaVariaveisCliente = True Then
                                    lblnomecliente.Text = clientes.NomeCliente & " " & clientes.SobreNomeCliente
                                    txttelefone.Text = delivery.Telefone
                                End If
                            End If

                            ' Both helper objects are released on the success path and in the
                            ' error path.
                            clientes = Nothing
                            delivery = Nothing
                        Catch ex As Exception
                            clientes = Nothing
                            delivery = Nothing
                            ' Errors in the customer lookup are shown to the operator and end the
                            ' method, while any other error reaches the outer handler and is only
                            ' logged through GravaErroGeral.
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End Try
                    End If
                Else
                    lblnomecliente.Visible = False
                    txttelefone.Visible = False
                    btnProcuraCliente.Visible = False
                End If
            Else
                lblnomecliente.Visible = False
                txttelefone.Visible = False
                btnProcuraCliente.Visible = False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' A negative number in lbltroco means money is still missing. Its absolute value is put in
    ''' txtvalor and posted as a payment line, for example "-12,50" becomes "12,50". Non-numeric or
    ''' non-negative change does nothing.
    ''' </summary>
    Private Sub CarregaValor()
        Try
            If IsNumeric(lbltroco.Text) = True Then
                If lbltroco.Text < 0 Then
                    'carrega baixa
                    txtvalor.Text = Replace(lbltroco.Text, "-", "")
                    LancaFormaPagamento(False)
                    ' If txtvalor no longer holds a number after the posting, the change is
                    ' checked again. When it is not negative and the total is above zero, the
                    ' account is settled through RecebimentoConta(False).
                    If IsNumeric(txtvalor.Text) = False Then
                        If IsNumeric(lbltroco.Text) = True Then
                            If Not lbltroco.Text < 0 Then
                                If lbltotal.Text > 0 Then
                                    RecebimentoConta(False)
                                End If
                            End If
                        End If
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Every branch sets FormPrincipalVendas to "aplicar_desconto" before the operator's profile is
    ''' checked, and the discount runs only if that check passes. Each module passes a different
    ''' order identifier, and module values not listed here do nothing.
    ''' </summary>
    Private Sub EfetuaDesconto()
        Try
            Select Case ModuloVendaGeral
                Case "DELIVERY"
                    If IsNumeric(txtNumeroPedido.Text) = True Then
                        FormPrincipalVendas = "aplicar_desconto"
                        If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                            ' Delivery uses the stored base order number rather than the typed
                            ' text, requires it to be numeric, and reloads the amount due
                            ' afterwards so the screen reflects the discount.
                            Dim Buffer As String = StrNumeroPedidoDeliveryBase
                            If IsNumeric(Buffer) = True Then
                                Call DescontoAcrescimoVenda("TELA RECEBIMENTO DELIVERY", ModuloVendaGeral, Buffer, True)
                                CarregaValorBaixa()
                            End If
                        End If
                    End If
                Case "BALCAO"
                    FormPrincipalVendas = "aplicar_desconto"
                    If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                        Call DescontoAcrescimoVenda("TELA RECEBIMENTO", ModuloVendaGeral, txtNumeroPedido.Text, True)
                    End If
                Case "MESA", "CARTAO"
                    FormPrincipalVendas = "aplicar_desconto"
                    If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                        ' MESA and CARTAO use NumeroPedidoBase, which GravaCartaoListagem fills
                        ' from the first listed table that has a finalized, unpaid movement.
                        Call DescontoAcrescimoVenda("TELA RECEBIMENTO", ModuloVendaGeral, NumeroPedidoBase, True)
                    End If
            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub NovoCliente()
        Try
            ' The same tag is written to three routing values before the customer registration
            ' form opens modally. The consumer values are read only after that form closes.
            FormularioSolicitadoPadrao = "PENDURA NOVO CLIENTE"
            FormTecladoVirtual = "PENDURA NOVO CLIENTE"
            FormPrincipalVendas = "PENDURA NOVO CLIENTE"
            frm_cadastro_clientes.ShowDialog()
            ' A numeric document that passes CPF/CNPJ validation is copied into the identification
            ' box. Anything else, including empty or invalid input, clears the document, name and
            ' address together.
            If IsNumeric(ConsumidorCpfCnpj) = True Then
                If ValidacaoCPFCNPJ(ConsumidorCpfCnpj) = False Then
                    ConsumidorCpfCnpj = ""
                    ConsumidorNome = ""
                    ConsumidorEndereco = ""
                Else
                    txtIdentificacao.Text = ConsumidorCpfCnpj
                    txtIdentificacao.Focus()
                End If
            Else
                ConsumidorCpfCnpj = ""
                ConsumidorNome = ""
                ConsumidorEndereco = ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub ProcuraCliente()
        Try
            'zerando campos do cliente
            CodigoClienteRecebimentoPenduraCortesia = ""
            NomeClienteRecebimentoPenduraCortesia = ""
            'chamando formularios

            CarregaFormProcura("FORM RECEBIMENTO PROCURA CLIENTES")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub CarregaRepique()
        Try
            ' The tip dialog is skipped when any of the three launch flags is "1"; otherwise it
            ' opens modally.
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                Exit Sub
            End If
            Call frm_repique_controle.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Sub DivisaoCupom()
        Try
            ' The guards require the product total, the received total and the account total each
            ' to be numeric and above zero. The received total must also cover the account, and
            ' the table or card number must be numeric and positive; any failure shows a message
            ' and stops.
            If IsNumeric(lbltotalproduto.Text) = False Then
                MsgBox("Não há valores,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            Else
                If CDec(lbltotalproduto.Text) <= 0 Then
                    MsgBox("Não há valores,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If
            If IsNumeric(lbltotalrecebimento.Text) = False Then
                MsgBox("Não há valores lançados,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            Else
                If CDec(lbltotalrecebimento.Text) <= 0 Then
                    MsgBox("Não há valores lançados,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If
            If IsNumeric(lbltotal.Text) = False Then
                MsgBox("Não há valores,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            Else
                If CDec(lbltotal.Text) <= 0 Then
                    MsgBox("Não há valores,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If
            ' For example, with a total of 100 and 80 received, the split is refused until the
            ' rest is posted.
            If CDec(lbltotalrecebimento.Text) < CDec(lbltotal.Text) Then
                MsgBox("Necessário informar a forma de recebimento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsNumeric(MesaCartaoInformadoTeclado) = False Then
                MsgBox("Mesa/Cartao não informado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            Else
                If CDec(MesaCartaoInformadoTeclado) <= 0 Then
                    MsgBox("Mesa/Cartao não informado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If
            End If
            'limpando variaveis
            ConfiguracaoSistema.Vendas.DivisaoConcluida = False
            'carregando variaveis
            ConfiguracaoSistema.Vendas.ValorServico = lblservico.Text
            ' Service value, table number and total reach the split dialog through
            ' ConfiguracaoSistema.Vendas. DivisaoConcluida is reset to False beforehand, so only
            ' the dialog can mark the split as done.
            ConfiguracaoSistema.Vendas.Mesa = MesaCartaoInformadoTeclado
            ConfiguracaoSistema.Vendas.ValorTotalConta = lbltotal.Text

            Call frmDivisaoCupom.ShowDialog()
            ' The receipt is recorded only when the dialog reports completion, and the screen
            ' closes through VoltaTela(False) only when that recording returns True.
            If ConfiguracaoSistema.Vendas.DivisaoConcluida = True Then
                'carregando pagamento da baixa
                If RecebimentoConta(False) = True Then
                    Call VoltaTela(False)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when a number was added and the order, amount and payments were reloaded.
    ''' Empty, non-numeric, zero, duplicate or (for MESA) still-open input returns False.
    ''' </summary>
    Private Function GravaCartaoListagem() As Boolean
        Try
            ' Passing the number through CDbl normalizes its text, for example "007" becomes "7",
            ' so it compares consistently with the "Numero" values already in the grid.
            If IsNumeric(txtNumeroPedido.Text) = True Then
                'convertendo para numerico
                txtNumeroPedido.Text = CDbl(txtNumeroPedido.Text)
                'verificando se existe
                If txtNumeroPedido.Text > 0 Then
                    ' The form stays disabled during the lookups and is enabled again before each
                    ' message-and-return path and at the end of the success path.
                    Me.Enabled = False
                    'verificando se já está na lista
                    If grdViewCartao.RowCount > 0 Then
                        ' Each listed row's "Numero" is compared as text with the normalized
                        ' input, and a match clears the input and rejects it.
                        For i As Integer = 0 To grdViewCartao.RowCount - 1 Step 1
                            grdViewCartao.SelectRow(i)
                            If grdViewCartao.GetRowCellValue(i, "Numero").ToString = txtNumeroPedido.Text Then
                                Me.Enabled = True
                                MsgBox("Este numero já esta na lista,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                txtNumeroPedido.Text = ""
                                Return False
                            End If
                        Next
                    End If
                    'verificando se é um cartao ou cartao agruapdo
                    If ModuloVendaGeral = "MESA" Then
                        If ModuloVendaGeral = "MESA" Then
                            ' In MESA mode, the table must already be closed before it can be
                            ' added for payment.
                            If VendasMesaEstaFechada(txtNumeroPedido.Text, False) = False Then
                                Me.Enabled = True
                                MsgBox("Mesa não esta fechada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                txtNumeroPedido.Text = ""
                                Return False
                            End If
                        End If
                    End If
                    ' This one-column table collects the cards of a group and then replaces
                    ' DadosCartao.
                    Dim GwAgruapdoTemporario As New DataTable
                    GwAgruapdoTemporario.Columns.Add("Numero")
                    Dim GwAgrupadoDataTable As New DataTable
                    Dim GwAgrupadoNumero As New DataTable
                    ' If the number belongs to a card group, DadosCartao is cleared and rebuilt
                    ' with all cards of that group in ascending order, replacing any cards listed
                    ' before. A group with no cards, or an ungrouped number, is simply appended to
                    ' the current list.
                    GwAgrupadoNumero = RealizaConecaoMysqlDinamicaDataTable("select numero from gw_cartaoagrupado where cartao='" & txtNumeroPedido.Text & "'", 1, 30, True)
                    If GwAgrupadoNumero.Rows.Count > 0 Then
                        'primeiro carrega os cartoes da tabela
                        GwAgrupadoDataTable = Nothing
                        If DadosCartao.Columns.Count > 0 Then
                            DadosCartao.Rows.Clear()
                        End If
                        GwAgrupadoDataTable = RealizaConecaoMysqlDinamicaDataTable("select cartao from gw_cartaoagrupado where numero='" & GwAgrupadoNumero.Rows(0)("Numero") & "' order by cartao asc", 1, 30, True)
                        'carrega itens da tabela
                        If GwAgrupadoDataTable.Rows.Count > 0 Then
                            For i As Integer = 0 To GwAgrupadoDataTable.Rows.Count - 1 Step 1
                                ' DoEvents lets the disabled form keep repainting while the group
                                ' rows are copied.
                                My.Application.DoEvents()
                                Try
                                    GwAgruapdoTemporario.Rows.Add(GwAgrupadoDataTable.Rows(i)("cartao"))
                                Catch ex As Exception
                                    MsgBox(ex.Message)
                                End Try
                            Next
                            DadosCartao = GwAgruapdoTemporario

                        Else
                            DadosCartao.Rows.Add(txtNumeroPedido.Text)
                        End If
                    Else
                        'carrega cartao dinâmico(simples)
                        DadosCartao.Rows.Add(txtNumeroPedido.Text)
                    End If
                    'reordenando matriz
                    Dim CartaoDataView As New DataView(DadosCartao)
                    ' Only this sorted copy is used to pick the order number, and the grid stays
                    ' bound to DadosCartao in its own row order.
                    CartaoDataView.Sort = " Numero asc"
                    'ordenando matriz 25-05-2018
                    Dim CartaoDataTableOrder As DataTable
                    CartaoDataTableOrder = CartaoDataView.ToTable
                    Dim GwAgrupadoCartaoFechamento As DataTable
                    'verificando mesa
                    GwAgrupadoCartaoFechamento = Nothing
                    ' The first card in ascending order that has a non-deleted, finalized and
                    ' unpaid table movement in this store gives NumeroPedidoBase. If none matches,
                    ' NumeroPedidoBase keeps its earlier value.
                    For i As Integer = 0 To CartaoDataTableOrder.Rows.Count - 1 Step 1
                        'pegando numero do pedido atraves da mesa
                        GwAgrupadoCartaoFechamento = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_mov_mesas where excluido=0 and baixa=0 and finalizado=1 and idloja='" & Idloja & "' and mesa='" & CartaoDataTableOrder.Rows(i)("Numero") & "'", 1, 30, True)
                        If GwAgrupadoCartaoFechamento.Rows.Count > 0 Then
                            NumeroPedidoBase = GwAgrupadoCartaoFechamento.Rows(0)("numero_pedido")
                            Exit For
                        End If
                    Next

                    'setando variaveis para gravar pagamento
                    MesaCartaoInformadoTeclado = txtNumeroPedido.Text
                    'carrega grid de cartao
                    grdControlCartao.DataSource = Nothing
                    ' The grid is unbound before it is rebound, so it shows DadosCartao even when
                    ' that is a newly built group table.
                    grdControlCartao.DataSource = DadosCartao
                    grdViewCartao.BestFitColumns()
                    'carrega valor da baixa
                    CarregaValorBaixa()
                    'carrega forma de pagamento
                    CarregaFormaLancadas()
                    'verificando se é mesa para carregar numero de pessoas
                    If ModuloVendaGeral = "MESA" Then
                        ' The people count comes from the order found above and falls back to "1"
                        ' when the result is not numeric.
                        txtNumeroPessoas.Text = VendasObterNumeroPessoasMesa(NumeroPedidoBase)
                        If IsNumeric(txtNumeroPessoas.Text) = False Then
                            txtNumeroPessoas.Text = "1"
                        End If
                    End If
                    ' The input is cleared and focused so the next number can be typed straight
                    ' away.
                    txtNumeroPedido.Text = ""
                    Me.Enabled = True
                    txtNumeroPedido.Select()
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

End Class
