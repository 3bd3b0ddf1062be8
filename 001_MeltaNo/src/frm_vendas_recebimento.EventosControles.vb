' Event handlers for a payment-receipt form. Keyboard shortcuts, ribbon buttons, on-screen keypad
' buttons, text boxes and grids all pass control to procedures such as LancaFormaPagamento,
' NovaBaixa, CarregaValorBaixa and ExcluiFormaLancada. On load, the form clears shared client
' globals and builds the card grid and the DadosCartao table. It then shapes itself by
' ModuloVendaGeral ("BILHETERIA", "DELIVERY", "BALCAO", "CARTAO", "MESA") and
' PagamentoCreditoPendura, and ends by calling CarregaFormaLancadas. Each input's GotFocus handler
' stores a field tag in the shared LocalTeclado; the keypad buttons then send their captions to
' TeclaDigitada. A small registrator class at the end maps the view name "MyGridView" to
' MyGridView instances.
Imports IcBoxClassLibrary
Imports System.ComponentModel

Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Columns
Imports System.Net.Mail
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing

Partial Public Class frm_vendas_recebimento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedimentos do Form"

#End Region

    ''' <summary>
    ''' Reads the sender's Text through late binding and passes it to ExcluiFormaLancada as the
    ''' identifier. There is no Handles clause, so this runs only when attached with AddHandler.
    ''' </summary>
    Private Sub btnExcluirFormaPagamento_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        ExcluiFormaLancada(sender.text)
    End Sub

    ''' <summary>
    ''' Form-level shortcuts. Each key is tested in its own If, so a keystroke runs at most the one
    ''' branch matching its KeyCode and modifiers.
    ''' </summary>
    Private Sub frm_vendas_recebimento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' While the form is disabled, every shortcut below is ignored.
        If Me.Enabled = False Then Exit Sub
        ' Modifiers must equal Control exactly, so Ctrl+Shift+D does not match. Ctrl+D does
        ' nothing unless Load made grupoDivisaoCupom visible.
        If e.KeyCode = Keys.D And e.Modifiers = Keys.Control Then
            If grupoDivisaoCupom.Visible = True Then
                DivisaoCupom()
            End If
        End If
        ' Ctrl+T passes True to LancaFormaPagamento, but only when EmissaoModelo2 is enabled in
        ' the emitter configuration.
        If e.KeyCode = Keys.T And e.Modifiers = Keys.Control Then
            If ConfiguracaoSistema.DadosEmissor.EmissaoModelo2 = True Then
                LancaFormaPagamento(True)
            End If
        End If

        If e.KeyCode = Keys.R And e.Modifiers = Keys.Control Then
            CarregaRepique()
        End If
        If e.KeyCode = Keys.F2 Then
            EcfAberturaGaveta()
        End If

        If e.KeyCode = Keys.F4 Then
            EfetuaDesconto()
        End If

        ' Keys.Add is the numeric-keypad plus key, not the '+' on the main keyboard.
        If e.KeyCode = Keys.Add Then
            Calculadora()
        End If



        ' F9 passes False, as Enter in txtvalor, Enter in txttelefone and btnlancaforma also do.
        If e.KeyCode = Keys.F9 Then
            LancaFormaPagamento(False)
        End If

        ' Escape and BarButtonItem15 both call VoltaTela(True).
        If e.KeyCode = Keys.Escape Then
            VoltaTela(True)
        End If
        If e.KeyCode = Keys.F6 Then
            NovoCliente()
        End If
        If e.KeyCode = Keys.F3 Then
            NovaBaixa()
        End If
        If e.KeyCode = Keys.F5 Then
            ProcuraCliente()
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: reset globals and controls, build the card grid and table, call
    ''' NovaBaixa, apply the module-specific setup, then call CarregaFormaLancadas last.
    ''' </summary>
    Private Sub frm_vendas_recebimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'verifica se o modelo de nota modelo 2 esta habilitado
        Me.Enabled = True
        pgModeloNota2.Visible = ConfiguracaoSistema.DadosEmissor.EmissaoModelo2

        BarStaticItem1.Caption = NomeVersaoGw
        ' Empties the pendura/cortesia and delivery client globals, so no client from an earlier
        ' receipt carries into this one.
        CodigoClienteRecebimentoPenduraCortesia = ""
        NomeClienteRecebimentoPenduraCortesia = ""
        StrNomeClientePenduraDelivery = ""
        StrCodigoClientePenduraDelivery = ""
        lblnomecliente.Text = "Identificação"
        LocalTeclado = "VALOR"
        txtNumeroPessoas.Text = ""
        txtIdentificacao.Text = ""
        NumeroPedidoBase = ""
        txtentregador.Visible = False
        lbltextoentregador.Visible = False
        RibbonPageGroup8.Visible = True
        grdControlCartao.Visible = False
        txtIdentificacao.Enabled = True

        ' The division group starts hidden. It is shown only when all three hold: the DivisaoCupom
        ' setting is on, the module is CARTAO or MESA, and the emitter is ECF or SAT. For example,
        ' MESA with SAT and the setting on shows it, while BALCAO never does.
        grupoDivisaoCupom.Visible = False
        If ConfiguracaoSistema.Geral.DivisaoCupom Then
            If ModuloVendaGeral = "CARTAO" Or ModuloVendaGeral = "MESA" Then
                If ConfiguracaoSistema.DadosEmissor.TipoEmissor = TipoEmissor.ECF Or ConfiguracaoSistema.DadosEmissor.TipoEmissor = TipoEmissor.SAT Then
                    grupoDivisaoCupom.Visible = True
                End If
            End If
        End If
        If ModuloVendaGeral = "BALCAO" Then
            RibbonPageGroup8.Visible = False
        End If
        ' In a normal sale the order number is copied from the balcao form's caption only if that
        ' caption is numeric. In a credit pendura payment a fresh number comes from
        ' GeraNumeroCupomVenda.
        If Not PagamentoCreditoPendura Then
            If IsNumeric(frm_vendas_balcao.lblnumeropedido.Caption) Then
                txtNumeroPedido.Text = frm_vendas_balcao.lblnumeropedido.Caption
            End If
        Else
            txtNumeroPedido.Text = GeraNumeroCupomVenda()
        End If
        CarregaFormasPagamento()
        ' Adds a "Numero" column with a Sum summary to the card grid. The DadosCartao column
        ' created below uses the same name.
        CriaColunaGridGeral(grdViewCartao, grdControlCartao, True, "Numero", FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        grdViewCartao.OptionsView.ShowGroupPanel = False
        ' One size-12 font, using the current row font's family, is shared by the header, the rows
        ' and the footer.
        Dim fntgrid As New Font(grdViewCartao.Appearance.Row.Font.Name, 12)
        grdViewCartao.Appearance.HeaderPanel.Font = fntgrid

        grdViewCartao.Appearance.Row.Font = fntgrid
        grdViewCartao.Appearance.FooterPanel.Font = fntgrid


        ' The table holds a single Double column named "Numero" to match the grid column defined
        ' above.
        DadosCartao = New DataTable

        DadosCartao.Columns.Clear()
        DadosCartao.Rows.Clear()
        DadosCartao.Columns.Add("Numero", GetType(Double))
        ' NovaBaixa runs only after the card grid and table exist. LocalTeclado is then set to
        ' "CPF" before TeclaDigitada is called with an empty string.
        NovaBaixa()
        LocalTeclado = "CPF"
        TeclaDigitada("")
        RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        ' Delivery shows the deliverer field. If NumeroPedidoBaseGeral is numeric, it becomes the
        ' locked control number. A numeric deliverer value of zero or below is shown as blank; for
        ' example, "0" becomes "".
        If ModuloVendaGeral = "DELIVERY" Then
            txtentregador.Visible = True
            lbltextoentregador.Visible = True
            lbltextopedido.Text = "Nº Ctrl"
            If IsNumeric(NumeroPedidoBaseGeral) Then
                txtNumeroPedido.Text = NumeroPedidoBaseGeral
                txtNumeroPedido.Enabled = False
            End If
            If IsNumeric(txtNumeroPedido.Text) Then
                ConsumidorCpfCnpj = VendasDeliveryObterCpfouTaxaCliente(txtNumeroPedido.Text, True, False)
            Else
                ConsumidorCpfCnpj = ""
            End If
            If IsNumeric(txtNumeroPedido.Text) Then
                txtentregador.Text = VendasDeliveryObterNomeEntregador(txtNumeroPedido.Text)
                If IsNumeric(txtentregador.Text) Then
                    If CDbl(txtentregador.Text) <= 0 Then
                        txtentregador.Text = ""
                    End If
                End If
            Else
                txtentregador.Text = ""
            End If
        End If
        ' A credit pendura payment shows a zero total, disables identification, hides the client
        ' controls and moves focus to the value field.
        If PagamentoCreditoPendura Then
            lbltotalproduto.Text = "0,00"
            LocalTeclado = "VALOR"
            txtIdentificacao.Enabled = False
            lblnomecliente.Visible = False
            txttelefone.Visible = False
            btnProcuraCliente.Visible = False
            txtvalor.Focus()
            TeclaDigitada("")
        Else
            ' Only a numeric ConsumidorCpfCnpj is copied. Otherwise the identification box keeps
            ' the "" set earlier in Load.
            If IsNumeric(ConsumidorCpfCnpj) Then
                txtIdentificacao.Text = ConsumidorCpfCnpj
            End If

            txtIdentificacao.Focus()
            txtIdentificacao.Select()
        End If
        ' Per-module setup. Each branch calls CarregaValorBaixa; BILHETERIA calls it before
        ' locking the order number, and CARTAO/MESA call it only after the card listing is
        ' recorded.
        Select Case ModuloVendaGeral
            Case "BILHETERIA"
                BarButtonItem8.Visibility = BarItemVisibility.Never

                txtNumeroPedido.Text = frm_bilheteiro_venda.lblNumeroPedido.Caption
                RibbonPageGroup8.Visible = False
                lbltextopedido.Text = "Nº Pedido"
                CarregaValorBaixa()
                txtNumeroPedido.Enabled = False
                ' The people count comes from the ticketing order and falls back to "1" when the
                ' result is not numeric.
                txtNumeroPessoas.Text = BilheteriaObterNumeroPessoas(txtNumeroPedido.Text)
                If Not IsNumeric(txtNumeroPessoas.Text) Then
                    txtNumeroPessoas.Text = "1"
                End If
                txtNumeroPessoas.Enabled = False
                ' The combo is filled with 1 to 4 and set to "4", then hidden together with its
                ' label.
                cmbIngresso.Items.Clear()
                cmbIngresso.Items.Add("1")
                cmbIngresso.Items.Add("2")
                cmbIngresso.Items.Add("3")
                cmbIngresso.Items.Add("4")

                cmbIngresso.Text = "4"
                lblingresso.Visible = False
                cmbIngresso.Visible = False
                txtIdentificacao.Focus()

            Case "DELIVERY"
                txtNumeroPessoas.Text = "1"
                txtNumeroPessoas.Enabled = False
                txtIdentificacao.Focus()
                CarregaValorBaixa()
                ' Without a numeric control number, the field is re-enabled so the user can type
                ' one. Pressing Enter then runs the DELIVERY branch of txtNumeroPedido_KeyDown.
                If Not IsNumeric(txtNumeroPedido.Text) Then
                    txtNumeroPedido.Enabled = True
                    txtNumeroPedido.Select()
                End If
            Case "BALCAO"
                lbltextopedido.Text = "Nº Pedido"
                CarregaValorBaixa()
                txtNumeroPedido.Enabled = False
                txtNumeroPessoas.Text = "1"
                txtNumeroPessoas.Enabled = False
                txtIdentificacao.Focus()

            Case "CARTAO", "MESA"
                If ModuloVendaGeral = "CARTAO" Then
                    lbltextopedido.Text = "Nº Cartão"
                Else
                    lbltextopedido.Text = "Nº Mesa"
                End If
                ' Takes the "cartao" cell of the first row in the balcao form's card view. With no
                ' rows, MesaCartaoInformadoTeclado keeps whatever value it already had.
                If frm_vendas_balcao.lytViewCartao.RowCount > 0 Then
                    MesaCartaoInformadoTeclado = frm_vendas_balcao.lytViewCartao.GetRowCellValue(0, "cartao").ToString
                End If

                txtIdentificacao.Focus()

                grdControlCartao.Visible = True
                ' Setting a numeric text passes txtNumeroPedido's own numeric check, and
                ' GravaCartaoListagem then records the number.
                If IsNumeric(MesaCartaoInformadoTeclado) Then
                    Me.txtNumeroPedido.Text = MesaCartaoInformadoTeclado
                    GravaCartaoListagem()
                End If
                If IsNumeric(MesaCartaoInformadoTeclado) Then
                    If ModuloVendaGeral = "CARTAO" Then
                        ' CARTAO takes a locked people count from VendasQtdPessoasCartao. MESA
                        ' leaves the field editable, reads the count by NumeroPedidoBase and
                        ' defaults to "1".
                        txtNumeroPessoas.Text = VendasQtdPessoasCartao(MesaCartaoInformadoTeclado)
                        txtNumeroPessoas.Enabled = False
                    Else
                        txtNumeroPessoas.Enabled = True
                        txtNumeroPessoas.Text = VendasObterNumeroPessoasMesa(NumeroPedidoBase)
                        If Not IsNumeric(Me.txtNumeroPessoas.Text) Then
                            txtNumeroPessoas.Text = "1"
                        End If
                    End If
                End If

                CarregaValorBaixa()

                txtNumeroPedido.Select()

        End Select
        ' Runs for every module, after the Select has set the order number.
        CarregaFormaLancadas()
    End Sub

    ''' <summary>
    ''' Non-numeric text is replaced by "", so CalculaValorLancado always sees either a number or an
    ''' empty field.
    ''' </summary>
    Private Sub txtvalor_EditValueChanged(sender As Object, e As EventArgs) Handles txtvalor.EditValueChanged
        If Not IsNumeric(txtvalor.Text) Then
            txtvalor.Text = ""
        End If
        CalculaValorLancado()
    End Sub

    Private Sub txtvalor_GotFocus(sender As Object, e As EventArgs) Handles txtvalor.GotFocus
        LocalTeclado = "VALOR"
    End Sub

    ''' <summary>
    ''' Enter is ignored while the form is disabled. The keypad '*' key calls CarregaValor, as
    ''' btnCarrefaValor does.
    ''' </summary>
    Private Sub txtvalor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtvalor.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.Enabled = False Then Exit Sub
            LancaFormaPagamento(False)
        End If
        If e.KeyCode = Keys.Multiply Then
            CarregaValor()
        End If

    End Sub

    Private Sub btnlancaforma_Click(sender As Object, e As EventArgs) Handles btnlancaforma.Click

        LancaFormaPagamento(False)
    End Sub

    Private Sub btnlancaforma_ClientSizeChanged(sender As Object, e As EventArgs) Handles btnlancaforma.ClientSizeChanged

    End Sub

    Private Sub btnteclado_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' One handler serves all thirteen keypad buttons and sends the clicked button's caption to
    ''' TeclaDigitada. A sender that is not a SimpleButton fails the assignment, and the exception
    ''' is logged through GravaErroGeral.
    ''' </summary>
    Private Sub SimpleButton1_(sender As Object, e As EventArgs) Handles SimpleButton1.Click, SimpleButton10.Click, SimpleButton11.Click, SimpleButton12.Click, SimpleButton13.Click, SimpleButton2.Click, SimpleButton3.Click, SimpleButton4.Click, SimpleButton5.Click, SimpleButton6.Click, SimpleButton7.Click, SimpleButton8.Click, SimpleButton9.Click
        Try
            Dim bt As New DevExpress.XtraEditors.SimpleButton
            bt = sender
            TeclaDigitada(bt.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub CheckButton13_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same action as the F3 shortcut.
    ''' </summary>
    Private Sub btnRecebimento_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnRecebimento.ItemClick
        NovaBaixa()
    End Sub

    Private Sub txtIdentificacao_EditValueChanged(sender As Object, e As EventArgs) Handles txtIdentificacao.EditValueChanged

    End Sub

    ''' <summary>
    ''' Each field's GotFocus sets LocalTeclado to its tag: "CPF", "PEDIDO", "PESSOAS", "VALOR" or
    ''' "TELEFONE".
    ''' </summary>
    Private Sub txtIdentificacao_GotFocus(sender As Object, e As EventArgs) Handles txtIdentificacao.GotFocus
        LocalTeclado = "CPF"
    End Sub

    ''' <summary>
    ''' Non-numeric text is cleared. In DELIVERY, an emptied number also calls NovaBaixa; for
    ''' example, deleting "125" starts a new receipt.
    ''' </summary>
    Private Sub txtNumeroPedido_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroPedido.EditValueChanged
        If Not IsNumeric(txtNumeroPedido.Text) Then
            txtNumeroPedido.Text = ""
        End If
        If Me.txtNumeroPedido.Text = "" Then
            If ModuloVendaGeral = "DELIVERY" Then
                NovaBaixa()
            End If
        End If

    End Sub

    Private Sub txtNumeroPedido_GotFocus(sender As Object, e As EventArgs) Handles txtNumeroPedido.GotFocus
        LocalTeclado = "PEDIDO"
    End Sub

    Private Sub txtNumeroPessoas_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroPessoas.EditValueChanged

    End Sub

    Private Sub txtNumeroPessoas_GotFocus(sender As Object, e As EventArgs) Handles txtNumeroPessoas.GotFocus

        LocalTeclado = "PESSOAS"
    End Sub

    ''' <summary>
    ''' Enter in the payment-method grid moves focus to the value box.
    ''' </summary>
    Private Sub gdcFormaPagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles gdcFormaPagamento.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtvalor.Focus()
        End If
    End Sub

    ''' <summary>
    ''' KeyUp and Click both call VerificaPenduraCortesia, so the check runs after both keyboard
    ''' navigation and mouse selection.
    ''' </summary>
    Private Sub gdcFormaPagamento_KeyUp(sender As Object, e As KeyEventArgs) Handles gdcFormaPagamento.KeyUp
        VerificaPenduraCortesia()
    End Sub

    Private Sub txttelefone_EditValueChanged(sender As Object, e As EventArgs) Handles txttelefone.EditValueChanged

    End Sub

    Private Sub txttelefone_GotFocus(sender As Object, e As EventArgs) Handles txttelefone.GotFocus
        LocalTeclado = "TELEFONE"
    End Sub

    Private Sub gdcFormaPagamento_Click(sender As Object, e As EventArgs) Handles gdcFormaPagamento.Click
        VerificaPenduraCortesia()
    End Sub

    Private Sub btnProcuraCliente_Click(sender As Object, e As EventArgs) Handles btnProcuraCliente.Click
        ProcuraCliente()
    End Sub

    Private Sub btnCarrefaValor_Click(sender As Object, e As EventArgs) Handles btnCarrefaValor.Click
        CarregaValor()
    End Sub

    ''' <summary>
    ''' Enter handling differs by module. SendKeys "{TAB}" moves focus to the next control in tab
    ''' order.
    ''' </summary>
    Private Sub txtNumeroPedido_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroPedido.KeyDown
        If e.KeyCode = Keys.Enter Then

            Select Case ModuloVendaGeral
                Case "DELIVERY"
                    If IsNumeric(Me.txtNumeroPedido.Text) Then
                        CarregaValorBaixa()
                        CarregaFormaLancadas()
                        ' CDbl reads the total label with the current culture. The number is
                        ' locked and client data is loaded only when the total is above zero; a
                        ' zero total leaves the field editable.
                        If CDbl(Me.lbltotalproduto.Text) > 0 Then
                            Me.txtNumeroPedido.Enabled = False
                            ConsumidorCpfCnpj = VendasDeliveryObterCpfouTaxaCliente(Me.txtNumeroPedido.Text, True, False)
                            txtIdentificacao.Text = ConsumidorCpfCnpj

                            If IsNumeric(txtNumeroPedido.Text) Then
                                txtentregador.Text = VendasDeliveryObterNomeEntregador(txtNumeroPedido.Text)
                            Else
                                txtentregador.Text = ""
                            End If
                            txtIdentificacao.Select()
                        End If
                    End If
                Case "BALCAO"
                    SendKeys.Send("{TAB}")
                ' A numeric card or table number is recorded through GravaCartaoListagem. Anything
                ' else just moves focus on.
                Case "CARTAO", "MESA"
                    If IsNumeric(Me.txtNumeroPedido.Text) Then
                        GravaCartaoListagem()
                    Else
                        SendKeys.Send("{TAB}")

                    End If

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Each key is replaced by whatever SomenteNumeros returns for it. The same filter is used on
    ''' the identification, people and deliverer boxes.
    ''' </summary>
    Private Sub txtNumeroPedido_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroPedido.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Enter sends MESA to the people count and DELIVERY to the deliverer box. Every other module
    ''' goes to the payment grid, but only when that grid has rows.
    ''' </summary>
    Private Sub txtIdentificacao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtIdentificacao.KeyDown
        If e.KeyCode = Keys.Enter Then

            If ModuloVendaGeral = "MESA" Then
                Me.txtNumeroPessoas.Enabled = True
                Me.txtNumeroPessoas.Focus()
            Else

                If ModuloVendaGeral = "DELIVERY" Then
                    Me.txtentregador.Select()
                Else
                    If gdvFormaPagamento.RowCount > 0 Then
                        Me.gdcFormaPagamento.Select()
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub txtIdentificacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIdentificacao.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtNumeroPessoas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroPessoas.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.gdvFormaPagamento.Focus()
        End If
    End Sub

    Private Sub txtNumeroPessoas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroPessoas.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Enter here calls LancaFormaPagamento(False) without the Enabled check that txtvalor's Enter
    ''' performs.
    ''' </summary>
    Private Sub txttelefone_KeyDown(sender As Object, e As KeyEventArgs) Handles txttelefone.KeyDown
        If e.KeyCode = Keys.Enter Then
            LancaFormaPagamento(False)
        End If
    End Sub

    ''' <summary>
    ''' The validator receives both the key and the current text, and its result replaces the typed
    ''' character.
    ''' </summary>
    Private Sub txtvalor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtvalor.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtvalor.Text)
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        EfetuaDesconto()
    End Sub

    Private Sub btnlancaforma_CheckedChanged(sender As Object, e As EventArgs) Handles btnlancaforma.CheckedChanged

    End Sub

    Private Sub BarButtonItem10_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem10.ItemClick
        NovoCliente()
    End Sub

    Private Sub BarButtonItem11_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem11.ItemClick
        ProcuraCliente()
    End Sub

    Private Sub BarButtonItem12_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        Calculadora()
    End Sub

    Private Sub BarButtonItem13_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        EcfAberturaGaveta()
    End Sub

    ''' <summary>
    ''' Non-numeric text is cleared, so the deliverer box holds only digits or nothing.
    ''' </summary>
    Private Sub txtentregador_EditValueChanged(sender As Object, e As EventArgs) Handles txtentregador.EditValueChanged
        If Not IsNumeric(txtentregador.Text) Then
            txtentregador.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' As with identification, Enter reaches the payment grid only when that grid has rows.
    ''' </summary>
    Private Sub txtentregador_KeyDown(sender As Object, e As KeyEventArgs) Handles txtentregador.KeyDown
        If e.KeyCode = Keys.Enter Then
            If gdvFormaPagamento.RowCount > 0 Then
                Me.gdcFormaPagamento.Select()
            End If
        End If
    End Sub

    Private Sub txtentregador_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtentregador.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub BarButtonItem14_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        CarregaRepique()
    End Sub

    Private Sub gdclancado_Click(sender As Object, e As EventArgs) Handles gdclancado.Click

    End Sub

    ''' <summary>
    ''' Delete passes the "id" of the focused launched row to ExcluiFormaLancada. GetFocusedDataRow
    ''' returns Nothing when no data row has focus, and in that case nothing is deleted. Errors are
    ''' logged through GravaErroGeral.
    ''' </summary>
    Private Sub gdclancado_KeyDown(sender As Object, e As KeyEventArgs) Handles gdclancado.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then

                If gdvlancado.RowCount > 0 Then
                    Dim LinhaGrid As DataRow = gdvlancado.GetFocusedDataRow()
                    If Not IsNothing(LinhaGrid) Then
                        ExcluiFormaLancada(LinhaGrid.Item("id").ToString)
                    End If

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem15_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        VoltaTela(True)
    End Sub

    Private Sub frm_vendas_recebimento_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged

    End Sub

    ''' <summary>
    ''' The click calls DivisaoCupom directly. The Ctrl+D path first requires grupoDivisaoCupom to
    ''' be visible.
    ''' </summary>
    Private Sub btnDivisaoCupom_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDivisaoCupom.ItemClick
        DivisaoCupom()
    End Sub

    ''' <summary>
    ''' Calls LancaFormaPagamento(True), as Ctrl+T does. The keyboard path also checks
    ''' EmissaoModelo2 first, and this click does not.
    ''' </summary>
    Private Sub btnEmissaoModelo2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEmissaoModelo2.ItemClick
        LancaFormaPagamento(True)
    End Sub
End Class

Namespace DXSample
''' <summary>
''' A DevExpress view registrator. Once added to a GridControl's registrators, it makes the name
''' "MyGridView" produce a MyGridView bound to that grid.
''' </summary>
Public Class MyGridViewInfoRegistrator
    Inherits GridInfoRegistrator
    Public Overrides ReadOnly Property ViewName() As String
        Get
            Return "MyGridView"
        End Get
    End Property
    Public Overrides Function CreateView(ByVal grid As GridControl) As BaseView
        Return New MyGridView(grid)
    End Function

End Class
End Namespace
