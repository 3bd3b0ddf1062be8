' Event handlers for the delivery sales form: they move focus between fields on Enter, filter and
' check what is typed, style the grid of sold items, send toolbar clicks to form methods, and
' refresh status and order messages on timers. A product is entered as a chain: a numeric
' txtcodigo triggers ConsultaProduto as it changes, Enter moves to the product observation or the
' quantity, and Enter in txtqtd calls GravaProdutoDelivery. Typing non-numeric text in txtcodigo
' opens the modal frm_procura_geral search instead, and Enter on an empty code calls
' FinalizaPedido. The handlers share state through form fields and shared variables such as
' StrObsProdutoLancamento, FormPrincipalVendas and FormTecladoVirtual, which the search dialog and
' other methods read.
Imports System.Drawing
Imports IcBoxClassLibrary
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports System.Windows.Forms

Partial Public Class frm_vendas_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Delegate type for a method that takes one string value.
    ''' </summary>
    Delegate Sub SetTextCallback(ByVal valor As String)

    ''' <summary>
    ''' Enter here and in the handlers below forms a focus chain: txtendereco, txtnumero,
    ''' txtcomplemento, txtbairro, txtobs, then txtcpf.
    ''' </summary>
    Private Sub txtendereco_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            txtnumero.Focus()
        End If
    End Sub
    Private Sub txtcomplemento_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            txtbairro.Focus()
        End If
    End Sub

    Private Sub txtnumero_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            txtcomplemento.Focus()
        End If
    End Sub
    Private Sub txtbairro_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            txtobs.Focus()
        End If
    End Sub

    Private Sub txtobs_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Return Then
            txtcpf.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clicking the dates grid reloads the product history for the row now selected.
    ''' </summary>
    Private Sub grdControlDatas_Click(sender As System.Object, e As System.EventArgs)
        CarregaHistoricoProduto()
    End Sub

    ''' <summary>
    ''' KeyUp fires after the grid has handled the arrow key, so the reload sees the row the focus
    ''' just moved to; keys other than Up and Down do nothing.
    ''' </summary>
    Private Sub grdControlDatas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then CarregaHistoricoProduto()
        If e.KeyCode = Keys.Up Then CarregaHistoricoProduto()
    End Sub

    Private Sub txtcodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcodigo.KeyDown

        ' Text that is not numeric cannot stay in txtcodigo, because the change handlers clear it
        ' or open the search, so the Else branch in practice runs when Enter is pressed on an
        ' empty code, which closes the order.
        If e.KeyCode = Keys.Return Then
            'PRIMEIRO VERIFICA SE FOI INFORMADO UM CODIGO OU UM VALOR NO CAMPO CODIGO PARA LANÇAR
            'O VALOR DIGITADO PODE SER O CODIGO DO PRODUTO, SE NAO FOR CONSIDERA-SE UM LANÇAMENTO AVULSO
            If IsNumeric(txtcodigo.Text) Then
                CarregaObsProduto()
                ' This reads the observation item's visibility after CarregaObsProduto has run.
                ' Focus goes to txtObsProduto only when that item is shown, otherwise straight to
                ' the quantity.
                If lciObsProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
                    txtObsProduto.Focus()
                Else
                    txtqtd.Focus()
                End If
            Else
                'SE NAO FOI INFORMADO NENHUM CODIGO ENTAO DEVE SER FINALIZADO O PEDIDO
                FinalizaPedido()
                If txttelefone.Enabled = True Then
                    txttelefone.Focus()
                End If
            End If
        End If

    End Sub
    Private Sub txtqtd_GotFocus(sender As Object, e As EventArgs) Handles txtqtd.GotFocus
        ' Runs each time the quantity field gains focus. It prepares the field for the current
        ' product and returns focus to the code field when no numeric code is present, so no
        ' quantity can be typed without a product.
        Try
            'VERIFICA SE FOI DIGITADO ALGO NO CAMPO OBSERVACOES PARA DEPOIS GRAVAR NA VENDA
            If txtObsProduto.Text <> "" Then StrObsProdutoLancamento = txtObsProduto.Text

            If Not IsNumeric(txtcodigo.Text) Then
                txtcodigo.Focus()
                Exit Sub
            End If

            'VERIFICA SE FOI CADASTRADO ALGUMA UNIDADE NO CAMPO UNIDADE DO PRODUTO. SE SIM VERIFICA
            'SE A UNIDADE CADASTRADA ESTA ENTRE AS QUE ACEITAM QUANTIDADE COM CASAS DECIMAIS 
            If lblunidade.Text <> "" Then
                If VerificaUnidadeProdutoFracao(lblunidade.Text) = True Then
                    txtqtd.Properties.MaxLength = 7
                Else
                    txtqtd.Properties.MaxLength = 3
                End If
            Else
                txtqtd.Properties.MaxLength = 3
            End If

            'CARREGA O HISTORICO DO PRODUTO SE EXISTIR
            CarregaHistoricoProdutoLancamento()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub txtqtd_EditValueChanged(sender As Object, e As EventArgs) Handles txtqtd.EditValueChanged
        ' Any non-numeric edit, such as pasted letters, is wiped, and CalculaQtdInformada then
        ' runs on every change, including the cleared value.
        If Not IsNumeric(txtqtd.Text) Then
            txtqtd.Text = ""
        End If

        CalculaQtdInformada()
    End Sub

    Private Sub txtqtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtqtd.KeyPress
        ' A MaxLength above 3 can only come from the fractional-unit branch in txtqtd_GotFocus, so
        ' those products use the money-style validator that allows a decimal separator. Otherwise
        ' only digits pass. The returned character replaces the typed one.
        If txtqtd.Properties.MaxLength > 3 Then
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtqtd.Text)
        Else
            e.KeyChar = SomenteNumeros(e)
        End If
    End Sub

    Private Sub txtqtd_KeyDown(sender As Object, e As KeyEventArgs) Handles txtqtd.KeyDown
        ' The numeric keypad's * opens ObsHistorico. Enter calls GravaProdutoDelivery, the last
        ' step of the code, observation and quantity sequence.
        If e.KeyCode = Keys.Multiply Then ObsHistorico()
        If e.KeyCode = Keys.Return Then GravaProdutoDelivery()
    End Sub
    Private Sub grdViewVendidos_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdViewVendidos.RowCellStyle

        Dim itensubtotal As System.Object
        itensubtotal = grdViewVendidos.GetRowCellValue(e.RowHandle, e.Column)

        Try
            'PRIMEIRO VERIFICA SE ESTA DESATIVADO
            If CDbl(grdViewVendidos.GetRowCellValue(e.RowHandle, "Finalizado")) <= 0 Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txttaxa_EditValueChanged(sender As Object, e As EventArgs) Handles txttaxa.EditValueChanged
        ' The delivery fee field keeps only numeric text; txttaxa_KeyPress further down filters
        ' keystrokes with the same money-style validator used for fractional quantities.
        If Not IsNumeric(txttaxa.Text) Then
            txttaxa.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Each toolbar item below only forwards to a form method. BarButtonItem7, BarButtonItem16 and
    ''' BarButtonItem28 all open MenuFiscal, and BarButtonItem5 shares CancelaUltimoItem with the
    ''' Delete key on the sold-items grid.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        FinalizaPedido()
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ExpedicaoEntrega()
    End Sub

    Private Sub BarButtonItem27_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem27.ItemClick
        FinalizaSistema()
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        AbreDescontoAcrescimo()
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        CancelaUltimoItem()
    End Sub

    Private Sub BarButtonItem13_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        MontaPizza()
    End Sub

    Private Sub BarButtonItem7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        MenuFiscal()
    End Sub

    Private Sub BarButtonItem16_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        MenuFiscal()
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        AbreConsultaProduto()
    End Sub

    Private Sub grdControlVendidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlVendidos.KeyDown
        ' On the sold-items grid, * opens the observation editor like BarButtonItem9, and Delete
        ' calls the same CancelaUltimoItem as BarButtonItem5.
        If e.KeyCode = Keys.Multiply Then
            AbreObservacao()
        End If
        If e.KeyCode = Keys.Delete Then
            CancelaUltimoItem()
        End If
    End Sub

    Private Sub BarButtonItem9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem9.ItemClick
        AbreObservacao()
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        NovoClienteMesmoTelefone()
    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        ControlePendura()
    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        RecebimentoDelivery()
    End Sub

    Private Sub BarButtonItem14_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        CancelarCupom()
    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        VisualizarCupons()
    End Sub

    Private Sub BarButtonItem17_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        TrocoExtra()
    End Sub

    Private Sub BarButtonItem18_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem18.ItemClick
        ZeraSenha()
    End Sub

    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        FechamentoCaixa()
    End Sub

    Private Sub BarButtonItem20_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem20.ItemClick
        PagamentoRetirada()
    End Sub

    Private Sub BarButtonItem21_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem21.ItemClick
        CarregaRepique()
    End Sub

    Private Sub BarButtonItem22_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem22.ItemClick
        ReimprimirFechamento()
    End Sub

    Private Sub BarButtonItem23_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem23.ItemClick
        Calculadora()
    End Sub

    Private Sub BarButtonItem24_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem24.ItemClick
        ComissoesControle()
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        MapaPedidos()
    End Sub

    Private Sub BarButtonItem28_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem28.ItemClick
        MenuFiscal()
    End Sub

    Private Sub BarButtonItem29_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem29.ItemClick
        ProcuraCliente()
    End Sub

    Private Sub txttaxa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttaxa.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txttaxa.Text)
    End Sub

    Private Sub txtcep_EditValueChanged(sender As Object, e As EventArgs)
        ' The CEP field keeps numeric text only, matching the digit filter in txtcep_KeyPress.
        If Not IsNumeric(txtcep.Text) Then
            txtcep.Text = ""
        End If
    End Sub

    Private Sub txtcep_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Leaving the CEP field runs the address lookup; txtcep_KeyDown1 runs the same ConsultaCep on
    ''' Enter.
    ''' </summary>
    Private Sub txtcep_LostFocus(sender As Object, e As EventArgs)
        ConsultaCep()
    End Sub

    Private Sub txtcpf_EditValueChanged(sender As Object, e As EventArgs) Handles txtcpf.EditValueChanged

    End Sub

    Private Sub BarButtonItem30_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem30.ItemClick
        ModulosSistemaVendas()
    End Sub

    Private Sub BarButtonItem31_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem31.ItemClick
        SelecionaHistoricoBina()
    End Sub

    Private Sub txtcodigo_GotFocus(sender As Object, e As EventArgs)

    End Sub

    Private Sub txtcodigo_KeyDown1(sender As Object, e As KeyEventArgs)
        ' Unlike txtcodigo_KeyDown, this variant skips CarregaObsProduto and sends a numeric code
        ' straight to the quantity field.
        If e.KeyCode = Keys.Return Then
            'PRIMEIRO VERIFICA SE FOI INFORMADO UM CODIGO OU UM VALOR NO CAMPO CODIGO PARA LANÇAR
            'O VALOR DIGITADO PODE SER O CODIGO DO PRODUTO, SE NAO FOR CONSIDERA-SE UM LANÇAMENTO AVULSO
            If IsNumeric(txtcodigo.Text) Then
                txtqtd.Focus()
            Else
                'SE NAO FOI INFORMADO NENHUM CODIGO ENTAO DEVE SER FINALIZADO O PEDIDO
                FinalizaPedido()
                If txttelefone.Enabled = True Then
                    txttelefone.Focus()
                End If
            End If
        End If

    End Sub

    Private Sub txtcodigo_LostFocus(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Both this handler and txtcodigo_EditValueChanged hold the same logic and both are attached
    ''' to txtcodigo. A numeric value runs ConsultaProduto on each change, so typing 12 looks up 1
    ''' and then 12.
    ''' </summary>
    Private Sub txtcodigo_TextChanged(sender As Object, e As EventArgs) Handles txtcodigo.TextChanged
        If Not IsNumeric(txtcodigo.Text) Then
            If txtcodigo.Text <> "" Then
                ' A lone / - * . or + is a keypad operator key, not a search term, so it is
                ' erased. txtcodigo_KeyPress has already acted on / by calling MontaPizza.
                If txtcodigo.Text = "/" Or txtcodigo.Text = "-" Or txtcodigo.Text = "*" Or txtcodigo.Text = "." Or txtcodigo.Text = "+" Then
                    txtcodigo.Text = ""
                    Exit Sub
                End If
                ' The order matters: the field is disabled so nothing more is typed while the
                ' search is open, the shared variables tell frm_procura_geral which form called
                ' it, and the text is copied into the search criterion before the code field is
                ' cleared. Clearing it raises the change events again with empty text, which runs
                ' the Else branch and clears the product labels.
                txtcodigo.Enabled = False 'DESATIVA O CAMPO PARA NAO DIGITAR NADA
                FormPrincipalVendas = "VENDA DELIVERY"
                FormTecladoVirtual = "VENDAS BALCAO"
                frm_procura_geral.txtcriterio.Text = txtcodigo.Text
                txtcodigo.Text = "" 'LIMPA A CAMPO CODIGO DA VENDA
                frm_procura_geral.ShowDialog()
                ' FormTecladoVirtual is reset only after ShowDialog returns, so it stays set for
                ' the whole time the modal search is open.
                FormTecladoVirtual = ""
                txtcodigo.Enabled = True
            Else
                ' An empty code clears the description, unit price, unit and quantity, so nothing
                ' from the last product stays on screen.
                lbldescricaoproduto.Text = ""
                lblunitario.Text = ""
                lblunidade.Text = ""
                txtqtd.Text = ""
            End If
        Else
            ConsultaProduto()
        End If
    End Sub

    Private Sub BarButtonItem32_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem32.ItemClick
        RepetirPedido()
    End Sub

    Private Sub BarButtonItem33_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem33.ItemClick
        AbreGavetaDinheiro()
    End Sub

    Private Sub txtcpf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcpf.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub grdControlVendidos_Click(sender As Object, e As EventArgs) Handles grdControlVendidos.Click

    End Sub

    ''' <summary>
    ''' Runs on each timer tick and picks the status text in a fixed order: gerencial mode first,
    ''' then an ECF emitter, then any other emitter, which shows MensagemPadraoSatUsuario when it is
    ''' not empty.
    ''' </summary>
    Private Sub tmrStatus_Tick(sender As Object, e As EventArgs) Handles tmrStatus.Tick
        Try
            ' In gerencial mode the text is set but hidden, and layStatusSat is not touched, so it
            ' keeps the visibility an earlier tick gave it.
            If ConfiguracaoSistema.DadosEmissor.ModoGerencial Then
                txtstatussat.Text = "Modo Gerencial de Vendas"
                txtstatussat.Visible = False
            ElseIf ModeloEmissorCupomFiscal = "ECF" Then
                'CASO O EMISOR SEJA DO TIPO ECF (EMISSOR FISCAL)
                If ModoContingenciaEcf = False Then
                    txtstatussat.Text = ""
                    txtstatussat.Visible = False
                    layStatusSat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                Else
                    txtstatussat.Text = "ECF NÃO ENCONTRADO VERIFIQUE" & vbNewLine & _
                                        "SE NÃO ESTA DESLIGADO" & vbNewLine & _
                                        "SE NÃO ESTA DESCONECTADO" & vbNewLine & _
                                        "Em ultimo caso EMITA O CUPOM FISCAL MANUAL" & vbNewLine & _
                                        "CONTINGÊNCIA ATIVA"
                    txtstatussat.Visible = True
                    layStatusSat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                End If
            Else
                If Not MensagemPadraoSatUsuario = "" Then
                    txtstatussat.Text = MensagemPadraoSatUsuario
                    txtstatussat.Visible = True
                    layStatusSat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Else
                    layStatusSat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    txtstatussat.Text = ""
                    txtstatussat.Visible = False
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtddd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtddd.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtcep_KeyDown1(sender As Object, e As KeyEventArgs) Handles txtcep.KeyDown
        If e.KeyCode = Keys.Return Then  'CASO FOR PRESIONADO ENTER CONSULTA O CEP INFORMADO
            ConsultaCep()
        End If
    End Sub

    Private Sub txtCidade_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCidade.KeyDown
        ' Enter in txtCidade saves the client data through GravaDadosCliente.
        If e.KeyCode = Keys.Return Then 'SE PRESIONAR ENTER E NAO ESTIVER EM EDICAO SALVA OS DADOS
            GravaDadosCliente()
        End If
    End Sub

    Private Sub btnAdicionaTelefone_Click(sender As Object, e As EventArgs) Handles btnAdicionaTelefone.Click
        IncluirTelefoneCadastro()
    End Sub

    Private Sub txtcodigo_EditValueChanged(sender As Object, e As EventArgs) Handles txtcodigo.EditValueChanged
        ' Same flow as txtcodigo_TextChanged. After the search dialog closes, focus goes back to
        ' the code field unless it now holds a numeric code.
        If Not IsNumeric(txtcodigo.Text) Then
            If txtcodigo.Text <> "" Then
                If txtcodigo.Text = "/" Or txtcodigo.Text = "-" Or txtcodigo.Text = "*" Or txtcodigo.Text = "." Or txtcodigo.Text = "+" Then
                    txtcodigo.Text = ""
                    Exit Sub
                End If
                txtcodigo.Enabled = False 'DESATIVA O CAMPO PARA NAO DIGITAR NADA
                FormPrincipalVendas = "VENDA DELIVERY"
                FormTecladoVirtual = "VENDAS BALCAO"
                frm_procura_geral.txtcriterio.Text = txtcodigo.Text
                txtcodigo.Text = "" 'LIMPA A CAMPO CODIGO DA VENDA
                frm_procura_geral.ShowDialog()
                FormTecladoVirtual = ""
                txtcodigo.Enabled = True
                If Not IsNumeric(txtcodigo.Text) Then
                    txtcodigo.Focus()
                End If
            Else
                lbldescricaoproduto.Text = ""
                lblunitario.Text = ""
                lblunidade.Text = ""
                txtqtd.Text = ""
            End If
        Else
            'AQUI DENTRO DO ELSE É FEITA A CONSULTA DO PRODUTO INSERIDO NA CAIXA 
            ConsultaProduto()
        End If
    End Sub

    Private Sub tmrPedidos_Tick(sender As Object, e As EventArgs) Handles tmrPedidos.Tick
        ' Each tick of tmrPedidos checks for order messages through VerificaPedidosMsg.
        VerificaPedidosMsg()
    End Sub

    Private Sub txtcodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtcodigo.KeyPress
        Try
            ' Keypad operator characters and digits pass through SomenteNumeros, and / first opens
            ' MontaPizza. Letters and other characters pass unchanged, which is what lets a typed
            ' letter reach the change handlers and open the product search.
            If Not IsNumeric(e.KeyChar.ToString) Then
                If e.KeyChar.ToString = "/" Or e.KeyChar.ToString = "-" Or e.KeyChar.ToString = "*" Or e.KeyChar.ToString = "." Or e.KeyChar.ToString = "+" Then
                    If e.KeyChar.ToString = "/" Then MontaPizza()
                    e.KeyChar = SomenteNumeros(e)
                End If
            Else
                e.KeyChar = SomenteNumeros(e)
            End If
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' The client lookup runs whenever focus leaves the phone field, even when the number did not
    ''' change.
    ''' </summary>
    Private Sub txttelefone_LostFocus(sender As Object, e As EventArgs) Handles txttelefone.LostFocus
        ConsultaDadosCliente()
    End Sub

    Private Sub LayoutControlItem3_Click(sender As Object, e As EventArgs) Handles LayoutControlItem3.Click
        ProcuraCliente()
    End Sub

    ''' <summary>
    ''' These toolbar items select a price table or clear the current one, through
    ''' SelectionaTabelaPreco and LimpaTabelaPreco.
    ''' </summary>
    Private Sub btnSelecionaTabela_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSelecionaTabela.ItemClick
        SelecionaTabelaPreco()
    End Sub

    Private Sub btnLimparTabela_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLimparTabela.ItemClick
        LimpaTabelaPreco()
    End Sub
End Class
