' Event handlers for the cash reconciliation form, built on DevExpress grids. RowCellStyle
' handlers colour cells or whole rows. Filled text is white on black and empty text is dark red. A
' non-negative difference is dark green and a negative one is dark red. The "Sistema" column is
' slate blue. Clicks and Up/Down keys on the cupons, pedidos and historico grids reload their
' dependent grids. Toolbar items, buttons and Enter/Delete keys each call one form method, such as
' NovaConciliacao, ConsultaHistorico or CancelaConciliacao. A one-shot timer starts the first
' NovaConciliacao call.
Partial Public Class frm_financeiro_concilia_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Marks missing classification data on the payments grid. The checked columns are Fantasia,
    ''' Razão, both Plano Despesa, Instituição, Forma Pagamento, Espécie and both Plano Receita. A
    ''' filled cell turns white on black; an empty cell turns dark red. Convert.ToString maps
    ''' Nothing and DBNull to an empty string, so null cells also turn red. Columns not listed keep
    ''' the grid's default look.
    ''' </summary>
    Private Sub grdViewPagamentos_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewPagamentos.RowCellStyle
        Try
            Dim aView As DevExpress.XtraGrid.Views.Grid.GridView
            ' With no rows there is nothing to style, so the handler returns before reading any
            ' cell.
            If grdViewPagamentos.RowCount <= 0 Then
                Exit Sub
            End If

            ' Negative handles are DevExpress special rows, such as group rows or the new-item
            ' row. They are skipped so only data rows get coloured.
            If e.RowHandle < 0 Then
                Exit Sub
            End If

            aView = sender

            If e.Column.FieldName = "Fantasia" Then

                If Convert.ToString(e.CellValue) <> "" Then
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.Black
                Else
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If


            End If

            If e.Column.FieldName = "Razão" Then

                If Convert.ToString(e.CellValue) <> "" Then
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.Black
                Else
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If


            End If

            ' Each check sets both BackColor and ForeColor, so a white cell from an earlier render
            ' never keeps red text.
            If e.Column.FieldName = "Plano Despesa 1" Or e.Column.FieldName = "Plano Despesa 2" Then

                If Convert.ToString(e.CellValue) <> "" Then
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.Black
                Else
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If


            End If

            If e.Column.FieldName = "Instituição" Then

                If Convert.ToString(e.CellValue) <> "" Then
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.Black
                Else
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If


            End If


            If e.Column.FieldName = "Forma Pagamento" Or e.Column.FieldName = "Espécie" Then

                If Convert.ToString(e.CellValue) <> "" Then
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.Black
                Else
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If


            End If

            If e.Column.FieldName = "Plano Receita 1" Or e.Column.FieldName = "Plano Receita 2" Then

                If Convert.ToString(e.CellValue) <> "" Then
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.Black
                Else
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If


            End If


        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Colours the summary grid. "Caixa (-) Sistema" is green when the value is zero or more and
    ''' red when negative. For example, 0 is green, 15.30 is green and -0.01 is red. "Sistema" is
    ''' always slate blue, whatever its value.
    ''' </summary>
    Private Sub grdViewResumo_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewResumo.RowCellStyle
        Try
            Dim aView As DevExpress.XtraGrid.Views.Grid.GridView
            If grdViewResumo.RowCount <= 0 Then
                Exit Sub
            End If

            If e.RowHandle < 0 Then
                Exit Sub
            End If

            aView = sender

            If e.Column.FieldName = "Caixa (-) Sistema" Then
                ' The IsNumeric guard keeps the late-bound >= comparison below from failing on
                ' text or empty cells. Such cells are simply left uncoloured.
                If IsNumeric(e.CellValue) Then
                    If e.CellValue >= 0 Then
                        e.Appearance.BackColor = Color.DarkGreen
                        e.Appearance.ForeColor = Color.White
                    Else
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If

            If e.Column.FieldName = "Sistema" Then
                e.Appearance.BackColor = Color.DarkSlateBlue
                e.Appearance.ForeColor = Color.White
            End If


        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Same rules as the summary grid, with "Financeiro (-) Sistema" added under the same
    ''' zero-or-more green, negative red rule.
    ''' </summary>
    Private Sub grdViewResumoFinanceiro_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewResumoFinanceiro.RowCellStyle
        Try
            Dim aView As DevExpress.XtraGrid.Views.Grid.GridView
            If grdViewResumoFinanceiro.RowCount <= 0 Then
                Exit Sub
            End If

            If e.RowHandle < 0 Then
                Exit Sub
            End If

            aView = sender


            If e.Column.FieldName = "Caixa (-) Sistema" Then
                If IsNumeric(e.CellValue) Then
                    If e.CellValue >= 0 Then
                        e.Appearance.BackColor = Color.DarkGreen
                        e.Appearance.ForeColor = Color.White
                    Else
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If

            If e.Column.FieldName = "Financeiro (-) Sistema" Then
                If IsNumeric(e.CellValue) Then
                    If e.CellValue >= 0 Then
                        e.Appearance.BackColor = Color.DarkGreen
                        e.Appearance.ForeColor = Color.White
                    Else
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If


            If e.Column.FieldName = "Sistema" Then
                e.Appearance.BackColor = Color.DarkSlateBlue
                e.Appearance.ForeColor = Color.White
            End If


        Catch ex As Exception


        End Try
    End Sub

    Private Sub btnFinalizarConciliacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarConciliacao.ItemClick
        FinalizaConciliacao()
    End Sub

    ''' <summary>
    ''' Colours the whole cupom row dark red when its "Excluído" value is "SIM". There is no column
    ''' check, so every cell of that row gets the colour. Any other value, such as "NÃO", leaves the
    ''' row default. A value whose ToString raises is absorbed by the Catch, and that row stays
    ''' unstyled.
    ''' </summary>
    Private Sub grdViewCupons_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewCupons.RowCellStyle
        Try


            If grdViewCupons.RowCount <= 0 Then
                Exit Sub
            End If

            If e.RowHandle < 0 Then
                Exit Sub
            End If


            If grdViewCupons.GetRowCellValue(e.RowHandle, "Excluído").ToString = "SIM" Then
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
            End If



        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A click on the cupons grid refreshes both cupom detail grids. Product details load first,
    ''' then receipts.
    ''' </summary>
    Private Sub grdControlCupons_Click(sender As Object, e As EventArgs) Handles grdControlCupons.Click
        CarregaInformacoesGridProdutoCupom()
        CarregaInformacoesGridRecebimentoCupom()
    End Sub

    ''' <summary>
    ''' KeyUp runs after the grid has moved focus, so arrow-key navigation refreshes the detail
    ''' grids just as clicks do. Other navigation keys, such as PageDown or Home, do not trigger a
    ''' reload.
    ''' </summary>
    Private Sub grdControlCupons_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlCupons.KeyUp
        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then
            CarregaInformacoesGridProdutoCupom()
            CarregaInformacoesGridRecebimentoCupom()
        End If
    End Sub

    ''' <summary>
    ''' Clicking a pedido reloads the alerts grid.
    ''' </summary>
    Private Sub grdControlPedidos_Click(sender As Object, e As EventArgs) Handles grdControlPedidos.Click
        CarregaInformacoesGridAlertas()
    End Sub

    Private Sub grdControlPedidos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPedidos.KeyUp
        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then CarregaInformacoesGridAlertas()
    End Sub

    ''' <summary>
    ''' Flags pedidos rows. A row turns red when Fechamentos or Expedição is above 1 and at least
    ''' one of Transferência, Excluídos or Descontos is above 0. The string values are compared with
    ''' numbers by late binding, which converts them to Double. For example, Fechamentos "2" with
    ''' Descontos "1" gives red. Fechamentos "1" with Expedição "1" never gives red. An empty or
    ''' non-numeric value fails the conversion, is caught, and leaves the row default.
    ''' </summary>
    Private Sub grdViewPedidos_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewPedidos.RowCellStyle
        Try


            If grdViewPedidos.RowCount <= 0 Then
                Exit Sub
            End If

            If e.RowHandle < 0 Then
                Exit Sub
            End If


            If grdViewPedidos.GetRowCellValue(e.RowHandle, "Fechamentos").ToString > 1 Or grdViewPedidos.GetRowCellValue(e.RowHandle, "Expedição").ToString > 1 Then
                If grdViewPedidos.GetRowCellValue(e.RowHandle, "Transferência").ToString > 0 Or grdViewPedidos.GetRowCellValue(e.RowHandle, "Excluídos").ToString > 0 Or grdViewPedidos.GetRowCellValue(e.RowHandle, "Descontos").ToString > 0 Then
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The search button and Enter in the criterion box both call ConsultaHistorico(False). The
    ''' date-range button and Enter in the final date picker call it with True.
    ''' </summary>
    Private Sub btnProcuraConciliado_Click(sender As Object, e As EventArgs) Handles btnProcuraConciliado.Click
        ConsultaHistorico(False)
    End Sub

    ''' <summary>
    ''' Clicking or arrowing through the historico grid reloads the financial summary for the chosen
    ''' entry.
    ''' </summary>
    Private Sub grdControlHistorico_Click(sender As Object, e As EventArgs) Handles grdControlHistorico.Click
        CarregaInformacoesGridResumoFinanceiroHistorico()
    End Sub

    Private Sub grdControlHistorico_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlHistorico.KeyUp
        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then CarregaInformacoesGridResumoFinanceiroHistorico()
    End Sub

    ''' <summary>
    ''' Applies the summary-grid rules to the historico summary. Both difference columns are green
    ''' at zero or more and red below zero, and "Sistema" is slate blue.
    ''' </summary>
    Private Sub grdViewHistoricoResumo_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewHistoricoResumo.RowCellStyle
        Try
            Dim aView As DevExpress.XtraGrid.Views.Grid.GridView
            If grdViewHistoricoResumo.RowCount <= 0 Then
                Exit Sub
            End If

            If e.RowHandle < 0 Then
                Exit Sub
            End If

            ' Values that fail IsNumeric below, such as empty cells, are left uncoloured.
            aView = sender

            If e.Column.FieldName = "Caixa (-) Sistema" Then
                If IsNumeric(e.CellValue) Then
                    If e.CellValue >= 0 Then
                        e.Appearance.BackColor = Color.DarkGreen
                        e.Appearance.ForeColor = Color.White
                    Else
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If

            If e.Column.FieldName = "Financeiro (-) Sistema" Then
                If IsNumeric(e.CellValue) Then
                    If e.CellValue >= 0 Then
                        e.Appearance.BackColor = Color.DarkGreen
                        e.Appearance.ForeColor = Color.White
                    Else
                        e.Appearance.BackColor = Color.DarkRed
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If


            If e.Column.FieldName = "Sistema" Then
                e.Appearance.BackColor = Color.DarkSlateBlue
                e.Appearance.ForeColor = Color.White
            End If


        Catch ex As Exception


        End Try
    End Sub

    Private Sub txtCriterioProcuraConciliado_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterioProcuraConciliado.KeyDown
        If e.KeyCode = Keys.Enter Then ConsultaHistorico(False)
    End Sub

    ''' <summary>
    ''' Delete on a historico row starts CancelaConciliacao. No other key in this handler does
    ''' anything.
    ''' </summary>
    Private Sub grdControlHistorico_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlHistorico.KeyDown
        If e.KeyCode = Keys.Delete Then
            CancelaConciliacao()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enter in the option combo moves focus to the criterion box. The user can then type a
    ''' criterion and press Enter again to run the search.
    ''' </summary>
    Private Sub cmbOpcaoConciliado_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOpcaoConciliado.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCriterioProcuraConciliado.Focus()
        End If
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovaConciliacao(False)
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnImprimirConciliacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirConciliacao.ItemClick
        ImprimirConciliacao()
    End Sub

    ''' <summary>
    ''' A fechamentos row turns fully dark red when its "Ocorrência" text is not empty. Rows with an
    ''' empty value keep the default look.
    ''' </summary>
    Private Sub grdViewFechamentos_RowCellStyl(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewFechamentos.RowCellStyle
        Try
            Dim aView As DevExpress.XtraGrid.Views.Grid.GridView

            If grdViewFechamentos.RowCount <= 0 Then
                Exit Sub
            End If

            If e.RowHandle < 0 Then
                Exit Sub
            End If

            aView = sender


            If grdViewFechamentos.GetRowCellValue(e.RowHandle, "Ocorrência").ToString <> "" Then
                e.Appearance.BackColor = Color.DarkRed
                e.Appearance.ForeColor = Color.White
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The timer is disabled before NovaConciliacao runs, so the load happens once. Otherwise it
    ''' would repeat on every tick.
    ''' </summary>
    Private Sub tmrCarregaFechamentos_Tick(sender As Object, e As EventArgs) Handles tmrCarregaFechamentos.Tick
        Me.tmrCarregaFechamentos.Enabled = False
        NovaConciliacao(False)
    End Sub

    ''' <summary>
    ''' Toolbar action that adds a payment method.
    ''' </summary>
    Private Sub btnIncluirPagamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIncluirPagamento.ItemClick
        IncluirFormaPagamento()
    End Sub

    ''' <summary>
    ''' Delete on the payments grid calls ExcluirPagamento. Other keys are ignored.
    ''' </summary>
    Private Sub grdControlPagamentos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPagamentos.KeyDown
        If e.KeyCode = Keys.Delete Then ExcluirPagamento()
    End Sub

    Private Sub dtpFinalHistorico_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpFinalHistorico.KeyDown
        If e.KeyCode = Keys.Enter Then ConsultaHistorico(True)
    End Sub

    Private Sub btnProcuraHistorico_Click(sender As Object, e As EventArgs) Handles btnProcuraHistorico.Click
        ConsultaHistorico(True)
    End Sub

    ''' <summary>
    ''' Enter on a fechamentos row calls CarregaInformacoesLancamentoCaixa(True).
    ''' </summary>
    Private Sub grdControlFechamentos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlFechamentos.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaInformacoesLancamentoCaixa(True)
        End If
    End Sub

    Private Sub grdControlLancamento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlLancamento.KeyDown

    End Sub

    ''' <summary>
    ''' Toolbar action that calls ExcluirTodosRecebimento.
    ''' </summary>
    Private Sub btnExcluirTodosRecebimentos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirTodosRecebimentos.ItemClick
        ExcluirTodosRecebimento()
    End Sub

    ''' <summary>
    ''' Toolbar action that calls IncluirRecebimentoDetalhado.
    ''' </summary>
    Private Sub btnRecebimentoDetalhado_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRecebimentoDetalhado.ItemClick
        IncluirRecebimentoDetalhado()
    End Sub

    ''' <summary>
    ''' The two hide buttons each call their own method, OcultaPagamento or OcultaResumo. They are
    ''' independent and can be used in either order.
    ''' </summary>
    Private Sub btnOcultaPagamentos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultaPagamentos.ItemClick
        OcultaPagamento()
    End Sub

    Private Sub btnOcultaResumo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOcultaResumo.ItemClick
        OcultaResumo()
    End Sub

End Class
