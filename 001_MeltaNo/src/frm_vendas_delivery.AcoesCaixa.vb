' Handles the ribbon actions and first-time setup of the delivery sales form: cash closing,
' withdrawals, tips, reprints, calculator, commissions, order map, customer search, postal-code
' lookup, module switching and repeating a past order. Most actions first refuse to run while
' ExisteVendaAberta reports an open sale, and several also stop when a launch module flag is "1".
' Permission-gated actions assign a key to the shared FormPrincipalVendas immediately before
' calling VerificaAcessoPerfil, and open their dialog only when that call returns True.
' CriaEstruturaGrid builds the sold-items grid, applies configuration visibility, starts one
' caller-ID thread per configured device and then calls NovaVenda. Unexpected errors are passed to
' GravaErroGeral rather than shown.
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_vendas_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Set to True by ModulosSistemaVendas just before the form closes, so closing-time code can
    ''' tell a module switch apart from an ordinary close.
    ''' </summary>
    Dim MudancaModulo As Boolean

    ''' <summary>
    ''' Created fresh for each postal-code lookup in ConsultaCep and released with Nothing once the
    ''' lookup ends.
    ''' </summary>
    Dim utilitarios As cls_utilitarios
    Dim clientes As cls_clientes
    Dim delivery, deliveryStatus As cls_delivery_pedidos
    Dim tabela As cls_tabela_preco

    ''' <summary>
    ''' Closing the register is blocked in card, table and delivery-terminal launch modes, and while
    ''' a sale is open.
    ''' </summary>
    Private Sub FechamentoCaixa()
        Try
            ' The flags are strings compared with "1". Or evaluates all three comparisons, and any
            ' single match is enough to exit.
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then Exit Sub

            If ExisteVendaAberta() = True Then Exit Sub

            ' The key is assigned before the profile check, so the check runs with
            ' "fechamento_caixa" as the current action.
            FormPrincipalVendas = "fechamento_caixa"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then frm_fechamento_caixa.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike FechamentoCaixa, a withdrawal is not blocked by the launch module flags. Only an open
    ''' sale stops it.
    ''' </summary>
    Private Sub PagamentoRetirada()
        Try
            If ExisteVendaAberta() = True Then Exit Sub

            FormPrincipalVendas = "realizar_retirada"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then frm_pagamento_retirada.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the tip control dialog directly, with no profile check, once the same module and
    ''' open-sale guards as FechamentoCaixa pass.
    ''' </summary>
    Private Sub CarregaRepique()
        Try
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloTerminalDeliveryLancamento = "1" Then Exit Sub

            If ExisteVendaAberta() = True Then Exit Sub

            frm_repique_controle.ShowDialog()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ReimprimirFechamento()
        Try
            If ExisteVendaAberta() = True Then Exit Sub

            ' Reprinting a closing follows the same key-then-permission pattern as
            ' FechamentoCaixa.
            FormPrincipalVendas = "reimprimir_fechamento"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then frm_fechamento_reimprimir.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Calculadora()
        Try
            If ExisteVendaAberta() = True Then Exit Sub
            ' A new calculator instance is created and disposed after each use, whereas the other
            ' dialogs here open a shared form instance.
            Using frm As New frm_calculadora
                frm.ShowDialog()
            End Using
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ComissoesControle()
        Try
            If ExisteVendaAberta() = True Then Exit Sub

            ' Viewing commissions requires the profile to pass the check for the
            ' "visualizar_comissao" key.
            FormPrincipalVendas = "visualizar_comissao"
            If VerificaAcessoPerfil(PerfildoOperadorLogado) = True Then frm_comissoescontrole.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub MapaPedidos()
        Try
            If ExisteVendaAberta() = True Then Exit Sub

            ' Opens the order map with no permission check. The only guard is the open-sale check.
            frm_delivery_pedidos.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ProcuraCliente()
        Try
            If ExisteVendaAberta() = True Then Exit Sub

            ' Opens the search form by its configured key, then moves focus back to the code field
            ' so the chosen customer can be confirmed.
            CarregaFormProcura("FORM DELIVERY PROCURA CLIENTES")
            txtcodigo.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only when the postal code is numeric and exactly 8 characters long. For example,
    ''' "01310100" starts a lookup, but "01310-100" fails both tests and is ignored without any
    ''' message.
    ''' </summary>
    Private Sub ConsultaCep()
        Try
            If IsNumeric(txtcep.Text) = True Then
                If Len(txtcep.Text) = 8 Then
                    utilitarios = New cls_utilitarios
                    utilitarios.Consulta.Cep = txtcep.Text
                    utilitarios.BarraProgressoInicia(Me)

                    Try
                        utilitarios.BarraProgressoEditaValor(2, 1, "Consultando cep aguarde...")

                        ' On success the address, district and city are filled. On failure all
                        ' three are cleared, so an address from an earlier customer is not left
                        ' paired with the new code.
                        If utilitarios.Consulta.ConsultaCep = True Then
                            txtendereco.Text = utilitarios.Consulta.Endereco
                            txtbairro.Text = utilitarios.Consulta.Bairro
                            txtCidade.Text = utilitarios.Consulta.Cidade
                        Else
                            txtendereco.Text = ""
                            txtbairro.Text = ""
                            txtCidade.Text = ""
                        End If

                        ' The progress bar is closed on both the normal and the exception path. An
                        ' exception in the lookup is swallowed here and never reaches
                        ' GravaErroGeral.
                        utilitarios.BarraProgressoFecha()
                    Catch ex As Exception
                        utilitarios.BarraProgressoFecha()
                    End Try
                    utilitarios = Nothing
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switching modules is possible only when RibbonPageGroup28 is visible, which
    ''' CriaEstruturaGrid decides from the module licence flags. It is also blocked while a sale is
    ''' open.
    ''' </summary>
    Private Sub ModulosSistemaVendas()
        Try
            If RibbonPageGroup28.Visible = False Then Exit Sub
            If ExisteVendaAberta() = True Then Exit Sub

            ' The caller-ID stop flag and MudancaModulo are both set before Close, so closing code
            ' and the caller-ID threads see them. Module selection then runs after the form has
            ' closed.
            PararTheardsBina = True
            MudancaModulo = True
            Me.Close()
            SelecaoModuloVenda()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub SelecionaHistoricoBina()
        Try
            frm_bina_historico.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validation happens in two tiers. A missing phone or customer code cancels the operation and
    ''' resets the form through NovaVenda. A missing name, address or number only moves focus to
    ''' that field, so the data already typed is kept.
    ''' </summary>
    Private Sub RepetirPedido()
        Try
            If IsNumeric(txttelefone.Text) = False Then
                MsgBox("Telefone não foi informado!", MsgBoxStyle.Critical, "Cydarel")
                NovaVenda()
                Exit Sub
            End If

            ' StrCodigoClienteDelivery must already hold a numeric customer code, so a caller with
            ' no earlier orders cannot repeat one.
            If IsNumeric(StrCodigoClienteDelivery) = False Then
                MsgBox("Cliente sem histórico, operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                NovaVenda()
                Exit Sub
            Else
                If txtnome.Text = "" Then
                    MsgBox("Necessário informar o nome do cliente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    txtnome.Focus()
                    Exit Sub
                End If

                If txtendereco.Text = "" Then
                    MsgBox("Necessário informar o endereço do cliente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    txtendereco.Focus()
                    Exit Sub
                End If

                If txtnumero.Text = "" Then
                    MsgBox("Necessário informar o numero do cliente,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                    txtnumero.Focus()
                    Exit Sub
                End If

                ' An order number is generated only when the label is not yet numeric. If
                ' generation does not return a number, the repeat stops before the history dialog
                ' opens.
                If IsNumeric(lblnumeropedido.Caption) = False Then
                    lblnumeropedido.Caption = GeraNumeroCupomVenda()
                    If IsNumeric(lblnumeropedido.Caption) = False Then Exit Sub
                End If

                ' The delivery control number follows the same generate-once rule as the order
                ' number.
                If IsNumeric(lblnumerocontrole.Caption) = False Then
                    lblnumerocontrole.Caption = GeraNumeroControleDelivery()
                    If IsNumeric(lblnumerocontrole.Caption) = False Then Exit Sub
                End If

                ' Sold products are reloaded after the history dialog closes, so items chosen
                ' there appear in the grid. Exceptions in this block are discarded without
                ' logging.
                Try
                    formDeliveryHistorico.ShowDialog()

                    CarregaProdutosVendidos()
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Column order is significant. The editors are attached through Columns(0) and Columns(1), so
    ''' adding a column before "Check" or "Excluir" would give the wrong column the checkbox or the
    ''' delete button.
    ''' </summary>
    Sub CriaEstruturaGrid()
        Try
            ' In management mode three ribbon groups are hidden before anything else is
            ' configured.
            If ConfiguracaoSistema.DadosEmissor.ModoGerencial = True Then
                RibbonPageGroup7.Visible = False
                RibbonPageGroup16.Visible = False
                RibbonPageGroup26.Visible = False
            End If

            ' The price table field and its clear and select groups appear only when delivery
            ' price tables are enabled.
            If ConfiguracaoSistema.Geral.TabelaPrecoDelivery = True Then
                lciTabelaPreco.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                grupoLimpaTabela.Visible = True
                grupoSelecionaTabela.Visible = True
            End If

            lblVersaoBarra.Caption = NomeVersaoGw
            lblEmpresa.Caption = NomeFantasia
            lblNumeroCaixa.Caption = "Caixa: " & NumeroCaixa

            Me.Enabled = True

            If ConfiguracaoSistema.Geral.VisualizarSaldoPendura = True Then lycSaldoPendura.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            If ConfiguracaoSistema.Geral.NaoExibirObservacaoLancamento = True Then lciObsProduto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Dim btrepetir As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
            btrepetir.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            btrepetir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            AddHandler btrepetir.ButtonClick, AddressOf btrepetir_ButtonClick

            ' The header and row font keep the grid's current typeface but are set to size 10.
            Dim font As New Font(grdViewVendidos.Appearance.Row.Font.Name, 10)

            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, True, "Check", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            ' The checkbox stores the strings "1" and "0" rather than Booleans, and an empty
            ' string shows the indeterminate state.
            Dim chk As New RepositoryItemCheckEdit()
            chk.ValueChecked = "1"
            chk.ValueUnchecked = "0"
            chk.ValueGrayed = ""

            grdViewVendidos.Columns(0).ColumnEdit = chk

            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            Dim btexcluir As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
            btexcluir.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
            btexcluir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' Each delete button click goes to btnexcluir_ButtonClick. The button has no text
            ' editor, so the cell acts only as a button.
            AddHandler btexcluir.ButtonClick, AddressOf btnexcluir_ButtonClick

            grdViewVendidos.Columns(1).ColumnEdit = btexcluir

            ' The id column and the combo, complement, pizza, edge and finished columns are
            ' created with different flags from the display columns, but they are still added in
            ' this fixed order.
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Produto", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            ' Money columns use the currency format with 2 decimals. Qtd uses 4 decimals, so a
            ' fractional quantity such as 0.5 shows as 0.5000.
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n4}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Und", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "SubTotal", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Acréscimo", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Desconto", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Combo", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Combo Itens", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Complemento", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Pizza", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Pizza Pedaco", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Borda", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Finalizado", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Atendente", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Data", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Terminal", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewVendidos, grdControlVendidos, False, "Impressão", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            grdViewVendidos.OptionsView.ShowGroupPanel = False
            grdViewVendidos.Appearance.HeaderPanel.Font = font
            grdViewVendidos.Appearance.Row.Font = font
            grdViewVendidos.OptionsView.RowAutoHeight = True
            grdViewVendidos.OptionsView.ColumnAutoWidth = False
            ' Columns are fitted to their content after auto width is turned off, so wide product
            ' names can make the grid scroll horizontally.
            grdViewVendidos.BestFitColumns()

            ' When the delivery fee is charged as a percentage, the fee box is disabled so the
            ' amount cannot be typed by hand.
            If TipoCobrancaDelivery = "Porcentagem" Then txttaxa.Enabled = False

            VerificaOpcaoPizza()

            ' The clock label captures the time once, converted to text at setup, and it does not
            ' update by itself here.
            lblhora.Caption = Date.Now

            ' The module-switch group is shown when any one of the five card, table or counter
            ' flags is "1", and hidden otherwise.
            If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Or ModuloBalcaoLicenca = "1" Then
                RibbonPageGroup28.Visible = True
            Else
                RibbonPageGroup28.Visible = False
            End If

            Dim i As Integer = 0

            ' Checks 51 caller-ID slots (0 to 50 inclusive). Each slot with both a model and a
            ' port gets its own listener thread bound to this form.
            For i = 0 To 50
                If ModeloBina(i) <> "" And PortaBina(i) <> "" Then
                    Dim L As New BinaIdentificador
                    L.PortaBinaClasse = PortaBina(i)
                    L.FormBase = Me

                    Dim thRodaTela As New Threading.Thread(AddressOf L.ChecagemTelefone)
                    ' Background threads do not keep the process alive after the last foreground
                    ' thread ends.
                    thRodaTela.IsBackground = True

                    ' The stop flag is cleared before each thread starts, which undoes the True
                    ' left by an earlier module switch.
                    PararTheardsBina = False
                    thRodaTela.Start()

                    ' The caller-ID label becomes visible only when at least one slot is
                    ' configured.
                    lblbina.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                    lblbina.Caption = "Bina Aguardando..."
                End If
            Next i

            lbloperador.Caption = "Operador(a): " & NomeUsuarioAbertura

            ' NovaVenda runs last so the sale starts from a clean state, and focus then goes to
            ' the phone field, where a delivery order usually begins.
            NovaVenda()

            txttelefone.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
