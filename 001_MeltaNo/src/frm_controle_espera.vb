' Parks the counter sale open in frm_vendas_balcao as a held order, or brings a held order back
' into it, using flags on its rows in gw_balcao_temp. On load the form picks a mode: with items in
' the sale grid it only lets the user type an identification and park the sale (GravaEspera); with
' an empty sale grid it only lets the user pick from the list of held orders (GravaPedidoEspera).
' CarregaDadosEspera fills that list, and CarregaProdutos shows the items of the focused held
' order and is rerun whenever focus moves. Both write paths disable the form and show prgbarra
' while the database call runs, and VoltaTela re-enables and closes the form.
Imports MySql.Data.MySqlClient

Public Class frm_controle_espera

   
    ''' <summary>
    ''' Re-enables the form before closing, because both write paths disable it while they run and
    ''' then leave through this method.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()


    End Sub
    ''' <summary>
    ''' Does nothing while the form is disabled, so keys pressed during a database call cannot start
    ''' a second write. Escape closes the form, F5 parks the current sale and F9 retrieves the
    ''' focused held order; each action checks its own button before doing anything.
    ''' </summary>
    Private Sub frm_controle_espera_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            Call VoltaTela()
        End If
        If e.KeyCode = Keys.F5 Then
            Call GravaEspera()
        End If
        If e.KeyCode = Keys.F9 Then
            Call GravaPedidoEspera()

        End If
    End Sub

    Private Sub frm_controle_espera_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Enabled = True
            Me.txtidentificacao.Text = ""
            ' Marks which screen the embedded virtual keyboard is serving.
            FormTecladoVirtual = "CONTROLE ESPERA"

            ' The keyboard form is hosted inside pnteclado as a child control, which is why
            ' TopLevel must be false before it is added.
            Dim frm As New frm_teclado_completo
            frm.TopLevel = False
            pnteclado.Controls.Clear()
            pnteclado.Controls.Add(frm)
            frm.Show()
            ' Columns are created before the data is bound, and the held-order list is loaded
            ' before CarregaProdutos, which reads the focused row of that list.
            call CriaColunaEspera()
            call CarregaDadosEspera()

            call CriaColunaProdutos()
            CarregaProdutos()

            ' Everything is enabled first and then the mode check below turns off the controls
            ' that do not apply.
            Me.pnteclado.Enabled=true
            Me.btngravarespera.Enabled=true
            Me.btngravaesperamenu.Enabled=true
            Me.txtidentificacao.Enabled=true
            Me.btnselecionarespera.Enabled=true

            Me.grdControlEspera.Enabled=true

            Me.grdControlProdutos.Enabled=True


            ' An empty sale grid means retrieve mode: parking controls are off and focus goes to
            ' the held-order list, but only when it has rows. Otherwise the form is in park mode,
            ' with selection and both grids disabled and the cursor in the identification box.
            If frm_vendas_balcao.GridView1.RowCount<=0 Then
                Me.pnteclado.Enabled=false
                Me.btngravarespera.Enabled=false
                Me.btngravaesperamenu.Enabled=false
                Me.txtidentificacao.Enabled=false
                If grdViewEspera. RowCount>0 Then
                    grdViewEspera.Focus()

                End If

            Else
                Me.btnselecionarespera.Enabled=false
                Me.grdControlEspera.Enabled=false
                Me.grdControlProdutos.Enabled=false
                Me.txtidentificacao.Select()
            End If
        Catch ex as exception
             call gravaerrogeral(err.Number, err.Description,ex)
        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds the held-order list as a new DataTable every time, so the grid never keeps stale
    ''' rows.
    ''' </summary>
    Private Sub CarregaDadosEspera()
        Try

            grdControlEspera.DataSource = Nothing
            Dim dt As New DataTable
            Dim dtespera As New DataTable
            dtespera.Columns.Add("Nº Pedido", GetType(Double))
            dtespera.Columns.Add("Operador", GetType(String))
            dtespera.Columns.Add("Data", GetType(String))
            dtespera.Columns.Add("Valor", GetType(Double))
            dtespera.Columns.Add("Identificação", GetType(String))

            ' One row per held order, with all its item totals added up. Only rows with excluido=1
            ' and espera=1 for this store count, which is exactly what GravaEspera writes, and the
            ' newest order number comes first.
            dt = RealizaConecaoMysqlDinamicaDataTable("select espera_nome,numero_pedido,nome_operador,datahora,sum(total) as total from gw_balcao_temp where excluido=1 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and espera=1 group by numero_pedido order by numero_pedido desc", 1, 30, True)
            If dt.Rows.Count > 0 Then

                ' Only the first row's summed total is tested; if it is null, no rows are copied
                ' and the list stays empty.
                If Not IsDBNull(dt.Rows(0).Item("total")) Then
                    For i = 0 To dt.Rows.Count - 1
                        dtespera.Rows.Add(dt.Rows(i).Item("numero_pedido"), dt.Rows(i).Item("nome_operador"), dt.Rows(i).Item("datahora"), dt.Rows(i).Item("total"), dt.Rows(i).Item("espera_nome"))

                    Next

                End If

            End If

            grdControlEspera.DataSource = dtespera
            grdViewEspera.OptionsView.RowAutoHeight = True
            Me.grdViewEspera.OptionsView.ShowFooter = True
            Me.grdViewEspera.OptionsView.ShowGroupPanel = false

            ' Header and rows get the same font family as the current row font at size 10.
            Dim ftnovoespera As Font = New Font(Me.grdViewEspera. Appearance.Row.Font.Name, 10)
            grdViewEspera. Appearance.HeaderPanel.Font = ftnovoespera
            grdViewEspera. Appearance.Row.Font = ftnovoespera
            grdViewEspera. BestFitColumns()

        Catch ex as exception
             call gravaerrogeral(err.Number, err.Description,ex)
        End Try
    End Sub
    ''' <summary>
    ''' The captions passed here are the same strings used as column names in the table built by
    ''' CarregaDadosEspera.
    ''' </summary>
    Private Sub CriaColunaEspera()
        try
            call CriaColunaGridGeral(grdViewEspera, grdControlEspera, true, "Nº Pedido", DevExpress.Utils.FormatType.Numeric, False, TRUE, "", False, False, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             call CriaColunaGridGeral(grdViewEspera, grdControlEspera, False, "Operador", DevExpress.Utils.FormatType.None, False, TRUE, "", False, False, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             call CriaColunaGridGeral(grdViewEspera, grdControlEspera, False, "Data", DevExpress.Utils.FormatType.DateTime, False, TRUE, "", False, False, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             call CriaColunaGridGeral(grdViewEspera, grdControlEspera, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, TRUE, "{0:c2}", True, False, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             call CriaColunaGridGeral(grdViewEspera, grdControlEspera, False, "Identificação", DevExpress.Utils.FormatType.None, False, TRUE, "", False, TRUE, TRUE, True, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)

          
        Catch ex as exception
             call gravaerrogeral(err.Number, err.Description,ex)
        End Try
    End Sub

    ''' <summary>
    ''' Public so it can be called from outside, yet it only acts in park mode, when
    ''' btngravaesperamenu was left enabled on load and the sale grid still has items.
    ''' </summary>
    Public Sub GravaEspera()
        Try
            If Me.btngravaesperamenu.Enabled = False Then
            Exit Sub
            End If
            If frm_vendas_balcao.GridView1.RowCount <= 0 Then

            Exit Sub
            End If

            ' The identification is cleaned before the empty check, so a value of blanks is
            ' rejected. For example " mesa 5 " is stored as "MESA 5", and accented letters are
            ' replaced by RemoveAcentos.
            Me.txtidentificacao.Text = UCase(Trim(RemoveAcentos(Me.txtidentificacao.Text)))
            If Me.txtidentificacao.Text = "" Then
                MsgBox("Necessário informar a identificação,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Me.txtidentificacao.Select()
                Exit Sub
            End If
            Me.Enabled = False
            prgbarra.Visible = True
            ' Lets the disabled form and the progress bar repaint before the blocking database
            ' call.
            My.Application.DoEvents()


            ' Parks the open sale: only rows still active (excluido=0) for this store and the
            ' order number shown on the sale form are flagged as held and given the
            ' identification. The retrieve queries look for these same flags.
            Call RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set excluido=1,espera=1,espera_nome='" & MySqlHelper.EscapeString(Me.txtidentificacao.Text) & "' where excluido=0 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and numero_pedido='" & MySqlHelper.EscapeString(frm_vendas_balcao.lblnumeropedido.Caption) & "'", 1, 30, True)
            ' Once its rows are parked, the sale form is reset to a new sale before this form
            ' closes.
            Call frm_vendas_balcao.NovaVenda(True, False)
            Me.Enabled = True

            VoltaTela()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    Private Sub btngravarespera_Click(sender As Object, e As System.EventArgs) Handles btngravarespera.Click
      call GravaEspera()

    End Sub

    ''' <summary>
    ''' Same pattern as CriaColunaEspera; the captions match the column names in the table built by
    ''' CarregaProdutos.
    ''' </summary>
    Private Sub CriaColunaProdutos()
        try

             call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "Código", DevExpress.Utils.FormatType.Numeric, False, TRUE, "", False, True, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Descrição", DevExpress.Utils.FormatType.None, False,  TRUE, "", False, True, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False,  TRUE, "{0:n3}", False, True, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Und", DevExpress.Utils.FormatType.None, False, TRUE, "", False, True, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Total", DevExpress.Utils.FormatType.Numeric, False,  TRUE, "{0:c2}", True, True, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Data", DevExpress.Utils.FormatType.DateTime, False, TRUE, "", False, True, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             call CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "Operador", DevExpress.Utils.FormatType.None, False,  TRUE, "", False, True, TRUE, False, "", true,FALSE, 0, False, TRUE, "", DevExpress.Data.SummaryItemType.Sum)
             grdViewProdutos.OptionsView.ShowGroupPanel = False

         Catch ex As Exception
             Call GravaErroGeral(Err.Number, Err.Description, ex)

         End Try
    End Sub

    ''' <summary>
    ''' Shows the items of the held order under focus. With no held orders or no focused row it
    ''' returns early and leaves the product grid as it was.
    ''' </summary>
    Private Sub CarregaProdutos()
        Try

            If Me.grdViewEspera.RowCount <= 0 Then

                Exit Sub
            End If
            Dim row As DataRow = Me.grdViewEspera.GetFocusedDataRow()
            If IsNothing(row) Then
                Exit Sub
            End If
            Dim dtproduto As New DataTable
            Dim dt As New DataTable
            dtproduto.Columns.Add("Código", GetType(Double))
            dtproduto.Columns.Add("Descrição", GetType(String))
            dtproduto.Columns.Add("Qtd", GetType(Double))
            dtproduto.Columns.Add("Und", GetType(String))
            dtproduto.Columns.Add("Total", GetType(Double))
            dtproduto.Columns.Add("Data", GetType(String))
            dtproduto.Columns.Add("Operador", GetType(String))
           
            ' The order number is read from the grid row as text; a "Nº Pedido" of 1234 is sent as
            ' '1234'.
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=1 and espera=1 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and numero_pedido='" & MySqlHelper.EscapeString(row.Item("Nº Pedido").ToString) & "'", 1, 30, True)
            If dt.Rows.Count > 0 Then

                For i = 0 To dt.Rows.Count - 1
                    ' Maps each stored item onto the display columns in the order they were added
                    ' above.
                    dtproduto.Rows.Add(dt.Rows(i).Item("codigo_produto"), dt.Rows(i).Item("descricao_produto"), dt.Rows(i).Item("qtd"), dt.Rows(i).Item("unidade"), dt.Rows(i).Item("total"), dt.Rows(i).Item("datahora"), dt.Rows(i).Item("nome_operador"))
                Next
            End If
            ' The grid is cleared before the new table is bound, so every call replaces the
            ' previous order's items.
            grdControlProdutos.DataSource = Nothing
            grdControlProdutos.DataSource = dtproduto
            grdViewProdutos.OptionsView.ShowGroupPanel = False
            Me.grdViewProdutos.OptionsView.ShowFooter = True
            Me.grdViewProdutos.OptionsView.ColumnAutoWidth = false
            grdViewProdutos.BestFitColumns()

        Catch ex as exception
             call gravaerrogeral(err.Number, err.Description,ex)
        End Try
    End Sub

    

    ''' <summary>
    ''' Clicking the list reloads the items for the row that is now focused.
    ''' </summary>
    Private Sub grdControlEspera_Click(sender As Object, e As System.EventArgs) Handles grdControlEspera.Click
        call CarregaProdutos()
    End Sub

    Private Sub grdControlEspera_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlEspera.KeyDown
        If e.KeyCode = Keys.Enter Then

            call GravaPedidoEspera()
        End If

    End Sub

    ''' <summary>
    ''' Only acts in retrieve mode, since btnselecionarespera is disabled on load when the sale grid
    ''' has items.
    ''' </summary>
    Private Sub GravaPedidoEspera()
        Try
            If Me.btnselecionarespera.Enabled = False Then
            Exit Sub
            End If
            If Me.grdViewEspera.RowCount <= 0 Then

            Exit Sub
            End If
            Dim dt As New DataTable
            Dim row As DataRow = Me.grdViewEspera.GetFocusedDataRow()
            If IsNothing(row) Then
                Exit Sub
            End If
            Me.Enabled = false
            Me.prgbarra.Visible=true
            My.Application.doevents()
            ' Reads the order again with the held flags, so an order that is no longer held is not
            ' restored from a stale list.
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_balcao_temp where excluido=1 and espera=1 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and numero_pedido='" & MySqlHelper.EscapeString(row.Item("Nº Pedido").ToString) & "'", 1, 30, True)
            If dt.Rows.Count > 0 Then

                ' Reverses what GravaEspera wrote, making the rows active again and clearing the
                ' identification.
                call RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set excluido=0,espera=0,espera_nome='' where excluido=1 and espera=1 and idloja='" & MySqlHelper.EscapeString(Idloja) & "' and numero_pedido='" & MySqlHelper.EscapeString(row.Item("Nº Pedido").ToString) & "'", 1, 30, True)
                ' The sale form's order number is set before CarregaProdutosVendidos runs and the
                ' sale module is set to "BALCAO". The form is left disabled because VoltaTela
                ' re-enables and closes it.
                frm_vendas_balcao.lblnumeropedido.caption=row.Item("Nº Pedido").ToString
                ModuloVendaGeral = "BALCAO"
                frm_vendas_balcao.CarregaProdutosVendidos()
                VoltaTela()

            else

                ' When the order is not found, the form is re-enabled and the progress bar hidden
                ' before the message, so the user can pick again.
                Me.prgbarra.Visible=false
                 Me.Enabled = True

                MsgBox("Não foi possível selecionar o pedido em espera,operação cancelada!", MsgBoxStyle.Critical, "Gw")

            End If
        Catch ex as exception
             ' Restores the form on error before the error is logged, so it stays usable.
             Me.prgbarra.Visible=false
             Me.Enabled = True
             call gravaerrogeral(err.Number, err.Description,ex)
        End Try

    End Sub

    Private Sub btnselecionarespera_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnselecionarespera.ItemClick
        call GravaPedidoEspera()
    End Sub

    Private Sub btngravaesperamenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btngravaesperamenu.ItemClick
                    call GravaEspera()

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        call VoltaTela()

    End Sub

    Private Sub txtidentificacao_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtidentificacao.EditValueChanged

    End Sub

    ''' <summary>
    ''' Enter in the identification box parks the sale, the same as F5 or the buttons.
    ''' </summary>
    Private Sub txtidentificacao_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtidentificacao.KeyDown
        if e.KeyCode=Keys.Enter then
            Call GravaEspera()
        End If
    End Sub

    ''' <summary>
    ''' Handled on key up, after the grid has already moved focus, so CarregaProdutos reads the row
    ''' just reached with the arrow key.
    ''' </summary>
    Private Sub grdControlEspera_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlEspera.KeyUp
        If e.KeyCode = Keys.Up Or  e.KeyCode = Keys.Down Then
            call CarregaProdutos()
        End If

    End Sub
End Class
