' Event wiring for the product registration form: each handler forwards a key, click or check
' change to a routine elsewhere in the class, so this part holds only triggers and the guards
' placed on them. Load first shows or hides tabs and groups from the license flags, then runs the
' loaders and business rules in a fixed order, and arms a one-shot timer that loads CFOPs after
' Load returns. Numeric fields are guarded twice: KeyPress filters each typed character, and
' EditValueChanged clears the whole field if its text is not numeric. Grids push the selected row
' back into the edit fields on click and on Up/Down key release.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports ACBrNET.eFD
Imports DevExpress.XtraSpellChecker
Imports ACBrNET
Imports MisaLix.RegimeTributarioGw.Tributos
Imports MisaLix.Produtos
Imports GwDllEstoque

Partial Public Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Runs inside one Try, so an exception in any step skips every later step. The form is then
    ''' left partly loaded and the error is only logged.
    ''' </summary>
    Private Sub frm_cadastro_produto_venda_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            ' The e-commerce license flag drives the visibility of the e-commerce page, the
            ' price-table group and the e-commerce checkbox, so these stay in step with the
            ' license.
            pagEcommerce.Visible = ConfiguracaoSistema.DadosLicenca.ModuloEcommerce
            grupoTabelaEcommerce.Visible = ConfiguracaoSistema.DadosLicenca.ModuloEcommerce
            chkEcommerce.Visible = ConfiguracaoSistema.DadosLicenca.ModuloEcommerce

            ' This is a layout item, so it is hidden through LayoutVisibility rather than Visible;
            ' Never also frees its space in the layout.
            If ConfiguracaoSistema.DadosLicenca.ModuloEcommerce = True Then
                lycDescricaoEcommerce.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lycDescricaoEcommerce.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' The pizza assembly, crust, dough, extras and size groups depend on the same
            ' e-commerce flag, not on a separate license.
            grupoPizzaMontagem.Visible = ConfiguracaoSistema.DadosLicenca.ModuloEcommerce
            grupoPizzaBorda.Visible = ConfiguracaoSistema.DadosLicenca.ModuloEcommerce
            grupoPizzaMassa.Visible = ConfiguracaoSistema.DadosLicenca.ModuloEcommerce
            grupoPizzaAdicional.Visible = ConfiguracaoSistema.DadosLicenca.ModuloEcommerce
            grupoTamanho.Visible = ConfiguracaoSistema.DadosLicenca.ModuloEcommerce

            ' The Gw control license decides the Gw tab, its three checkboxes and the
            ' assembled-product tab; with the flag off, none of them can be reached.
            Aba_Gw.PageVisible = ConfiguracaoSistema.DadosGw.LicencaControleGw

            chkServicoGw.Visible = ConfiguracaoSistema.DadosGw.LicencaControleGw
            chkSoftwareGw.Visible = ConfiguracaoSistema.DadosGw.LicencaControleGw
            chkSoftwareCobrado.Visible = ConfiguracaoSistema.DadosGw.LicencaControleGw

            Aba_Montado.PageVisible = ConfiguracaoSistema.DadosGw.LicencaControleGw

            tmrCarregaForm.Enabled = False

            tmrCarregaForm.Enabled = False

            ' The form is reset to a new record before the combos, grids and lists are filled.
            NovoForm(True)

            CarregaSetoresImpressao()

            CarregaUnidadeProduto()

            CarregaGrupoFiscal()

            CarregaOrigemMercadoria()

            DadosFixosForm()

            CriaColunasGrids()

            CarregaSubGrupoCombo()

            CarregaListaProduto(False, "", "")

            CarregaComboTabelaPreco()

            AbreFormDocumento()

            ' RegraNegocioGeral, DesativaCampoEcf and RegraGwModuloVenda run after the combos and
            ' lists above are filled, so any rule that reads those controls sees them populated.
            RegraNegocioGeral()

            DesativaCampoEcf()

            CarregaGrupoMarkup()

            RegraGwModuloVenda()

            CarregaComboIPI()

            ' CFOPs are not loaded here. The timer fires once after Load has returned, and its
            ' Tick handler turns it off before calling CarregaCfopProduto.
            tmrCfop.Enabled = True

            OcultaCamposLicenca()

        Catch ex As Exception
            ' Err.Number and Err.Description are passed instead of the caught ex, so the error is
            ' logged through the VB Err object that the Catch fills.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Form-level shortcuts: Enter moves to the next control, F3 starts a new product, F5 saves, F8
    ''' deletes and Escape leaves the screen.
    ''' </summary>
    Private Sub frm_cadastro_produto_venda_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Tab pages are matched by their caption text, so renaming "Balança" or "Descrição"
            ' would turn the Enter-to-Tab behaviour back on for them. On Descrição, Enter stays
            ' free for the text. On Balança, the KeyDown handlers further down move the focus.
            If xtcTabGeral.SelectedTabPage.Text <> "Balança" Then
                If xtcTabGeral.SelectedTabPage.Text <> "Descrição" Then
                    ' SendKeys sends a Tab keystroke to the active control, so Enter follows the
                    ' form's tab order.
                    SendKeys.Send("{TAB}")
                End If
            End If
        End If

        If e.KeyCode = Keys.F3 Then
            NovoForm(True)
        End If

        If e.KeyCode = Keys.F5 Then
            ' Saving calls GravarProduto(True), the same call the save button makes, so both paths
            ' behave alike.
            GravarProduto(True)
        End If

        If e.KeyCode = Keys.F8 Then
            ExcluirProduto()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltarTela()
        End If

    End Sub

    ''' <summary>
    ''' Typed characters are upper-cased and stripped of accents everywhere except on the Descrição
    ''' tab, where free text keeps its case and accents.
    ''' </summary>
    Private Sub frm_cadastro_produto_venda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        Try
            If xtcTabGeral.SelectedTabPage.Text <> "Descrição" Then
                e.KeyChar = Char.ToUpper(e.KeyChar)
                ' Convert.ToChar throws unless RemoveAcentos returns exactly one character. The
                ' empty Catch then lets the keystroke through already upper-cased but with its
                ' accent kept.
                e.KeyChar = Convert.ToChar(RemoveAcentos(Convert.ToString(e.KeyChar)))
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm(True)
    End Sub

    Private Sub txtCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigo.KeyPress
        ' The typed character is replaced by whatever SomenteNumeros returns for this key event.
        ' The same filter guards every code field below that is meant to hold digits only.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigo.EditValueChanged

        ' This second check covers text that bypasses KeyPress, such as a paste. For example,
        ' pasting "12A" makes IsNumeric false and clears the field entirely rather than trimming
        ' it.
        If IsNumeric(txtCodigo.Text) = False Then
            txtCodigo.Text = ""
        End If

    End Sub

    Private Sub txtCodigoReferencia_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoReferencia.EditValueChanged

        ' Same whole-field check as for txtCodigo, applied to the reference code.
        If IsNumeric(txtCodigoReferencia.Text) = False Then
            txtCodigoReferencia.Text = ""
        End If

    End Sub

    Private Sub txtCodigoReferencia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoReferencia.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtPrecoVenda_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtPrecoVenda.EditValueChanged

        If IsNumeric(txtPrecoVenda.Text) = False Then
            txtPrecoVenda.Text = ""
        End If

    End Sub

    Private Sub txtPrecoVenda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrecoVenda.KeyPress
        ' The current text is passed along with the key, so ValidaValorMonetarioDigitacao can
        ' judge the keystroke against what has already been typed.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtPrecoVenda.Text)
    End Sub

    Private Sub txtPrecoCompra_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtPrecoCompra.EditValueChanged

        If IsNumeric(txtPrecoCompra.Text) = False Then
            txtPrecoCompra.Text = ""
        End If

    End Sub

    Private Sub txtPrecoCompra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPrecoCompra.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtPrecoCompra.Text)
    End Sub

    Private Sub txtFator_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtFator.EditValueChanged

        If IsNumeric(txtFator.Text) = False Then
            txtFator.Text = ""
        End If

    End Sub

    Private Sub txtFator_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFator.KeyPress

        Try
            ' The conversion factor follows the purchase unit. A fractional unit accepts decimal
            ' typing and any other unit accepts whole numbers only. If ProdutoEFracionado throws,
            ' the empty Catch leaves the key as typed.
            If ProdutoEFracionado(cmbUnidadeCompra.Text) = True Then
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtFator.Text)
            Else
                e.KeyChar = SomenteNumeros(e)
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtEstoqueMinimo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtEstoqueMinimo.EditValueChanged

        If IsNumeric(txtEstoqueMinimo.Text) = False Then
            txtEstoqueMinimo.Text = ""
        End If

    End Sub

    Private Sub txtEstoqueMinimo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtEstoqueMinimo.KeyPress
        ' Minimum stock uses the decimal-value filter, so fractional stock levels can be typed.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtEstoqueMinimo.Text)
    End Sub

    Private Sub txtAliquota_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtAliquota.EditValueChanged

        If IsNumeric(txtAliquota.Text) = False Then
            txtAliquota.Text = ""
        End If

    End Sub

    Private Sub txtAliquota_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquota.KeyPress
        ' The tax rate is typed as a decimal value, like the prices.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtAliquota.Text)
    End Sub

    Private Sub txtCodigoNcm_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoNcm.EditValueChanged

        If IsNumeric(txtCodigoNcm.Text) = False Then
            txtCodigoNcm.Text = ""
        End If

    End Sub

    Private Sub txtCodigoNcm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoNcm.KeyPress
        ' NCM, the ISS codes and EAN accept digits only, both while typing and through the
        ' whole-field check on change.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoIssFederal_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoIssFederal.EditValueChanged

        If IsNumeric(txtCodigoIssFederal.Text) = False Then
            txtCodigoIssFederal.Text = ""
        End If

    End Sub

    Private Sub txtCodigoIssFederal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoIssFederal.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoIssMunicipal_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoIssMunicipal.EditValueChanged

        If IsNumeric(txtCodigoIssMunicipal.Text) = False Then
            txtCodigoIssMunicipal.Text = ""
        End If

    End Sub

    Private Sub txtCodigoIssMunicipal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoIssMunicipal.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoEAN_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoEAN.EditValueChanged

        If IsNumeric(txtCodigoEAN.Text) = False Then
            txtCodigoEAN.Text = ""
        End If

    End Sub

    Private Sub txtCodigoEAN_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoEAN.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub cmbCfopDentro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCfopDentro.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub cmbCfopDentro_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCfopDentro.SelectedIndexChanged

        ' For the CFOP combos the whole-text check runs on selection change. Picking an entry
        ' whose text is not numeric clears the combo.
        If IsNumeric(cmbCfopDentro.Text) = False Then
            cmbCfopDentro.Text = ""
        End If

    End Sub

    Private Sub cmbCfopFora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCfopFora.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub cmbCfopFora_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCfopFora.SelectedIndexChanged

        If IsNumeric(cmbCfopFora.Text) = False Then
            cmbCfopFora.Text = ""
        End If

    End Sub

    Private Sub btnGravarProduto_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravarProduto.ItemClick

        ' The toolbar save and F5 both call GravarProduto(True).
        GravarProduto(True)

    End Sub

    Private Sub cmbGrupoFiscalNFe_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbGrupoFiscalNFe.KeyDown

        ' Enter on the NF-e fiscal group combo saves the product straight away, not just moves on.
        If e.KeyCode = Keys.Enter Then
            GravarProduto(True)
        End If

    End Sub

    Private Sub txtGrupo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtGrupo.KeyDown

        ' F2 opens the group/subgroup lookup with the "CADASTRO PRODUTO" context string. Focus is
        ' set back on txtGrupo once the call returns.
        If e.KeyCode = Keys.F2 Then
            AbreFormGrupoSubGrupoConsulta("CADASTRO PRODUTO")
            txtGrupo.Focus()
        End If

    End Sub

    Private Sub chkEstoque_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkEstoque.CheckedChanged

        ' RegraNegocioCheckBox takes True when the stock checkbox changes and False for the
        ' service and production checkboxes below, so one routine serves all three.
        RegraNegocioCheckBox(True)

    End Sub

    ''' <summary>
    ''' chkProducao is wired through CheckStateChanged while chkServico uses CheckedChanged. Both
    ''' reach the same rule with False.
    ''' </summary>
    Private Sub chkServico_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkServico.CheckedChanged, chkProducao.CheckStateChanged

        RegraNegocioCheckBox(False)

    End Sub

    Private Sub btnAbreImagem_Click(sender As System.Object, e As System.EventArgs) Handles btnAbreImagem.Click

        AbrirImagem()

    End Sub

    Private Sub grdControlProdutos_Click(sender As Object, e As System.EventArgs) Handles grdControlProdutos.Click

        ' Clicking the product grid copies the focused row into the edit fields.
        PreencheDadosGrid()

    End Sub

    Private Sub grdControlProdutos_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlProdutos.KeyUp

        ' KeyUp is used instead of KeyDown so the grid has already moved its focused row.
        ' PreencheDadosGrid then reads the new row, not the previous one.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            PreencheDadosGrid()
        End If

    End Sub

    Private Sub btnDeletaImagem_Click(sender As System.Object, e As System.EventArgs) Handles btnDeletaImagem.Click

        ExcluiImagemProdutoServico()

    End Sub

    Private Sub cmbMontagemSubGrupo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbMontagemSubGrupo.KeyDown

        ' The assembly subgroup combo uses its own lookup context, "CADASTRO PRODUTO MONTAGEM",
        ' and Enter saves the entry just like the button below.
        If e.KeyCode = Keys.F2 Then
            AbreFormGrupoSubGrupoConsulta("CADASTRO PRODUTO MONTAGEM")
        End If

        If e.KeyCode = Keys.Enter Then
            GravarMontagemProduto()
        End If

    End Sub

    Private Sub btnMontagemGravar_Click(sender As System.Object, e As System.EventArgs) Handles btnMontagemGravar.Click

        GravarMontagemProduto()

    End Sub

    Private Sub chkMontagem_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMontagem.CheckedChanged

        RegraNegocioChkMontagem()

    End Sub

    Private Sub grdControlMontagem_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlMontagem.KeyDown

        ' Delete on the assembly grid removes the selected subgroup entry.
        If e.KeyCode = Keys.Delete Then
            ExcluiSubGrupoMontagem()
        End If

    End Sub

    Private Sub chkPizza_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPizza.CheckedChanged

        RegraNegocioChkPizza()

    End Sub

    Private Sub chkBorda_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkBorda.CheckedChanged

        RegraNegocioChkBorda()

    End Sub

    ''' <summary>
    ''' One handler serves the three dough options (thin, medium, thick), so any change re-evaluates
    ''' RegraNegocioChkOpcaoMassa across all of them.
    ''' </summary>
    Private Sub chkFina_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFina.CheckedChanged, chkMedia.CheckedChanged, chkGrossa.CheckedChanged

        RegraNegocioChkOpcaoMassa()

    End Sub

    ''' <summary>
    ''' The half, third and quarter split options share one handler that re-applies the size rule.
    ''' </summary>
    Private Sub chkPizzaMeio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPizzaMeio.CheckedChanged, chkPizzaTerco.CheckedChanged, chkPizzaQuarto.CheckedChanged

        RegraNegocioOpcaoTamanho()

    End Sub

    Private Sub chkCombo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCombo.CheckedChanged

        RegraNegocioCombo()

    End Sub

    Private Sub txtComboQtd_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtComboQtd.EditValueChanged

        If IsNumeric(txtComboQtd.Text) = False Then
            txtComboQtd.Text = ""
        End If

    End Sub

    Private Sub txtComboQtd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtComboQtd.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' GravaCombo(True) saves to the main combo list and GravaCombo(False) to the optional
            ' list. Enter in the quantity field saves the main entry.
            GravaCombo(True)
        End If

    End Sub

    Private Sub txtComboQtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtComboQtd.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub cmbComboSubGrupoOpcional_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbComboSubGrupoOpcional.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter in the optional subgroup combo saves the optional entry, and F2 opens the
            ' lookup in the optional-combo context.
            GravaCombo(False)
        End If

        If e.KeyCode = Keys.F2 Then
            AbreFormGrupoSubGrupoConsulta("CADASTRO PRODUTO COMBO OPCIONAL")
        End If

    End Sub

    Private Sub grdControlComboSubGrupoPrincipal_Click(sender As System.Object, e As System.EventArgs) Handles grdControlComboSubGrupoPrincipal.Click

        ' The selected main subgroup is copied into the text field first, then the main list is
        ' reloaded with False, in that order.
        PreecheSubGrupoPrincipalCampoTexto()
        CarregaListaComboSubGrupoPrincipal(False)

    End Sub

    Private Sub btnComboGravarSubGrupoPrincipal_Click(sender As System.Object, e As System.EventArgs) Handles btnComboGravarSubGrupoPrincipal.Click

        GravaCombo(True)

    End Sub

    Private Sub btnComboGravarSubGrupoOpcional_Click(sender As System.Object, e As System.EventArgs) Handles btnComboGravarSubGrupoOpcional.Click

        GravaCombo(False)

    End Sub

    Private Sub grdControlComboSubGrupoPrincipal_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlComboSubGrupoPrincipal.KeyDown

        If e.KeyCode = Keys.Delete Then
            ' The same delete routine serves both combo grids. True deletes from the main subgroup
            ' grid and False from the optional grid below.
            ExcluirComboSubgrupoPrincipal(True)
        End If

    End Sub

    Private Sub grdControlComboSubGrupoPrincipal_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlComboSubGrupoPrincipal.KeyUp

        ' Arrow-key release keeps the text field and list in step with the focused main subgroup
        ' row, matching the click handler.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            PreecheSubGrupoPrincipalCampoTexto()
            CarregaListaComboSubGrupoPrincipal(False)
        End If

    End Sub

    Private Sub grdControlComboSubGrupoOpcional_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlComboSubGrupoOpcional.KeyDown

        If e.KeyCode = Keys.Delete Then
            ExcluirComboSubgrupoPrincipal(False)
        End If

    End Sub

    Private Sub cmbComboSubGrupoPrincipal_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbComboSubGrupoPrincipal.KeyDown

        If e.KeyCode = Keys.F2 Then
            AbreFormGrupoSubGrupoConsulta("CADASTRO PRODUTO COMBO PRINCIPAL")
        End If

    End Sub

    Private Sub btnConsultaSubGrupoPrincipal_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultaSubGrupoPrincipal.Click

        AbreFormGrupoSubGrupoConsulta("CADASTRO PRODUTO COMBO PRINCIPAL")

    End Sub

    Private Sub btnConsultaSubGrupoComboOpcional_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultaSubGrupoComboOpcional.Click

        AbreFormGrupoSubGrupoConsulta("CADASTRO PRODUTO COMBO OPCIONAL")

    End Sub

    Private Sub txtReceitaPlano1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtReceitaPlano1.KeyDown

        If e.KeyCode = Keys.F2 Then
            ' In AbreFormPlanoConta and LimpaCentroCusto, True selects the revenue account fields
            ' and False the expense fields. F2 opens the account lookup and Delete clears the
            ' chosen account.
            AbreFormPlanoConta(True)
        End If

        If e.KeyCode = Keys.Delete Then
            LimpaCentroCusto(True)
        End If

    End Sub

    Private Sub txtDespesasPlano1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDespesasPlano1.KeyDown

        If e.KeyCode = Keys.F2 Then
            ' Same keys as the revenue field, with False so the expense account is the one looked
            ' up or cleared.
            AbreFormPlanoConta(False)
        End If

        If e.KeyCode = Keys.Delete Then
            LimpaCentroCusto(False)
        End If

    End Sub

    Private Sub btnConsultaPlanoContaReceita_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultaPlanoContaReceita.Click

        AbreFormPlanoConta(True)

    End Sub

    Private Sub btnConsultaPlanoContaDespesas_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultaPlanoContaDespesas.Click

        AbreFormPlanoConta(False)

    End Sub

    Private Sub btnLimpaCamposCentroCusto_Click(sender As System.Object, e As System.EventArgs) Handles btnLimpaCamposCentroCusto.Click

        ' Both clear buttons reuse LimpaCentroCusto, told apart only by the flag.
        LimpaCentroCusto(True)

    End Sub

    Private Sub btnLimpaCamposCentroCustoDespesas_Click(sender As System.Object, e As System.EventArgs) Handles btnLimpaCamposCentroCustoDespesas.Click

        LimpaCentroCusto(False)

    End Sub

    Private Sub txtCnpjFornecedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCnpjFornecedor.KeyPress
        ' The supplier CNPJ accepts digits only, so it is typed without punctuation.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCnpjFornecedor_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCnpjFornecedor.EditValueChanged

        If IsNumeric(txtCnpjFornecedor.Text) = False Then
            txtCnpjFornecedor.Text = ""
            ' The company name is cleared together with an invalid CNPJ, so a name left from an
            ' earlier lookup is not shown beside a blank CNPJ.
            txtRazaoSocial.Text = ""
        End If

    End Sub

    Private Sub txtCnpjFornecedor_LostFocus(sender As Object, e As System.EventArgs) Handles txtCnpjFornecedor.LostFocus

        ' Leaving the CNPJ field triggers the supplier lookup for whatever it holds at that
        ' moment, including an empty field.
        ConsultaFornecedor()

    End Sub

    Private Sub btnGravarReferenciaFornecedor_Click(sender As System.Object, e As System.EventArgs) Handles btnGravarReferenciaFornecedor.Click

        GravarReferenciaFornecedor()

    End Sub

    Private Sub txtCodigoReferenciaFornecedor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoReferenciaFornecedor.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter in the supplier reference code saves the reference, the same as the button.
            GravarReferenciaFornecedor()
        End If

    End Sub

    Private Sub grdControlFornecedor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlFornecedor.KeyDown

        If e.KeyCode = Keys.Delete Then
            ' Delete on the supplier grid removes the selected supplier reference.
            ExcluirReferenciaFornecedor()
        End If

    End Sub

    Private Sub btnProcuraFornecedor_Click(sender As System.Object, e As System.EventArgs) Handles btnProcuraFornecedor.Click

        AbreConsultaFornecedor()

    End Sub

    Private Sub txtCnpjFornecedor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCnpjFornecedor.KeyDown

        If e.KeyCode = Keys.F2 Then
            ' F2 in the CNPJ field opens the same supplier search as the search button.
            AbreConsultaFornecedor()
        End If

    End Sub

    Private Sub btnGravaTabelaPreco_Click(sender As System.Object, e As System.EventArgs) Handles btnGravaTabelaPreco.Click

        GravarTabelaPreco()

    End Sub

    Private Sub grdControlTabelaPreco_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlTabelaPreco.KeyDown

        If e.KeyCode = Keys.Delete Then
            ' Delete on the price-table grid removes the selected price-table row.
            ExcluirTabelaPreco()
        End If

    End Sub

    Private Sub btnExportarBalanca_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportarBalanca.ItemClick

        ExportarDadosBalanca()

    End Sub

    Private Sub txtDiasVencimento_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtDiasVencimento.EditValueChanged

        If IsNumeric(txtDiasVencimento.Text) = False Then
            txtDiasVencimento.Text = ""
        End If

    End Sub

    Private Sub txtDiasVencimento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDiasVencimento.KeyPress
        ' Due days, department and label codes accept digits only.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoDepartamento_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoDepartamento.EditValueChanged

        If IsNumeric(txtCodigoDepartamento.Text) = False Then
            txtCodigoDepartamento.Text = ""
        End If

    End Sub

    Private Sub txtCodigoDepartamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoDepartamento.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoEtiqueta_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtCodigoEtiqueta.EditValueChanged

        If IsNumeric(txtCodigoEtiqueta.Text) = False Then
            txtCodigoEtiqueta.Text = ""
        End If

    End Sub

    Private Sub txtCodigoEtiqueta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoEtiqueta.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub chkBalanca_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkBalanca.CheckedChanged

        ' Toggling the scale checkbox re-applies the scale business rule.
        RegraNegocioBalanca()

    End Sub

    Private Sub chkBalanca_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles chkBalanca.KeyDown

        ' The form-level Enter-to-Tab is skipped on the Balança tab, so these three handlers move
        ' focus by hand: scale checkbox, then department code, then label code, then txtReceita.
        If e.KeyCode = Keys.Enter Then
            txtCodigoDepartamento.Focus()
        End If

    End Sub

    Private Sub txtCodigoDepartamento_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoDepartamento.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtCodigoEtiqueta.Focus()
        End If

    End Sub

    Private Sub txtCodigoEtiqueta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoEtiqueta.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtReceita.Focus()
        End If

    End Sub

    Private Sub btnAdicionarUnidadeVendaCompra_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionarUnidadeVendaCompra.Click

        AdicionarUnidadeVendaCompra()

    End Sub

    Private Sub btnAdicionaSetoresImpressao_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionaSetoresImpressao.Click

        AcionarSetoresImpressao()

    End Sub

    Private Sub btnAbreConsultaGrupo_Click(sender As System.Object, e As System.EventArgs) Handles btnAbreConsultaGrupo.Click

        AbreFormGrupoSubGrupoConsulta("CADASTRO PRODUTO")

    End Sub

    Private Sub btnAdicionaGrupoFiscalNFCeSat_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionaGrupoFiscalNFCeSat.Click

        ' The NFC-e/SAT and NF-e buttons both call AdicionaGrupoFiscal, so one routine handles
        ' adding a fiscal group for either field.
        AdicionaGrupoFiscal()

    End Sub

    Private Sub btnAdicionaGrupoFiscalNFe_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionaGrupoFiscalNFe.Click

        AdicionaGrupoFiscal()

    End Sub

    Private Sub btnAdicionaCfopSaidaEntrada_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionaCfopSaidaEntrada.Click

        ' Both CFOP add buttons, for in-state and out-of-state, share AdicionarCfop.
        AdicionarCfop()

    End Sub

    Private Sub btnAdicionarCfopFora_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionarCfopFora.Click

        AdicionarCfop()


    End Sub

    Private Sub btnAdicionarNcm_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionarNcm.Click

        AdicionarNcm()

    End Sub

    Private Sub btnAdicionaIssFederal_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionaIssFederal.Click

        ' The federal and municipal ISS add buttons share AdicionarIss.
        AdicionarIss()

    End Sub

    Private Sub btnAdicionaIssMunicipal_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionaIssMunicipal.Click

        AdicionarIss()

    End Sub

    Private Sub btnReajustePreco_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReajustePreco.ItemClick

        AbreFormReajuste()

    End Sub

    Private Sub txtCriterio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCriterio.KeyPress

        Try

            ' Digits-only filtering applies only when the search option is "Ncm", "Cfop Dentro" or
            ' "Código", matched by combo text. Any other option allows free text, and the
            ' form-level handler may already have upper-cased it.
            Select Case cmbOpcaoProcura.Text
                Case "Ncm", "Cfop Dentro", "Código"
                    e.KeyChar = SomenteNumeros(e)
            End Select

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtCriterio_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCriterio.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter in the search criterion runs the same filtered search as the search button.
            ProcuraProdutoFiltro()
        End If

    End Sub

    Private Sub btnProcuraProduto_Click(sender As System.Object, e As System.EventArgs) Handles btnProcuraProduto.Click

        ProcuraProdutoFiltro()

    End Sub

    Private Sub cmbOpcaoProcura_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbOpcaoProcura.SelectedIndexChanged

        ' Changing the search option clears the criterion, so text typed for a free-text option is
        ' not kept under a digits-only option.
        txtCriterio.Text = ""

    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick

        VoltarTela()

    End Sub

    Private Sub btnExcluirItem_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirItem.ItemClick

        ExcluirProduto()

    End Sub

    Private Sub txtCodigo_LostFocus(sender As Object, e As System.EventArgs) Handles txtCodigo.LostFocus

        ' Leaving the code field loads the whole form from the typed code through
        ' PreencheDadosGeralFormulario.
        PreencheDadosGeralFormulario(txtCodigo.Text)

    End Sub

    Private Sub txtFatorFornecedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFatorFornecedor.KeyPress

        ' The supplier conversion factor follows the same fractional-unit rule as txtFator and
        ' reads the same purchase unit combo. This handler has no Try, so an exception from
        ' ProdutoEFracionado is raised to the caller.
        If ProdutoEFracionado(cmbUnidadeCompra.Text) = True Then
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtFatorFornecedor.Text)
        Else
            e.KeyChar = SomenteNumeros(e)
        End If

    End Sub

    Private Sub grdControlFornecedor_Click(sender As Object, e As System.EventArgs) Handles grdControlFornecedor.Click

        ' Clicking a supplier row, or releasing Up/Down below, copies that reference into its edit
        ' fields, as the product grid does.
        CarregaDadosCamposReferenciaFornecedor()

    End Sub

    Private Sub grdControlFornecedor_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlFornecedor.KeyUp

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaDadosCamposReferenciaFornecedor()
        End If

    End Sub

    Private Sub btnLimpaCamposReferenciaFornecedor_Click(sender As System.Object, e As System.EventArgs) Handles btnLimpaCamposReferenciaFornecedor.Click

        LimpaCamposReferenciaFornecedor()

    End Sub

    Private Sub tmrCfop_Tick(sender As System.Object, e As System.EventArgs) Handles tmrCfop.Tick

        ' The timer is switched off before loading so the CFOP load runs once per Enabled = True,
        ' as set in Load, rather than on every interval.
        tmrCfop.Enabled = False

        CarregaCfopProduto()

    End Sub

    Private Sub cmbTributo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbTributo.SelectedIndexChanged

        ' Changing the tax type re-runs DesativaCampoEcf, the same routine called during Load, so
        ' dependent fields follow the new selection.
        DesativaCampoEcf()

    End Sub

    Private Sub cmbCodigoCest_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCodigoCest.KeyPress

        e.KeyChar = SomenteNumeros(e)

    End Sub

    Private Sub cmbCodigoCest_GotFocus(sender As Object, e As System.EventArgs) Handles cmbCodigoCest.GotFocus

        ' The CEST list is reloaded each time the combo gains focus, so it reflects the state of
        ' the form at that moment, for example after a new CEST code has been added.
        CarregaCodigoCest()

    End Sub

    Private Sub btnNovoCodigoCest_Click(sender As System.Object, e As System.EventArgs) Handles btnNovoCodigoCest.Click

        AdicionarCodigoCest()

    End Sub

    Private Sub tmrCarregaForm_Tick(sender As System.Object, e As System.EventArgs) Handles tmrCarregaForm.Tick

    End Sub

End Class
