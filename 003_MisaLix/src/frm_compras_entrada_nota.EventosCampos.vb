' Connects the purchase-entry form's controls to its routines; the handlers keep no state of their
' own and only pick which routine to call. In most data-entry fields, Enter becomes a Tab so the
' operator can move through the form with Enter alone. In the sale-unit and plan fields, Enter
' saves the item once the four classification fields are filled. Edits to item price, quantity,
' surcharge or discount recompute the item value, and edits to note-level amounts recompute the
' note total. Grid events load, delete or open the selected row. F3, F5 and Escape start a new
' entry, finalize the note or go back.
Imports MySql.Data.MySqlClient

Imports DevExpress.XtraGrid

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Imports NReco.PdfGenerator

Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json

Partial Public Class frm_compras_entrada_nota
    Inherits DevExpress.XtraEditors.XtraForm

#Region "KEY_DOWN_CAMPOS"

    Private Sub cmbUndCompra_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbUndCompra.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            ' SendKeys queues a Tab keystroke, so focus moves to the next control in tab order
            ' just as if the operator had pressed Tab.
            SendKeys.Send("{TAB}")

        End If
    End Sub

    Private Sub txtQtd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtQtd.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            SendKeys.Send("{TAB}")

        End If
    End Sub

    Private Sub txtFator_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtFator.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            SendKeys.Send("{TAB}")

        End If
    End Sub

    Private Sub cmbUndVenda_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbUndVenda.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            ' Or evaluates all four Text reads. If any of group, subgroup, plan 1 or plan 2 is
            ' empty, Enter only moves on so the operator can fill it. When all four are filled,
            ' the item is saved right away. Plan 3 and plan 4 are not checked.
            If txtGrupo.Text = "" Or txtSubGrupo.Text = "" Or txtPlano1.Text = "" Or txtPlano2.Text = "" Then

                SendKeys.Send("{TAB}")

            Else

                GravaItem(False)

            End If

        End If
    End Sub

    Private Sub txtSubGrupo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSubGrupo.KeyDown, chkEstoque.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            SendKeys.Send("{TAB}")

        End If
    End Sub

    ''' <summary>
    ''' Shared by plan 2, 3 and 4. It applies the same four-field test as the sale-unit combo, so
    ''' Enter in plan 3 or plan 4 can save the item while those two fields are still empty.
    ''' </summary>
    Private Sub txtPlano2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPlano2.KeyDown, txtPlano3.KeyDown, txtPlano4.KeyDown


        If (e.KeyCode = Keys.Enter) Then

            If txtGrupo.Text = "" Or txtSubGrupo.Text = "" Or txtPlano1.Text = "" Or txtPlano2.Text = "" Then

                SendKeys.Send("{TAB}")

            Else

                GravaItem(False)

            End If

        End If
    End Sub

    ''' <summary>
    ''' In any supplier field, Enter skips the rest of the tab order and jumps straight to the
    ''' product code field, where item entry starts.
    ''' </summary>
    Private Sub txtFantasiaFornecedor_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtFantasiaFornecedor.KeyDown, _
                    txtPlanoConta1Fornecedor.KeyDown, _
                    txtPlanoConta2Fornecedor.KeyDown, _
                    txtPlanoConta3Fornecedor.KeyDown, _
                    txtPlanoConta4Fornecedor.KeyDown, _
                    txtRazaoFornecedor.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            txtCodigoProduto.Select()

        End If

    End Sub

    Private Sub btnGravaItem_Click(sender As Object, e As EventArgs) Handles btnGravaItem.Click

        ' Uses the same argument as the keyboard save paths, so the button and Enter store the
        ' item the same way.
        GravaItem(False)

    End Sub

    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged

        ' Runs on every edit. Numeric text such as "123" skips the lookup, while text such as
        ' "12A" triggers it. IsNumeric("") is False, so clearing the field also triggers the
        ' lookup.
        If Not IsNumeric(txtCodigoProduto.Text) Then

            ConsultaProduto()

        End If

    End Sub

    Private Sub txtAcrescimo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtAcrescimo.KeyDown, txtNumeroDupliacata.KeyDown, txtDescontoProduto.KeyDown, dtpVencimento.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            SendKeys.Send("{TAB}")


        End If
    End Sub

    Private Sub txtValorUnitario_EditValueChanged(sender As Object, e As EventArgs) Handles txtValorUnitario.EditValueChanged, txtQtd.EditValueChanged, txtAcrescimo.EditValueChanged, txtDescontoProduto.EditValueChanged

        ' One handler for four fields, so changing any of price, quantity, surcharge or discount
        ' immediately recomputes the item value.
        CalculaValorProduto()

    End Sub

    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click

        ' A click loads whichever row the grid has focused, so the edit fields follow the grid
        ' selection.
        CarregaDadosGridSelecionado()

    End Sub

    Private Sub grdControlProdutos_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlProdutos.KeyDown

        ' Delete in the grid does the same as the toolbar delete-product button.
        If e.KeyCode = Keys.Delete Then

            ExcluirProduto()

        End If

    End Sub

    Private Sub grdControlProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyUp

        ' KeyUp is used rather than KeyDown because by then the grid has already moved its focus.
        ' The reload therefore picks up the new row, not the one being left.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then

            CarregaDadosGridSelecionado()

        End If

    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick

        NovoForm()

    End Sub

    Private Sub btnExcluiProduto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluiProduto.ItemClick

        ExcluirProduto()

    End Sub

    Private Sub btnExcluirNfe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirNfe.ItemClick

        ExcluirNfe()

    End Sub

    Private Sub txtNumeroPedido_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroPedido.KeyDown

        If e.KeyCode = Keys.Enter Then

            ' Enter in the order-number field loads that order into the form.
            CarregaPedidoGerado()

        End If

    End Sub

    Private Sub txtValorDupliacata_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtValorDupliacata.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            ' Enter in the installment value saves the installment, the same as the save button.
            GravaDuplicata()

        End If
    End Sub

    Private Sub grdControlDupliacata_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlDupliacata.KeyDown

        If e.KeyCode = Keys.Delete Then

            ' Delete in the installment grid removes the focused installment.
            ExcluiDupliacata()

        End If
    End Sub

    Private Sub btnGravarDuplicata_Click(sender As Object, e As EventArgs) Handles btnGravarDuplicata.Click

        GravaDuplicata()

    End Sub

#End Region

    Private Sub btnFinalizarNfe_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarNfe.ItemClick

        FinalizarNfe()

    End Sub

    Private Sub txtValorDupliacata_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorDupliacata.KeyPress

        ' Replaces the typed character with whatever ValidaValorMonetarioDigitacao returns for it,
        ' given the text typed so far. CChar keeps only the first character of that result.
        e.KeyChar = CChar(ValidaValorMonetarioDigitacao(e, txtValorDupliacata.Text))

    End Sub

    Private Sub btnImportarXml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportarXml.ItemClick

        AbreArquivoXml()

    End Sub


    Private Sub txtValorSt_EditValueChanged(sender As Object, e As EventArgs) Handles txtValorAcrescimo.EditValueChanged, txtValorDesconto.EditValueChanged, txtValorFrete.EditValueChanged, txtValorIPI.EditValueChanged, txtValorSeguro.EditValueChanged, txtValorSt.EditValueChanged

        ' Any note-level amount (surcharge, discount, freight, IPI, insurance or ST) triggers a
        ' recalculation of the note total.
        CalculaTotalNfe()

    End Sub

    Private Sub txtValorSt_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtValorAcrescimo.KeyDown, txtValorFrete.KeyDown, txtValorSeguro.KeyDown, txtValorSt.KeyDown, txtValorDesconto.KeyDown, txtValorIPI.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            SendKeys.Send("{TAB}")


        End If


    End Sub


    Private Sub XtraTabControl2_Click(sender As Object, e As EventArgs) Handles XtraTabControl2.Click

        Try

            ' Refreshes the installment group caption with the current note value whenever the tab
            ' control is clicked. The empty Catch means a failure here never interrupts the click.
            LayoutControlGroup6.Text = "Duplicatas nota fiscal Valor da Nota Fiscal (R$ " + txtValorNfe.Text + " )"

        Catch ex As Exception

        End Try

    End Sub

#Region "CARREGA_LISTAS"

    Private Sub grdViewProdutos_RowCellStyl(sender As Object, e As RowCellStyleEventArgs) Handles grdViewProdutos.RowCellStyle

        Try

            ' Negative row handles are not data rows in a DevExpress grid, so only real rows are
            ' styled.
            If (e.RowHandle >= 0) Then

                Dim View As GridView = DirectCast(sender, GridView)

                ' The four columns checked in this handler are the same four fields the Enter
                ' handlers require before saving. Rows still missing any of them show those cells
                ' in red with white text.
                If (e.Column.FieldName = "Grupo") Then

                    If e.CellValue = "" Then

                        e.Appearance.BackColor = Color.PaleVioletRed
                        e.Appearance.ForeColor = Color.White

                    Else

                        ' The else branch sets white and black explicitly, so a cell that was red
                        ' earlier goes back to normal once its value is filled.
                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Black

                    End If

                End If

                If (e.Column.FieldName = "SubGrupo") Then

                    If e.CellValue = "" Then

                        e.Appearance.BackColor = Color.PaleVioletRed
                        e.Appearance.ForeColor = Color.White

                    Else

                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Black

                    End If

                End If

                If (e.Column.FieldName = "Plano1") Then

                    If e.CellValue = "" Then

                        e.Appearance.BackColor = Color.PaleVioletRed
                        e.Appearance.ForeColor = Color.White

                    Else

                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Black

                    End If

                End If

                If (e.Column.FieldName = "Plano2") Then

                    If e.CellValue = "" Then

                        e.Appearance.BackColor = Color.PaleVioletRed
                        e.Appearance.ForeColor = Color.White

                    Else

                        e.Appearance.BackColor = Color.White
                        e.Appearance.ForeColor = Color.Black

                    End If

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

    Private Sub grdControlNfPendente_DoubleClick(sender As Object, e As EventArgs) Handles grdControlNfPendente.DoubleClick


        ' Double-click or Enter on a pending note loads it for entry.
        CarregaNfePendenteLancamento()

    End Sub

    Private Sub grdControlNfPendente_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlNfPendente.KeyDown


        If e.KeyCode = Keys.Enter Then

            CarregaNfePendenteLancamento()

        End If

    End Sub

    Private Sub grdControlPedidosPendentes_Click(sender As Object, e As EventArgs) Handles grdControlPedidosPendentes.Click


        ' A click or an arrow-key release on a pending order refreshes the product list for the
        ' focused order. KeyUp is used so the grid has already moved before the list is reloaded.
        CarregaListaPedidosPendentesProduto()

    End Sub

    Private Sub grdControlPedidosPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPedidosPendentes.KeyUp

        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then

            CarregaListaPedidosPendentesProduto()

        End If

    End Sub

    Private Sub grdControlPedidosPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlPedidosPendentes.DoubleClick


        ' Double-click or Enter loads the focused pending order into the form.
        CarregaPedidoSelecionadoLista()

    End Sub

    Private Sub grdControlPedidosPendentes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlPedidosPendentes.KeyDown

        If e.KeyCode = Keys.Enter Then

            CarregaPedidoSelecionadoLista()

        End If

    End Sub

    Private Sub frm_compras_entrada_nota_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' These are separate If blocks, but each event carries one key code, so at most one action
        ' runs per key press.
        If e.KeyCode = Keys.F3 Then

            NovoForm()

        End If

        If e.KeyCode = Keys.F5 Then

            FinalizarNfe()

        End If

        If e.KeyCode = Keys.Escape Then

            VoltarTela()

        End If

    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick

        VoltarTela()

    End Sub

    Private Sub cmbEmpresas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEmpresas.SelectedIndexChanged

        ' Changing the selected company reloads the stock-sector selection, since the valid
        ' sectors depend on the company.
        SelecionaSetorEstoque(False)

    End Sub


End Class
