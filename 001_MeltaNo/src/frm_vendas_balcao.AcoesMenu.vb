' Ribbon menu actions for the counter sales form: starting a new sale, identifying the customer,
' cancelling an item, and opening the cash drawer, coupon, closing, fiscal and other auxiliary
' screens. Each button handler delegates to one private routine, and most of those routines first
' call ExisteVendaAberta so they refuse to run while the current sale still has a positive total.
' Guarded routines store an action key in FormPrincipalVendas just before VerificaAcessoPerfil
' checks the logged operator's profile. NovaVenda is the reset point: it cancels or finalizes the
' current order according to ModuloVendaGeral, clears every sale field and label, then picks the
' next sales mode from the module flags. Each routine catches its own exceptions and passes them
' to GravaErroGeral.
Imports System.Math
Imports System.Media
Imports System.Drawing.Color
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports Newtonsoft.Json
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports

Partial Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

#Region "MENU DE FUNCOES - ANT NOVA VENDA"

    ''' <summary>
    ''' Ends the current order and prepares the form for the next one. VendaConcluida = False means
    ''' the counter sale is unfinished and must be cancelled first. NovoCartao = True also readies
    ''' card/table entry after the reset. Any early Exit Sub (user declines, permission denied,
    ''' cancellation fails) leaves the order and all fields untouched.
    ''' </summary>
    Public Sub NovaVenda(ByVal VendaConcluida As Boolean, Optional ByVal NovoCartao As Boolean = False)
        Try
            ' Only BALCAO and CARTAO/MESA have closing work here; in DELIVERY mode the code goes
            ' straight to the reset below.
            Select Case ModuloVendaGeral
                Case "BALCAO"
                    ' A concluded sale skips the prompt. An unfinished sale whose total is not
                    ' numeric, or is 0, also resets without asking, because nothing has been rung
                    ' up.
                    If VendaConcluida = False Then
                        If IsNumeric(lbltotal.Text) Then
                            ' The label text is converted to a number for the comparison. For
                            ' example, a total of 15 leads to the confirmation prompt, while 0
                            ' skips it.
                            If lbltotal.Text > 0 Then
                                ' DefaultButton2 makes "No" the default, so pressing Enter by
                                ' accident keeps the sale.
                                If MsgBox("Você deseja realmente cancelar esta venda?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                                    ' When the counter setting requires it, the cancellation must
                                    ' first pass a profile check keyed "excluir_produto_venda".
                                    ' Otherwise the code goes directly to the cancellation.
                                    If PedirSenhaCancelamentoBalcao = "1" Then
                                        FormPrincipalVendas = "excluir_produto_venda"
                                        ' If the operator's profile is refused, the routine exits
                                        ' and the sale stays open.
                                        If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                                            If VendasCancelaVendaAberta(lblnumeropedido.Caption) = False Then
                                                MsgBox("Operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                                Exit Sub
                                            End If
                                        Else
                                            Exit Sub
                                        End If
                                    Else
                                        If VendasCancelaVendaAberta(lblnumeropedido.Caption) = False Then
                                            MsgBox("Operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                            Exit Sub
                                        End If
                                    End If
                                    If VendasCancelaVendaAberta(lblnumeropedido.Caption) = False Then
                                        MsgBox("Operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                                        Exit Sub
                                    End If

                                Else
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                ' Card and table orders are finalized rather than cancelled, and only when there
                ' is a positive total and a numeric order number.
                Case "CARTAO", "MESA"
                    If IsNumeric(lbltotal.Text) Then
                        If lbltotal.Text > 0 Then
                            If IsNumeric(lblnumeropedido.Caption) Then
                                ' The production-print flag is cleared before finalizing and read
                                ' after it, so VendasImpressoesBalcao runs only when
                                ' VendasFinalizaPedido sets the flag to True for this order.
                                ConfiguracaoSistema.Vendas.ImprimirProdutoProducao = False
                                If VendasFinalizaPedido(lblnumeropedido.Caption) Then
                                    If ConfiguracaoSistema.Vendas.ImprimirProdutoProducao Then
                                        VendasImpressoesBalcao(lblnumeropedido.Caption)
                                    End If
                                End If
                                ' The flag is cleared again so a True value cannot carry over into
                                ' the next order's finalization.
                                ConfiguracaoSistema.Vendas.ImprimirProdutoProducao = False
                            End If
                        End If
                    End If
            End Select
            ' From here on the reset runs for every mode once the branch above has not exited.
            ResumoVendas()
            txtcartao.Enabled = True
            LimpaBloqueiaMesaCartao()
            ' These assignments clear the shared sale state: table/card destination, pending
            ' barcode, assembly product, item note, and consumer identity. This keeps the next
            ' order from inheriting the previous customer or product context.
            DestinoMesaCartao = "0"
            StrCodigoBarras = ""
            IdProdutoMontagem = "0"
            prbbarra.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            StrObsProdutoLancamento = ""
            IdClienteCadastro = ""
            ConsumidorCpfCnpj = ""
            ConsumidorNome = ""
            ConsumidorEndereco = ""
            ' Keyboard and mouse input are released in case an earlier step locked them.
            BloquearTecladoMouse(False)
            lblqtd.Text = ""
            txtcodigo.Text = ""
            lblnumeropedido.Caption = ""
            ' The totals are reset to the text "0,00". ExisteVendaAberta and this routine read
            ' that text as a zero total, so follow-up actions are no longer blocked.
            lblsubtotal.Text = "0,00"
            lbltotalprodutos.Text = "0,00"
            lblacrescimo.Text = "0,00"
            lbldesconto.Text = "0,00"
            lblservico.Text = "0,00"
            lbltotal.Text = "0,00"
            ' Unbinding the item grid empties the list of sold products for the closed order.
            GridControl1.DataSource = Nothing
            lblqtdpadrao.Text = ""
            lblitens.Text = "0"
            MesaCartaoInformadoTeclado = ""
            ' Reloads the favourites for the fresh sale. The status bar then shows the operator
            ' and database server of the open cash session.
            CarregaFavorito()
            lblstatus.Caption = "Caixa Livre Operador: " & NomeUsuarioAbertura & " Servidor: " & ServidorBancoGw
            txtcartao.Text = ""
            txtatendente.Text = ""
            txtcodigo.Text = ""
            lbldescricaoproduto.Text = ""
            lblunidade.Text = ""
            txtqtd.Text = ""
            grdControlCartao.Visible = False
            ' The next mode is chosen by priority: BALCAO if licensed, otherwise CARTAO, then
            ' MESA, otherwise DELIVERY. For example, ModuloBalcaoLicenca = "0", ModuloCartao = "0"
            ' and ModuloMesaLancamento = "1" gives MESA with the label "Mesa".
            If ModuloBalcaoLicenca = "1" Then
                ModuloVendaGeral = "BALCAO"
                ' Focus goes to the product code box only if it is shown, because focusing a
                ' hidden control would have no effect.
                If txtcodigo.Visible Then
                    txtcodigo.Focus()
                End If
            Else
                If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Then
                    ModuloVendaGeral = "CARTAO"
                    lblcartao.Text = "Cartão"
                    If txtcartao.Enabled Then
                        txtcartao.Select()
                    End If
                Else
                    If ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
                        ModuloVendaGeral = "MESA"
                        lblcartao.Text = "Mesa"
                        If txtcartao.Enabled Then
                            txtcartao.Select()
                        End If
                    Else
                        ModuloVendaGeral = "DELIVERY"
                    End If
                End If
            End If
            ' The same flags decide the mode above, so at this point the mode can only be BALCAO,
            ' CARTAO or MESA, never DELIVERY.
            If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
                grdControlCartao.DataSource = Nothing
                ' When a new card or table is requested, a BALCAO mode is switched to CARTAO. For
                ' example, with ModuloBalcaoLicenca = "1" and ModuloCartao = "1", the mode becomes
                ' BALCAO above and then CARTAO here.
                If NovoCartao = True Then
                    If ModuloVendaGeral <> "CARTAO" Then
                        If ModuloVendaGeral <> "MESA" Then
                            ModuloVendaGeral = "CARTAO"
                        End If
                    End If
                    ' With TelasDesabilitarCodigo = "1", the identification screen is opened
                    ' instead of putting the cursor in the card/table box.
                    If TelasDesabilitarCodigo = "1" Then
                        AbreIdentificacaoMesaCartao()
                    Else
                        txtcartao.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The "new" button always treats the sale as unfinished (so a positive total triggers the
    ''' cancel prompt) and always asks for new card/table entry.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnnovo.ItemClick
        NovaVenda(False, True)
    End Sub

#End Region

#Region "CONTROLE IDENTIFICACAO"

    Private Sub btndesconto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btndesconto.ItemClick
        AbreDescontoAcrescimo()
    End Sub
    ''' <summary>
    ''' Opens the client registration form modally for the counter sale. The two globals are set
    ''' first so that form knows which screen called it and which virtual-keyboard context to use.
    ''' </summary>
    Private Sub IdentificaClienteVenda()
        Try
            FormularioSolicitadoPadrao = "TELA BALCAO IDENTIFICACAO"
            FormTecladoVirtual = "CADASTRO CLIENTES BALCAO"
            ' Re-enables the shared default instance if an earlier use left it disabled, so the
            ' modal dialog can take input.
            If frm_cadastro_clientes.Enabled = False Then
                frm_cadastro_clientes.Enabled = True
            End If
            frm_cadastro_clientes.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub btnidentificacao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnidentificacao.ItemClick
        IdentificaClienteVenda()
    End Sub
#End Region

#Region "CONTROLE SUBMENU PRINCIPAL"

    ''' <summary>
    ''' Deletes one item of the open order and then reloads the sold-products list so the grid
    ''' reflects the removal. The row at view index 0 is the one deleted, so which item is removed
    ''' depends on the grid's row order. Nothing happens when the order number is not numeric or the
    ''' grid is empty.
    ''' </summary>
    Private Sub CancelaUltimoItem()
        Try
            If IsNumeric(lblnumeropedido.Caption) Then
                If GridView1.RowCount > 0 Then
                    Dim StrId As String = GridView1.GetRowCellValue(0, "id")
                    ExcluirProdutoBalcao(StrId)
                    CarregaProdutosVendidos()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub btncancelaultimo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btncancelaultimo.ItemClick
        CancelaUltimoItem()
    End Sub
    Private Sub btnobsmenu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnobsmenu.ItemClick
        AbreObservacao()
    End Sub
    Private Sub btnprocuraprodutomenu_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnprocuraprodutomenu.ItemClick
        ConsultaProdutoForm()
    End Sub
    ''' <summary>
    ''' Opens the drawer through the ECF. It returns at once when any of the three Lancamento flags
    ''' is "1", so those terminals never send the command. On failure the ECF's own error text is
    ''' shown.
    ''' </summary>
    Private Sub AbreGavetaDinheiro()
        Try
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                Exit Sub
            End If

            If EcfAbreGaveta() = False Then
                MsgBox("Ocorreu um erro no comando para abrir o ecf segue o retorno:" & vbNewLine & EcfMensagemErroRetorno, MsgBoxStyle.Critical, "Cydarel")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub btngaveta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btngaveta.ItemClick
        AbreGavetaDinheiro()
    End Sub
    ''' <summary>
    ''' Blocked while a sale is open, and then allowed only if the profile check keyed
    ''' "visualizar_cupons" passes.
    ''' </summary>
    Private Sub VisualizarCupons()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            FormPrincipalVendas = "visualizar_cupons"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                Dim Formulario As New frm_visualizar_cupom
                Formulario.ShowDialog()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub btnvisualizarcupons_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnvisualizarcupons.ItemClick
        VisualizarCupons()
    End Sub
    ''' <summary>
    ''' AbreFormCancelamentoCupom receives an empty string here. It runs only with no open sale and
    ''' after the "cancelar_ultimocupom" profile check.
    ''' </summary>
    Private Sub CancelarCupom()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            FormPrincipalVendas = "cancelar_ultimocupom"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                AbreFormCancelamentoCupom("")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem7_ItemClick_2(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        CancelarCupom()
    End Sub
    ''' <summary>
    ''' Shows the default instance of frm_controle_troco modally after the "incluir_troco" profile
    ''' check, and only when no sale is open.
    ''' </summary>
    Private Sub TrocoExtra()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            FormPrincipalVendas = "incluir_troco"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                frm_controle_troco.ShowDialog()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem13_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem13.ItemClick
        TrocoExtra()
    End Sub
    ''' <summary>
    ''' Needs no profile check, only a Yes on a prompt whose default button is No. This reduces the
    ''' chance of resetting the number by accident.
    ''' </summary>
    Private Sub ZeraSenha()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            If MsgBox("Você confirma o zeramento da senha?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.No Then
                Exit Sub
            End If
            ZerarNumeroSenhaBalcao()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem14_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick
        ZeraSenha()
    End Sub
    ''' <summary>
    ''' Opens frm_pagamento_retirada after the "realizar_retirada" profile check. It is refused
    ''' while a sale has a positive total.
    ''' </summary>
    Private Sub PagamentoRetirada()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            FormPrincipalVendas = "realizar_retirada"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                frm_pagamento_retirada.ShowDialog()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem17_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        PagamentoRetirada()
    End Sub
    ''' <summary>
    ''' The terminal-type check comes before the open-sale check. On terminals with a Lancamento
    ''' flag set, the form never opens and no open-sale message is shown.
    ''' </summary>
    Private Sub ControlePendura()
        Try
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                Exit Sub
            End If
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            frm_pendura_controle.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub btnpendura_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnpendura.ItemClick
        ControlePendura()
    End Sub
    ''' <summary>
    ''' Opens frm_repique_controle under the same two guards as ControlePendura, and without a
    ''' profile check.
    ''' </summary>
    Private Sub CarregaRepique()
        Try
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                Exit Sub
            End If
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            frm_repique_controle.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        CarregaRepique()
    End Sub
    ''' <summary>
    ''' Does not use ExisteVendaAberta. It instead requires RibbonPageGroup19 to be visible and
    ''' lytViewCartao to have no rows, so the screen cannot open while card data is loaded.
    ''' </summary>
    Private Sub ControleEspera()
        Try
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                Exit Sub
            End If
            If RibbonPageGroup19.Visible = False Then
                Exit Sub
            End If
            If lytViewCartao.RowCount > 0 Then
                Exit Sub
            End If
            ' Re-enables the shared default instance before showing it, as in
            ' IdentificaClienteVenda.
            If frm_controle_espera.Enabled = False Then
                frm_controle_espera.Enabled = True
            End If
            frm_controle_espera.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ControleEspera()
    End Sub
    ''' <summary>
    ''' Closing the cash session is refused on terminals with a Lancamento flag set and while a sale
    ''' is open. It then needs the "fechamento_caixa" profile check.
    ''' </summary>
    Private Sub FechamentoCaixa()
        Try
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then
                Exit Sub
            End If
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            FormPrincipalVendas = "fechamento_caixa"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                frm_fechamento_caixa.ShowDialog()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem15_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem15.ItemClick
        FechamentoCaixa()
    End Sub
    ''' <summary>
    ''' Reprinting a closing is allowed on any terminal type, as long as no sale is open and the
    ''' "reimprimir_fechamento" check passes.
    ''' </summary>
    Private Sub ReimprimirFechamento()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            FormPrincipalVendas = "reimprimir_fechamento"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then
                frm_fechamento_reimprimir.ShowDialog()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        ReimprimirFechamento()
    End Sub
    ''' <summary>
    ''' Returns True (after telling the operator) only when the total label is numeric and greater
    ''' than 0. For example, a total of 15 blocks the caller, while "0,00" or non-numeric text lets
    ''' it continue. On an exception it logs and returns False, so the caller carries on.
    ''' </summary>
    Private Function ExisteVendaAberta() As Boolean
        Try
            If Not IsNumeric(lbltotal.Text) Then
                Return False
            End If
            If lbltotal.Text <= 0 Then
                Return False
            End If
            MsgBox("Primeiro finalize a venda,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Both btnmenufiscal1 and BarButtonItem12 route to this routine, so the fiscal menu opens from
    ''' either button under the same open-sale guard.
    ''' </summary>
    Private Sub MenuFiscal()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            frm_menufiscal.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub btnmenufiscal1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnmenufiscal1.ItemClick
        MenuFiscal()
    End Sub
    Private Sub BarButtonItem12_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        MenuFiscal()
    End Sub
    Private Sub Calculadora()
        Try
            If ExisteVendaAberta() Then
                Exit Sub
            End If
            ' The calculator is created per call and disposed by Using when its dialog closes.
            Using Formulario As New frm_calculadora
                Formulario.ShowDialog()
            End Using
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem5_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Calculadora()
    End Sub
    ''' <summary>
    ''' Shuts down the application after confirmation, and only with no open sale. When the emitter
    ''' model is "ECF", the printer is deactivated before End stops the process immediately.
    ''' </summary>
    Private Function FinalizaSistema() As Boolean
        Try
            If ExisteVendaAberta() Then
                Return False
            End If
            If MsgBox("Você deseja realmente finalizar o sistema?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                If ModeloEmissorCupomFiscal = "ECF" Then
                    EcfDesativar()
                End If
                End
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function

#End Region


End Class
