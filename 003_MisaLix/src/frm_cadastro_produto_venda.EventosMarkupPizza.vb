' Part of the product-sale registration form: it wires control events to routines that live
' elsewhere in the same partial class and does no work of its own beyond filtering keystrokes. The
' handlers cover markup selection and saving, IPI fields, the Gw module checkboxes,
' assembled-product entry, and the pizza and e-commerce sectors and sizes. Most save and lookup
' actions have two triggers, a button and a key (Enter or F2) in the related input, and both reach
' the same routine. Pressing Delete on a grid calls that grid's delete routine.
Imports DevExpress.XtraEditors
Imports MisaLix.MdlFuncoesGerais

Partial Public Class frm_cadastro_produto_venda
	Inherits DevExpress.XtraEditors.XtraForm


#Region "EVENTOS DE TELA"

    ''' <summary>
    ''' Changing the markup choice recalculates straight away, so the shown values always follow the
    ''' current selection without a separate button.
    ''' </summary>
    Private Sub cmbMarkup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMarkup.SelectedIndexChanged
        CalculaMarkup()
    End Sub

    Private Sub btnMarkupSalvar_Click(sender As Object, e As EventArgs) Handles btnMarkupSalvar.Click
        GravaSugestaoMarkup()
    End Sub

    Private Sub btnAdicionaMarkup_Click(sender As Object, e As EventArgs) Handles btnAdicionaMarkup.Click
        FormCadastroMarkup()
    End Sub

#End Region


#Region "EVENTOS DE TELA"

    ''' <summary>
    ''' Both IPI boxes share one filter: the typed character is replaced by whatever SomenteNumeros
    ''' returns for this key event.
    ''' </summary>
    Private Sub txtIpiCnpj_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtIpiCnpj.KeyPress, txtIpiQuantidadeSelo.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Each listed checkbox, and chkServicoGw further down, re-runs the same RegraGwModuloVenda
    ''' rule, so the Gw module state is re-evaluated as a whole after any single toggle.
    ''' </summary>
    Private Sub chkGwMesa_CheckedChanged(sender As Object, e As EventArgs) Handles chkGwMesa.CheckedChanged, chkSoftwareGw.CheckedChanged, chkGwGestoOrcamento.CheckedChanged, chkGwGestorServico.CheckedChanged, chkGwGestorNFe.CheckedChanged, chkGwGestorLight.CheckedChanged, chkGwGestorFull.CheckedChanged, chkGwMesaLancamento.CheckedChanged, chkGwDeliveryLancamento.CheckedChanged, chkGwCartao.CheckedChanged, chkGwCartaoLancamento.CheckedChanged, chkGwBilheteiro.CheckedChanged, chkGwBalcao.CheckedChanged, chkGwDelivery.CheckedChanged
        RegraGwModuloVenda()
    End Sub

    Private Sub txtGwMesa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtGwMesa.KeyPress, txtGwBalcao.KeyPress, txtGwDelivery.KeyPress, txtGwCartao.KeyPress, txtGwBilheteiro.KeyPress, txtGwDeliveryLancamento.KeyPress, txtGwCartaoLancamento.KeyPress, txtGwMesaLancamento.KeyPress, txtGwMultEmpresa.KeyPress, txtGwGestorSevico.KeyPress, txtGwGestorOrcamento.KeyPress, txtGwGestorNFe.KeyPress, txtGwGestorLight.KeyPress, txtGwGestorFull.KeyPress, txtGwFast.KeyPress, txtGwCheckout.KeyPress, txtGwConsultaPreco.KeyPress, txtGwTerminal.KeyPress, txtGwTablet.KeyPress
        ' Any exception from SomenteNumeros is discarded before the assignment happens, so the key
        ' stays as typed.
        Try
            e.KeyChar = SomenteNumeros(e)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' TXT EVENTOS DOS PRODUTOS MONTADO
    ''' </summary>
    Private Sub txtCodigoProdutoMontado_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoProdutoMontado.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtQutMontado_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtQutMontado.KeyPress
        Try
            ' The filter depends on two things: whether the product code parses as numeric, and
            ' whether the unit label marks a fractional product. For example, code "123" with a
            ' fractional unit goes through ValidaValorMonetarioDigitacao with the current text. A
            ' blank or non-numeric code falls back to SomenteNumeros, as does a non-fractional
            ' unit.
            If IsNumeric(txtCodigoProdutoMontado.Text) Then
                If ProdutoEFracionado(lblUnidadeMontado.Text) Then
                    e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQutMontado.Text)
                Else
                    e.KeyChar = SomenteNumeros(e)
                End If
            Else

                e.KeyChar = SomenteNumeros(e)

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' F2 here and the Localiza button both open the same assembled-product lookup.
    ''' </summary>
    Private Sub txtCodigoProdutoMontado_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProdutoMontado.KeyDown
        'CHAMAR FORM CONSULTA
        If e.KeyCode = Keys.F2 Then
            AbreFormConsultaProdutoMontado()
        End If
    End Sub

    ''' <summary>
    ''' This runs on every change of the value, so the lookup is repeated for each digit typed, not
    ''' only once the code is complete.
    ''' </summary>
    Private Sub txtCodigoProdutoMontado_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProdutoMontado.EditValueChanged
        ConsultaProdutoMontado()
    End Sub

    Private Sub txtQutMontado_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQutMontado.KeyDown
        ' Enter in the quantity box and the save button share GravaProdutoMontado, so a change to
        ' the save logic affects both paths.
        If e.KeyCode = Keys.Enter Then
            GravaProdutoMontado()
        End If
    End Sub

    ''' <summary>
    ''' Delete pressed while the assembled-product grid has focus removes an entry through
    ''' ExcluiProdutoMontado.
    ''' </summary>
    Private Sub grdControlMontado_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlMontado.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiProdutoMontado()
        End If
    End Sub

    Private Sub btnLocalizaMontado_Click(sender As Object, e As EventArgs) Handles btnLocalizaMontado.Click
        AbreFormConsultaProdutoMontado()
    End Sub

    Private Sub btnGravaMontado_Click(sender As Object, e As EventArgs) Handles btnGravaMontado.Click
        GravaProdutoMontado()
    End Sub

    ''' <summary>
    ''' Toggling the assembled flag re-applies the rule that governs the related controls.
    ''' </summary>
    Private Sub chkMontado_CheckedChanged(sender As Object, e As EventArgs) Handles chkMontado.CheckedChanged
        RegraNegocioChkMontado()
    End Sub

    Private Sub chkServicoGw_CheckedChanged(sender As Object, e As EventArgs) Handles chkServicoGw.CheckedChanged
        RegraGwModuloVenda()
    End Sub

    ''' <summary>
    ''' The current box text is passed along with the key so the validator can judge the character
    ''' in context.
    ''' </summary>
    Private Sub txtAliquotaIpi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAliquotaIpi.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtAliquotaIpi.Text)
    End Sub

    ''' <summary>
    ''' Choosing an IPI entry reloads the IPI fields from that selection.
    ''' </summary>
    Private Sub cmbIPI_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIPI.SelectedIndexChanged
        CarregaCamposIpiSelecionado()
    End Sub

#End Region


#Region "EVENTOS PIZZA E ECOMMERCE"

    ''' <summary>
    ''' The e-commerce product code takes the same keystroke filter as the other code boxes.
    ''' </summary>
    Private Sub txtCodigoProdutoEcommerce_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoProdutoEcommerce.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' Every edit of the code triggers a size lookup, in the same way as the assembled-product code
    ''' above.
    ''' </summary>
    Private Sub txtCodigoProdutoEcommerce_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProdutoEcommerce.EditValueChanged
        ConsultaProdutoTamanho()
    End Sub

    ''' <summary>
    ''' Each pizza sector (MONTAGEM, BORDA, MASSA, ADICIONAIS) has a button and an Enter key in its
    ''' combo, both calling GravaPizzaEcommerce. Delete on the sector's grid calls ExcluiPizza. The
    ''' SetorPizzaSelecao value passed in is what tells these shared routines which sector to act
    ''' on.
    ''' </summary>
    Private Sub btnPizzaMontagem_Click(sender As Object, e As EventArgs) Handles btnPizzaMontagem.Click
        GravaPizzaEcommerce(SetorPizzaSelecao.MONTAGEM)
    End Sub

    Private Sub grdControlPizzaMontagem_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPizzaMontagem.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiPizza(SetorPizzaSelecao.MONTAGEM)
        End If
    End Sub

    Private Sub cboPizzaMontagem_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPizzaMontagem.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaPizzaEcommerce(SetorPizzaSelecao.MONTAGEM)
        End If
    End Sub

    Private Sub btnPizzaBorda_Click(sender As Object, e As EventArgs) Handles btnPizzaBorda.Click
        GravaPizzaEcommerce(SetorPizzaSelecao.BORDA)
    End Sub

    Private Sub cboPizzaBordas_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPizzaBordas.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaPizzaEcommerce(SetorPizzaSelecao.BORDA)
        End If
    End Sub

    Private Sub grdControlPizzaBorda_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPizzaBorda.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiPizza(SetorPizzaSelecao.BORDA)
        End If
    End Sub

    Private Sub btnPizzaMassa_Click(sender As Object, e As EventArgs) Handles btnPizzaMassa.Click
        GravaPizzaEcommerce(SetorPizzaSelecao.MASSA)
    End Sub

    Private Sub cboPizzaMassa_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPizzaMassa.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaPizzaEcommerce(SetorPizzaSelecao.MASSA)
        End If
    End Sub

    Private Sub grdControlPizzaMassa_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPizzaMassa.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiPizza(SetorPizzaSelecao.MASSA)
        End If
    End Sub

    Private Sub btnPizzaAdicionais_Click(sender As Object, e As EventArgs) Handles btnPizzaAdicionais.Click
        GravaPizzaEcommerce(SetorPizzaSelecao.ADICIONAIS)
    End Sub

    Private Sub cboPizzaAdicionais_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPizzaAdicionais.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaPizzaEcommerce(SetorPizzaSelecao.ADICIONAIS)
        End If
    End Sub

    Private Sub grdControlPizzaAdicionais_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPizzaAdicionais.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiPizza(SetorPizzaSelecao.ADICIONAIS)
        End If
    End Sub

    ''' <summary>
    ''' Saving a size is reachable from this button and from Enter in the title box.
    ''' </summary>
    Private Sub btnGravaTamanhoEcommerce_Click(sender As Object, e As EventArgs) Handles btnGravaTamanhoEcommerce.Click
        GravaProdutoTamanho()
    End Sub

    Private Sub grdControlTamanhos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlTamanhos.KeyDown
        If e.KeyCode = Keys.Delete Then
            ExcluiTamanhoProduto()
        End If
    End Sub

    ''' <summary>
    ''' F2 in the e-commerce code box opens the size lookup, matching F2 on the assembled-product
    ''' code.
    ''' </summary>
    Private Sub txtCodigoProdutoEcommerce_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProdutoEcommerce.KeyDown
        If e.KeyCode = Keys.F2 Then
            AbreConsultaTamanho()
        End If
    End Sub

    Private Sub txtTituloTamanhoEcommerce_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTituloTamanhoEcommerce.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaProdutoTamanho()
        End If
    End Sub

    ''' <summary>
    ''' This is a bar item, so it uses the DevExpress.XtraBars ItemClickEventArgs, not a plain
    ''' Click.
    ''' </summary>
    Private Sub btnProdutoAdicinalEcommerce_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProdutoAdicinalEcommerce.ItemClick
        ProdutoAdicionaisEcommerce()
    End Sub

#End Region

    ''' <summary>
    ''' Printing the markup is wired outside the regions but follows the same pattern of handing
    ''' straight off to a routine.
    ''' </summary>
    Private Sub btnImprimirMarkup_Click(sender As Object, e As EventArgs) Handles btnImprimirMarkup.Click
        ImprimirMarkup()
    End Sub

End Class
