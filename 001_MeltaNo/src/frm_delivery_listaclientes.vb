''' <summary>
''' Lists active customers whose phone equals the one typed on frm_vendas_delivery, and hands the
''' chosen customer's id back through the shared strCodigoClienteDelivery. Load sets up four grid
''' columns and then calls CarregaClientesCadastrados, which queries gw_clientes and adds each
''' customer's order and control numbers. F5, Enter, a double-click or the select button call
''' SelecionaCliente, which stores the focused row's id and closes. Escape or the return button
''' close with the id emptied, and F3 or the new-customer button open the registration dialog and
''' reload the list when it closes.
''' </summary>
Public Class frm_delivery_listaclientes
    Private Sub VoltarTela()
        Me.Enabled = True
        ' Emptying the shared id before closing tells the caller that no customer was chosen,
        ' whereas SelecionaCliente closes and keeps the id it just set.
        strCodigoClienteDelivery = ""
        Me.Close()
    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        SelecionaCliente()
    End Sub
    Private Sub CarregaClientesCadastrados()
        Try
            Dim dblLinha As New DataTable
            dblLinha.Columns.Add("Id", GetType(Double))
            dblLinha.Columns.Add("Nome", GetType(String))
            dblLinha.Columns.Add("Nº Pedido", GetType(String))
            dblLinha.Columns.Add("Nº Ctrl", GetType(String))

            Dim dbl As New DataTable

            ' Backslashes are doubled first and single quotes second, so the phone cannot end the
            ' SQL string literal early; for example a\b'c becomes a\\b''c.
            Dim strTelefone As String = frm_vendas_delivery.txttelefone.Text.Replace("\", "\\").Replace("'", "''")
            ' Deleted or deactivated customers are left out, and the rows come back sorted by
            ' first name.
            dbl = RealizaConecaoMysqlDinamicaDataTable("select id,nome,sobrenome from gw_clientes where excluido=0 and desativado=0 and telefone='" & strTelefone & "' order by nome asc", 1, 30, True)

            If dbl.Rows.Count > 0 Then
                For i As Integer = 0 To dbl.Rows.Count - 1
                    ' The name column joins nome and sobrenome with a space, and each row makes
                    ' two extra lookups keyed by that customer's id.
                    dblLinha.Rows.Add(dbl.Rows(i).Item("id"), dbl.Rows(i).Item("nome") & " " & dbl.Rows(i).Item("sobrenome"), VendasDeliveryObterNumeroPedido(CStr(dbl.Rows(i).Item("id")), ""), VendasDeliveryObterNumeroControle(CStr(dbl.Rows(i).Item("id")), ""))
                Next
            End If

            ' The table is bound even when the query found nothing, so an earlier list is replaced
            ' by an empty grid.
            grdControlClientes.DataSource = dblLinha
            grdViewClientes.BestFitColumns()
            dbl = Nothing
            ' The title counts the grid's rows, so three matches give "Total de Clientes
            ' Cadastrados 3".
            Me.Text = "Total de Clientes Cadastrados " & CStr(grdViewClientes.RowCount)
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub
    Private Sub frm_delivery_listaclientes_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled.
        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F3 Then
            NovoCliente()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltarTela()
        End If

        If e.KeyCode = Keys.F5 Then
            SelecionaCliente()
        End If
    End Sub
    Private Sub NovoCliente()
        Try
            FormularioSolicitadoPadrao = "LISTA DE CLIENTES CADASTRADOS"
            FormTecladoVirtual = "CADASTRO CLIENTES BALCAO"
            frm_cadastro_clientes.ShowDialog()
            ' Reloading after the dialog closes shows a newly registered customer if that
            ' customer's phone matches.
            CarregaClientesCadastrados()
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub
    Private Sub frm_delivery_listaclientes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True
            ' The captions given here ("Id", "Nome", "Nº Pedido", "Nº Ctrl") are the same strings
            ' as the DataTable columns built in CarregaClientesCadastrados.
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, True, "Id", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "Nome", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "Nº Pedido", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "Nº Ctrl", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            grdViewClientes.OptionsView.ShowGroupPanel = False
            grdViewClientes.BestFitColumns()
            ' A single 12-point font in the rows' current font family is shared by the header and
            ' the rows.
            Dim fnt As New Font(grdViewClientes.Appearance.Row.Font.Name, 12)
            grdViewClientes.Appearance.HeaderPanel.Font = fnt
            grdViewClientes.Appearance.Row.Font = fnt

            CarregaClientesCadastrados()
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub

    Private Sub grdControlClientes_Click(sender As System.Object, e As System.EventArgs) Handles grdControlClientes.Click

    End Sub
    Private Sub SelecionaCliente()
        Try
            ' With no rows or no focused row nothing happens and the form stays open.
            If grdViewClientes.RowCount > 0 Then
                Dim dblLinha As DataRow = grdViewClientes.GetFocusedDataRow()
                If IsNothing(dblLinha) = False Then
                    ' The DataTable column is named "Id"; the lookup with "id" still finds it
                    ' because DataRow column names match without regard to case.
                    strCodigoClienteDelivery = dblLinha("id").ToString
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub
    Private Sub grdControlClientes_DoubleClick(sender As Object, e As System.EventArgs) Handles grdControlClientes.DoubleClick
        SelecionaCliente()
    End Sub

    Private Sub grdControlClientes_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlClientes.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelecionaCliente()
        End If
    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltarTela()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            NovoCliente()
        Catch ex As Exception

        End Try
    End Sub
End Class
