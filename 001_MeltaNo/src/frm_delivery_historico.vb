''' <summary>
''' Shows the delivery order history of the customer whose code is in StrCodigoClienteDelivery, with
''' one grid for that customer's orders and another for the items of the focused order. It also lets
''' the user copy a past order into the order currently open on frm_vendas_delivery. On Load, the
''' steps run in a fixed order: header caption, grid columns, order list, then product list. The
''' product list reads the focused order row, so it must load after the orders. The pedidos field is
''' not shared state: each operation creates a new cls_delivery_pedidos, uses it once and sets the
''' field back to Nothing.
''' </summary>
Public Class frm_delivery_historico

    Private pedidos As cls_delivery_pedidos

    Public Sub NovoForm()
        Try
            ' The empty Catch ignores any failure here, so the form still opens without the
            ' company name.
            lblEmpresa.Caption = MdlLicenca.NomeFantasia
        Catch ex As Exception

        End Try
    End Sub

    Public Sub CriaEstrutura()
        Try
            ' Keeps the grid's current font family at size 10 and applies it to the headers and
            ' rows of both grids. BestFitColumns runs after the font change so column widths are
            ' measured with the new size.
            Dim fonte_nova As New Font(grdViewPedidos.Appearance.Row.Font.Name, 10)

            ' Field names bound here must match the columns returned by the loaders; numero_pedido
            ' is later read from the focused row. Formats: {0:c2} shows currency with two
            ' decimals, {0:n3} shows quantity with three.
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, True, "numero_pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", False, True, 0.0F, False, True, "Nº Ctrl", DevExpress.Data.SummaryItemType.Count)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "datahora_pedido", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", False, False, 0.0F, False, True, "Data", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewPedidos, grdControlPedidos, False, "total_produto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", False, False, 0.0F, False, True, "Total", DevExpress.Data.SummaryItemType.Sum)
            grdViewPedidos.Appearance.HeaderPanel.Font = fonte_nova
            grdViewPedidos.Appearance.Row.Font = fonte_nova
            grdViewPedidos.BestFitColumns()

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "codigo_produto", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", False, True, 0.0F, False, True, "Código", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "Descrição", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "qtd", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", False, True, True, False, "", True, False, 0.0F, False, True, "Qtd", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "obs_produto", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0.0F, False, True, "Observação", DevExpress.Data.SummaryItemType.Sum)
            grdViewProdutos.Appearance.HeaderPanel.Font = fonte_nova
            grdViewProdutos.Appearance.Row.Font = fonte_nova
            grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregaListagemPedidos()
        Try
            ' The inner Catch shows loading errors to the user. The outer Catch only logs, through
            ' GravaErroGeral, anything that escapes the inner one.
            Try
                pedidos = New cls_delivery_pedidos
                pedidos.CodigoCliente = StrCodigoClienteDelivery
                ' The customer code set on the line above decides which orders the loader returns.
                grdControlPedidos.DataSource = pedidos.CarregaListagemPedidoClienteSelecionado
                grdViewPedidos.BestFitColumns()
                pedidos = Nothing
            Catch ex As Exception
                pedidos = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub CarregaListagemProdutoPedido()
        Try
            Try
                ' Guards against an empty grid. GetFocusedDataRow can still return Nothing, so the
                ' row is checked again. If neither check passes, the product grid keeps its
                ' previous data source.
                If grdViewPedidos.RowCount > 0 Then
                    Dim dr As DataRow = grdViewPedidos.GetFocusedDataRow()

                    If Not IsNothing(dr) Then
                        pedidos = New cls_delivery_pedidos
                        pedidos.CodigoCliente = StrCodigoClienteDelivery
                        ' The focused row's order number, as text, selects which order's items are
                        ' loaded for this customer.
                        pedidos.NumeroPedido = dr("numero_pedido").ToString
                        grdControlProdutos.DataSource = pedidos.CarregaListagemProdutoPedidoSelecionado
                        grdViewProdutos.BestFitColumns()
                        pedidos = Nothing
                    End If
                End If
            Catch ex As Exception
                pedidos = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub

    Public Sub RepetirPedido()
        Try
            If grdViewPedidos.RowCount > 0 Then
                Dim dr As DataRow = grdViewPedidos.GetFocusedDataRow()

                If Not IsNothing(dr) Then
                    ' DefaultButton2 makes No the default, so pressing Enter at the prompt does
                    ' not confirm the repeat.
                    If MsgBox("Você confirma a repetição deste pedido?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Cydarel") = MsgBoxResult.Yes Then
                        Try
                            ' While the form is disabled, the KeyDown handler ignores F11 and
                            ' Escape, so a second repeat cannot start mid-operation.
                            Me.Enabled = False
                            pedidos = New cls_delivery_pedidos
                            ' The destination order and control numbers are read from labels on
                            ' the frm_vendas_delivery instance, so that form must hold the open
                            ' order. The focused historic order is the source.
                            pedidos.NumeroPedido = frm_vendas_delivery.lblnumeropedido.Caption
                            pedidos.NumeroControle = frm_vendas_delivery.lblnumerocontrole.Caption
                            pedidos.NumeroPedidoSelecionado = dr("numero_pedido").ToString
                            pedidos.RepetirPedido()
                            Me.Enabled = True
                            ' Only a successful repeat closes the history form. On an exception
                            ' the form is re-enabled and stays open.
                            VoltaTela()
                        Catch ex As Exception
                            Me.Enabled = True
                            pedidos = Nothing
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
                        End Try

                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    Private Sub frm_delivery_historico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NovoForm()
        CriaEstrutura()
        CarregaListagemPedidos()
        CarregaListagemProdutoPedido()
    End Sub

    Private Sub frm_delivery_historico_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If Not Me.Enabled Then
            Exit Sub
        End If

        ' F11 repeats the focused order; Escape closes the form.
        If e.KeyCode = Keys.F11 Then
            RepetirPedido()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub


    Private Sub grdControlPedidos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlPedidos.Click
        CarregaListagemProdutoPedido()
    End Sub

    Private Sub grdControlPedidos_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPedidos.KeyUp
        ' Handled on KeyUp, after the grid has moved focus, so the product list follows the newly
        ' focused order. The Click handler above covers mouse selection.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaListagemProdutoPedido()
        End If
    End Sub

    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnRepetir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRepetir.ItemClick
        RepetirPedido()
    End Sub

    ''' <summary>
    ''' Double-click, Enter, F11 and the toolbar button all reach RepetirPedido, so every path
    ''' passes through the same confirmation prompt.
    ''' </summary>
    Private Sub grdControlPedidos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlPedidos.DoubleClick
        RepetirPedido()
    End Sub

    Private Sub grdControlPedidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlPedidos.KeyDown
        If e.KeyCode = Keys.Enter Then
            RepetirPedido()
        End If
    End Sub
End Class
