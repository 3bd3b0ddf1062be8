' Wires the delivery orders form's events to routines of the same class and paints the two order
' grids. Grid clicks, arrow-key releases, Enter presses, toolbar items and two timers each pass
' control to a routine such as CarregaPedidosLista, CarregarSelecionado or GerarRota. The two
' RowCellStyle handlers recolour cells while they are painted. The first uses the row's estimate
' time, whether a courier name is filled and the time left against LimiteEntregaDelivery. The
' second marks rows whose Situação is "Pago". Most handlers catch exceptions and drop them, so a
' failing row or click leaves the default look and no message.
Partial Public Class frm_delivery_pedidos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs once for every painted cell, so every cell in a row repeats the same calculation and
    ''' gets the same colour.
    ''' </summary>
    Private Sub grdViewPedidos_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewPedidos.RowCellStyle
        Dim val As Object = grdViewPedidos.GetRowCellValue(e.RowHandle, e.Column)
        ' Any exception, for example a DBNull cell that can't be cast to Date, leaves the cell
        ' with its default look.
        Try
            If grdViewPedidos.RowCount <= 0 Then Return
            ' Negative handles are group or filter rows, which have no order data to read.
            If e.RowHandle < 0 Then Return
            Dim dtini As Date = grdViewPedidos.GetRowCellValue(e.RowHandle, "Data Pedido")
            Dim dtlimite As Date = grdViewPedidos.GetRowCellValue(e.RowHandle, "Previsão")
            Dim entregador As String = grdViewPedidos.GetRowCellValue(e.RowHandle, "Entregador")
            Dim lLimiteAcima As Double = 0
            ' Writes this row's "Tempo Entrega" into the shared configuration object, so after a
            ' repaint that value holds the last row painted, not a fixed setting.
            ConfiguracaoSistema.Geral.TempoEntregaDelivery = grdViewPedidos.GetRowCellValue(e.RowHandle, "Tempo Entrega")
            Dim Diferenca As String = CalcularDiferencaDatas(dtini, Date.Now, True, False, False, False)
            Dim segundosdesdepedido As Double = 0
            ' The result is read as "A:B" and turned into A*60+B. For example, "2:15" gives 135. A
            ' result with no colon, or an empty one, leaves the count at 0.
            If Diferenca <> "" Then
                Dim splitData As String() = Split(Diferenca, ":")
                If splitData.Length > 1 Then
                    If splitData(0) > 0 Then
                        segundosdesdepedido = CInt(splitData(0)) * 60
                    End If
                    segundosdesdepedido += CInt(splitData(1))
                Else
                    segundosdesdepedido = 0
                End If
            End If
            ' Once the estimate has passed, the row is green if a courier is set and red if not.
            If dtlimite < Date.Now Then
                If entregador <> "" Then
                    e.Appearance.BackColor = Color.DarkGreen
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                Else
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                End If
            Else
                If entregador <> "" Then
                    e.Appearance.BackColor = Color.DarkGreen
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                Else
                    ' The orange warning only applies when LimiteEntregaDelivery is above zero.
                    ' Remaining = Tempo Entrega minus elapsed. For example, Tempo 1800 and elapsed
                    ' 1500 leave 300; with a limit of 600, 300 <= 600 gives orange. With elapsed
                    ' 600, the remaining 1200 is above the limit, so the row is slate blue.
                    If ConfiguracaoSistema.Geral.LimiteEntregaDelivery > 0 Then
                        lLimiteAcima = ConfiguracaoSistema.Geral.TempoEntregaDelivery - segundosdesdepedido
                        If lLimiteAcima <= ConfiguracaoSistema.Geral.LimiteEntregaDelivery Then
                            e.Appearance.BackColor = Color.DarkOrange
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.FontStyleDelta = FontStyle.Bold
                        Else
                            e.Appearance.BackColor = Color.DarkSlateBlue
                            e.Appearance.ForeColor = Color.White
                            e.Appearance.FontStyleDelta = FontStyle.Bold
                        End If
                    Else
                        ' A limit of zero or less turns off the warning, so unassigned orders
                        ' still within their estimate always show slate blue.
                        e.Appearance.BackColor = Color.DarkSlateBlue
                        e.Appearance.ForeColor = Color.White
                        e.Appearance.FontStyleDelta = FontStyle.Bold
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Deletes only the first DadosRota row whose "Excluir" text equals the clicked editor's text.
    ''' It reads the text through late binding on sender.
    ''' </summary>
    Private Sub btnexcluir_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If grdViewRuas.RowCount > 0 Then
                For i = 0 To DadosRota.Rows.Count - 1
                    If DadosRota.Rows(i)("Excluir").ToString = sender.text Then
                        DadosRota.Rows(i).Delete()
                        Exit For
                    End If
                Next
            End If
            ' Clearing DataSource and then setting it again makes the route grid rebind, so the
            ' deleted row disappears.
            grdControlRuas.DataSource = Nothing
            grdControlRuas.DataSource = DadosRota
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Runs the setup steps in a fixed order: grid structure, map reset then map start, search
    ''' options, the order list with an empty filter, then the all-orders tab and its products. It
    ''' then selects the first tab page and puts focus in the search box.
    ''' </summary>
    Private Sub frm_delivery_pedidos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True
            Call CriaEstruturaGrid()
            Call LimpaMapa()
            Call IniciaMapa()
            Call CarregaOpcaoProcura()
            Call CarregaOpcaoProcura()
            Call CarregaPedidosLista("")
            Call CarregaInformacoesPedidosTodos()
            Call CarregaInformacoesProdutosTodos()
            XtraTabControl1.SelectedTabPage = XtraTabPage1
            txtprocura.Select()
        Catch ex As Exception
            ' Errors are logged through GravaErroGeral with the VB Err number and description, and
            ' the form stays open.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    Private Sub tmrSemConexao_Tick(sender As Object, e As EventArgs) Handles tmrSemConexao.Tick
        Try
            ' Each tick flips the label between shown and hidden while its caption is "Sem
            ' Internet", which makes it blink. Other captions leave the label as it is.
            If lblconexao.Caption = "Sem Internet" Then
                If lblconexao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                    lblconexao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Else
                    lblconexao.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                End If
            End If
        Catch ex As Exception
            ' Putting the exception message into the caption also stops the blinking, because the
            ' caption no longer matches.
            lblconexao.Caption = ex.Message
        End Try
    End Sub

    Private Sub grdControlPedidos_Click(sender As Object, e As EventArgs) Handles grdControlPedidos.Click
        Call CarregaProdutosPedido()
        Call CarregaFormasPagamentoPedido()
    End Sub
    ''' <summary>
    ''' A double-click, Enter in the grid and BarButtonItem1 all open the selected order through
    ''' CarregarSelecionado.
    ''' </summary>
    Private Sub grdControlPedidos_DoubleClick(sender As Object, e As EventArgs) Handles grdControlPedidos.DoubleClick
        Call CarregarSelecionado()
    End Sub
    Private Sub grdControlPedidos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPedidos.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CarregarSelecionado()
        End If
    End Sub
    ''' <summary>
    ''' Runs on KeyUp so the grid has already moved to the next row on KeyDown, and the detail loads
    ''' for the newly focused order.
    ''' </summary>
    Private Sub grdControlPedidos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPedidos.KeyUp
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            Call CarregaProdutosPedido()
            Call CarregaFormasPagamentoPedido()
        End If
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Call CarregaPedidosLista(txtprocura.Text)
    End Sub
    ''' <summary>
    ''' Enter in the search box runs the same search as SimpleButton1, using the typed text as the
    ''' filter.
    ''' </summary>
    Private Sub txtprocura_KeyDown(sender As Object, e As KeyEventArgs) Handles txtprocura.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call CarregaPedidosLista(txtprocura.Text)
        End If
    End Sub
    ''' <summary>
    ''' Enter in the option combo only moves focus to the search text. It does not search.
    ''' </summary>
    Private Sub cboopcao_KeyDown(sender As Object, e As KeyEventArgs) Handles cboopcao.KeyDown
        If e.KeyCode = Keys.Enter Then txtprocura.Select()
    End Sub


    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Call RecarregaMapa()
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Call GerarRota()
    End Sub

    Private Sub grdControlRota_DoubleClick(sender As Object, e As EventArgs) Handles grdControlRota.DoubleClick
        Call GravaDadosRotas()
    End Sub

    ''' <summary>
    ''' Enter on the route grid does the same as a double-click.
    ''' </summary>
    Private Sub grdControlRota_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlRota.KeyDown
        If e.KeyCode = Keys.Enter Then Call GravaDadosRotas()
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Call VoltaTela()
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Call ImprimirRota()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Call CarregarSelecionado()
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Call RecebimentoConta()
    End Sub

    Private Sub grdControlPedidosTodos_Click(sender As Object, e As EventArgs) Handles grdControlPedidosTodos.Click
        Call CarregaInformacoesProdutosTodos()
    End Sub

    Private Sub grdControlPedidosTodos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPedidosTodos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            Call CarregaInformacoesProdutosTodos()
        End If
    End Sub

    Private Sub grdViewPedidosTodos_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdViewPedidosTodos.RowCellStyle
        Try
            If grdViewPedidosTodos.RowCount <= 0 Then Return
            If e.RowHandle < 0 Then Return
            ' Only "Pago" rows are recoloured; all other rows keep the default look. A null
            ' Situação throws on ToString, and the catch swallows it.
            If grdViewPedidosTodos.GetRowCellValue(e.RowHandle, "Situação").ToString = "Pago" Then
                e.Appearance.BackColor = Color.DarkGreen
                e.Appearance.ForeColor = Color.White
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each tick refreshes the orders listing through AtualizaPedidosListagem, which causes the
    ''' rows to be painted again.
    ''' </summary>
    Private Sub tmrAtualizaPedidos_Tick(sender As Object, e As EventArgs) Handles tmrAtualizaPedidos.Tick
        Call AtualizaPedidosListagem()
    End Sub

    Private Sub btnExpedicao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpedicao.ItemClick
        Call ExpedicaoEntrega()
    End Sub
End Class
