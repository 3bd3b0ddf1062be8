' Runs a modal screen where the operator picks add-on items ("complementos") for the product just
' entered on a counter, table/card or delivery sale, and then commits them to that sale. On load
' it reads the product code and order number from the active sales form. It finds the id of the
' newest sale line for this store and register, stores it in the shared IdProdutoMontagem, and
' fills three grids: subgroups for the product, products of the focused subgroup, and the items
' already staged. Items are staged in gw_montagem_pre under that id by GravaItem and removed by
' ExcluiLancados. GravaComplemento then moves every staged item into the sale through
' VendasIncluiProduto, links each new line to the master line, marks the master line, clears the
' staging rows and closes the form.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.Utils
Public Class frm_complemento
    ''' <summary>
    ''' Code of the product being complemented, copied from the sales form on load; CarregaSubGrupos
    ''' uses it to list its subgroups.
    ''' </summary>
    Dim StrCodigoProduto As String = ""
    ''' <summary>
    ''' Order number from the sales form; GravaComplemento passes it to VendasIncluiProduto and uses
    ''' it to find the sale line just added.
    ''' </summary>
    Dim StrNumeroPedido As String = ""
    ''' <summary>
    ''' Group, subgroup and print location of the product now in txtcodigo. ConsultaProduto fills
    ''' them (or clears them when nothing is found), and GravaItem writes them into the staging row.
    ''' </summary>
    Dim StrGrupo As String = ""
    Dim StrSubGrupo As String = ""
    Dim StrLocalImpresso As String = ""
    ''' <summary>
    ''' Created, used and released inside ConsultaProduto only when a delivery price table is
    ''' configured.
    ''' </summary>
    Dim tabelaPreco As cls_tabela_preco
    ''' <summary>
    ''' Leaves the screen. While the shared AuteracaoCombo flag is True it commits through
    ''' GravaComplemento instead. GravaComplemento sets the flag to False before calling back here,
    ''' so the second pass closes the form rather than looping.
    ''' </summary>
    Private Sub VoltaTela()
        If AuteracaoCombo = True Then
            ' existe itens a gravar
            GravaComplemento()
        Else
            ' pode fechar o complemento
            Me.Enabled = True
            Me.Close()
        End If
   
    End Sub
    ''' <summary>
    ''' Form-level shortcuts: numpad * opens observations, F9 opens the product search, F5 commits
    ''' the complement and Escape leaves. All keys are ignored while the form is disabled.
    ''' </summary>
    Private Sub frm_complemento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.Multiply Then
            AbreObservacao()
        End If
        If e.KeyCode = Keys.F9 Then
            ProcurarProduto()
        End If
        If e.KeyCode = Keys.F5 Then
            GravaComplemento()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    ''' <summary>
    ''' Order matters on load: the sales form is read first, then subgroups, then products of the
    ''' focused subgroup, then the master id, and only then the staged list, which is filtered by
    ''' that id.
    ''' </summary>
    Private Sub frm_complemento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception here is logged through GravaErroGeral and the form stays open with
        ' whatever was loaded so far.
        Try
            Me.Enabled = True
            StrCodigoProduto = ""
            StrNumeroPedido = ""
            StrGrupo = ""
            StrSubGrupo = ""
            StrLocalImpresso = ""


            ' carrega o teclado virtual
            FormTecladoVirtual = "COMPLEMENTO CODIGO"
            ' The shared FormTecladoVirtual is set to COMPLEMENTO CODIGO before the embedded
            ' keyboard form is created. The focus handlers later switch it between COMPLEMENTO
            ' CODIGO and COMPLEMENTO QTD.
            Dim frm As New frm_mini_teclado_geral
            ' A Form must have TopLevel set to False before WinForms accepts it as a child of the
            ' panel.
            frm.TopLevel = False
            Me.panteclado.Controls.Clear()
            Me.panteclado.Controls.Add(frm)
            frm.Show()

            ' pergunta se é balcao ou cartao
            Select Case ModuloVendaGeral
                ' CARTAO, MESA and BALCAO all read from the counter sales form, while DELIVERY
                ' reads from the delivery form. Any other mode leaves the code and order number
                ' empty, so no subgroups are found.
                Case "CARTAO", "MESA", "BALCAO"
                    StrCodigoProduto = frm_vendas_balcao.txtcodigo.Text
                    StrNumeroPedido = frm_vendas_balcao.lblnumeropedido.Caption
                    Me.txtqtd.Text = frm_vendas_balcao.txtqtd.Text

                Case "DELIVERY"
                    StrCodigoProduto = frm_vendas_delivery.txtcodigo.Text
                    StrNumeroPedido = frm_vendas_delivery.lblnumeropedido.Caption
                    Me.txtqtd.Text = frm_vendas_delivery.txtqtd.Text

            End Select

            ' Columns are configured before data is bound, and the custom-draw handler is attached
            ' after the first load.
            CriaColunaSubGrupo()
            CarregaSubGrupos()
            AddHandler Me.lytViewSubGrupos.CustomDrawCardFieldValue, AddressOf lytViewSubGrupos_CustomDrawCardFieldValue


            CriaColunaProdutos()
            CarregaDadosProduto()
            AddHandler Me.lytViewProdutos.CustomDrawCardFieldValue, AddressOf lytViewProdutos_CustomDrawCardFieldValue
            CarregaDadosProduto()

            ' obter o id produto da montagem
            ObterIdProdutoMontagem()
            ' CarregaLancamento filters by IdProdutoMontagem, so it must run after
            ' ObterIdProdutoMontagem has set that shared value.
            CriaColunaLancado()
            CarregaLancamento()
            ' The code and quantity boxes start empty. The quantity copied from the sales form
            ' above is cleared here, and GravaItem falls back to 1 when the box is blank.
            Me.txtcodigo.Text = ""
            Me.txtqtd.Text = ""
            Me.txtcodigo.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing; otherwise MySqlHelper.EscapeString backslash-escapes
    ''' quotes and similar characters so the value can sit inside a single-quoted SQL literal. For
    ''' example, O'Neil becomes O\'Neil.
    ''' </summary>
    Private Function EscapaTextoSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Removes the staged row with this product code under the current master id and redraws the
    ''' list. The parameter shadows the field of the same name. A non-numeric code, such as an empty
    ''' cell, does nothing.
    ''' </summary>
    Private Sub ExcluiLancados(ByVal StrCodigoProduto As String)
        Try
            If IsNumeric(StrCodigoProduto) = False Then
                Exit Sub
            End If
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_montagem_pre where codigo_montagem='" & EscapaTextoSql(StrCodigoProduto) & "' and id_master='" & IdProdutoMontagem & "'", 1, 30, True)
            CarregaLancamento()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The sender is the button editor inside the Excluir cell. Its late-bound text is that cell's
    ''' value, which CarregaLancamento fills with the product code. Exceptions are swallowed.
    ''' </summary>
    Private Sub btnExcluirLandados_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ExcluiLancados(sender.text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds the staged-items grid. Each field name must match a column name in the DataTable
    ''' built by CarregaLancamento, or the column shows no data.
    ''' </summary>
    Private Sub CriaColunaLancado()
        Try
            Dim GridView As DevExpress.XtraGrid.Views.Base.ColumnView = grdControlListaVendidos.MainView
            GridView.Columns.Clear()

            Dim colunateste01 As DevExpress.XtraGrid.Columns.GridColumn
            Dim colunateste02 As DevExpress.XtraGrid.Columns.GridColumn
            Dim colunateste05 As DevExpress.XtraGrid.Columns.GridColumn
            Dim colunateste03 As DevExpress.XtraGrid.Columns.GridColumn
            Dim colunateste04 As DevExpress.XtraGrid.Columns.GridColumn
            Dim colunateste06 As DevExpress.XtraGrid.Columns.GridColumn
            Dim colunateste07 As DevExpress.XtraGrid.Columns.GridColumn

            ' Setting VisibleIndex to the current column count places each new column after the
            ' ones before it. The visible order becomes Excluir, Descrição, Qtd, Unitário, Total,
            ' Obs, with id hidden.
            colunateste01 = GridView.Columns.AddField("Excluir")
            colunateste01.VisibleIndex = grdViewListaVendidos.Columns.Count
            colunateste01.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            colunateste01.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            colunateste01.OptionsColumn.AllowMove = False
            colunateste01.Width = 80
            ' The Excluir column shows a button-only editor with typing disabled; clicking it
            ' calls ExcluiLancados with the cell's product code.
            Dim btnExcluir As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
            btnExcluir.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right
            btnExcluir.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor


            AddHandler btnExcluir.ButtonClick, AddressOf btnExcluirLandados_ButtonClick
            colunateste01.ColumnEdit = btnExcluir

            colunateste02 = GridView.Columns.AddField("Descrição")
            colunateste02.VisibleIndex = grdViewListaVendidos.Columns.Count
            colunateste02.DisplayFormat.FormatType.ToString()
            colunateste02.OptionsColumn.AllowEdit = False
            colunateste02.OptionsFilter.AllowFilter = False
            colunateste02.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            colunateste02.OptionsColumn.AllowMove = False
            colunateste02.Width = 250


            colunateste03 = GridView.Columns.AddField("Qtd")
            colunateste03.VisibleIndex = grdViewListaVendidos.Columns.Count
            colunateste03.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunateste03.OptionsColumn.AllowEdit = False
            colunateste03.OptionsFilter.AllowFilter = False
            colunateste03.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            colunateste03.OptionsColumn.AllowMove = False
            colunateste03.Width = 100

            ' {0:c2} shows a currency value with two decimals in the current culture, so 3.5
            ' displays as the culture's money format of 3.50.
            colunateste04 = GridView.Columns.AddField("Unitário")
            colunateste04.VisibleIndex = grdViewListaVendidos.Columns.Count
            colunateste04.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunateste04.OptionsColumn.AllowEdit = False
            colunateste04.OptionsFilter.AllowFilter = False
            colunateste04.DisplayFormat.FormatString = "{0:c2}"
            colunateste04.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            colunateste04.OptionsColumn.AllowMove = False
            colunateste04.Width = 120

            colunateste05 = GridView.Columns.AddField("Total")
            colunateste05.VisibleIndex = grdViewListaVendidos.Columns.Count
            colunateste05.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunateste05.OptionsColumn.AllowEdit = False
            colunateste05.OptionsFilter.AllowFilter = False
            colunateste05.DisplayFormat.FormatString = "{0:c2}"
            colunateste05.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            colunateste05.OptionsColumn.AllowMove = False
            colunateste05.Width = 120

            colunateste05.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            ' The Total column also gets a footer sum, which ShowFooter below makes visible. The
            ' group summary is added once per call, so this method is meant to run once per load.
            colunateste05.SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, "{0:c2}")

            'Create grouped column summary
            Dim summary1 As New DevExpress.XtraGrid.GridGroupSummaryItem()

            'Indicate the summary's owner column
            summary1.FieldName = "Total"

            'Specify the summary type 
            summary1.SummaryType = DevExpress.Data.SummaryItemType.Sum

            'Specify the summary display format
            summary1.DisplayFormat = "{0:c2}"

            'Specify the column displaying summary values
            summary1.ShowInGroupColumnFooter = colunateste05

            'Add the summary to the summary list
            Me.grdViewListaVendidos.GroupSummary.Add(summary1)

            colunateste06 = GridView.Columns.AddField("Obs")
            colunateste06.VisibleIndex = grdViewListaVendidos.Columns.Count
            colunateste06.DisplayFormat.FormatType.ToString()
            colunateste06.OptionsColumn.AllowEdit = False
            colunateste06.OptionsFilter.AllowFilter = False
            colunateste06.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            colunateste06.OptionsColumn.AllowMove = False
            colunateste06.Width = 500

            colunateste07 = GridView.Columns.AddField("id")
            colunateste07.VisibleIndex = grdViewListaVendidos.Columns.Count
            colunateste07.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunateste07.OptionsColumn.AllowEdit = False
            colunateste07.OptionsFilter.AllowFilter = False
            colunateste07.Width = 0
            colunateste07.Visible = False
            colunateste07.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            colunateste07.OptionsColumn.AllowMove = False


            ' CRIANDO FONTE PERSONALIZADA
            Dim auxFont1 As New Font(grdViewListaVendidos.Appearance.Row.Font.Name, 14)
            ' Both fonts use the row font's face at size 14. The second assignment to the Row font
            ' replaces the first with the same face and size.
            grdViewListaVendidos.Appearance.HeaderPanel.Font = auxFont1
            grdViewListaVendidos.Appearance.Row.Font = auxFont1


            Dim auxFont2 As New Font(grdViewListaVendidos.Appearance.Row.Font.Name, 14)

            grdViewListaVendidos.Appearance.FooterPanel.Font = auxFont2
            grdViewListaVendidos.Appearance.Row.Font = auxFont2
            grdViewListaVendidos.OptionsView.ColumnAutoWidth = False
            grdViewListaVendidos.OptionsView.ShowFooter = True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the newest non-deleted line (highest id) for this store and register from the table of
    ''' the current sale mode. That line is treated as the product the complements belong to.
    ''' </summary>
    Private Sub ObterIdProdutoMontagem()
        Try

            Dim dt As New DataTable

            ' If the mode matches no case, dt stays the empty table created above, so the zero-row
            ' branch below runs.
            Select Case ModuloVendaGeral
                Case "BALCAO"
                    dt = RealizaConecaoMysqlDinamicaDataTable("select id from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1", 1, 30, True)
                Case "CARTAO", "MESA"
                    dt = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1", 1, 30, True)
                Case "DELIVERY"
                    dt = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1", 1, 30, True)
            End Select

            ' On success the id goes into the shared IdProdutoMontagem, which every staging query
            ' and the final commit use. When no line is found, the operator is told and VoltaTela
            ' is called.
            If dt.Rows.Count > 0 Then
                ' achei o produto em vendas balcao ou mesa ou delivery
                IdProdutoMontagem = dt.Rows(0).Item("id")
            Else
                ' nao achei mas algo deu errado pois o complemento está sendo chamado e não existe produto associado
                dt = Nothing
                MsgBox("Não foi possível selecionar o produto de complemento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                VoltaTela()
                Exit Sub
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws every product card field as bold white text on black with alpha 80 out of 255, so the
    ''' card background shows through.
    ''' </summary>
    Private Sub lytViewProdutos_CustomDrawCardFieldValue(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        Try
            Dim View As DevExpress.XtraGrid.Views.Layout.LayoutView = TryCast(sender, DevExpress.XtraGrid.Views.Layout.LayoutView)
            e.Appearance.ForeColor = Color.White
            e.Appearance.BackColor = Color.FromArgb(80, 0, 0, 0)
            e.Appearance.FontStyleDelta = FontStyle.Bold
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lists the products of the focused subgroup. It does nothing when the subgroup grid is empty
    ''' or has no focused data row, so the previous product list stays.
    ''' </summary>
    Private Sub CarregaDadosProduto()
        Try
            If Me.lytViewSubGrupos.RowCount > 0 Then
                Dim drv As DataRow = Me.lytViewSubGrupos.GetFocusedDataRow()
                If Not IsNothing(drv) Then
                    Me.grdControlProdutos.DataSource = Nothing

                    Dim dt As New DataTable
                    dt.Columns.Add("Produtos", GetType(String))
                    dt.Columns.Add("Codigo", GetType(String))

                    ' The table created above is replaced by the query result, so the field names
                    ' come from the aliases Codigo and Produtos. Only products of this store that
                    ' are not deleted and not flagged nao_visualizar are listed.
                    dt = RealizaConecaoMysqlDinamicaDataTable("select codigo as Codigo,descricao as Produtos from gw_produto where excluido=0 and nao_visualizar=0 and idloja='" & Idloja & "' and subgrupo='" & EscapaTextoSql(drv("SubGrupo").ToString()) & "'", 1, 30, True)
                    Me.grdControlProdutos.DataSource = dt
                    lytViewProdutos.OptionsView.ShowCardCaption = False
                    lytViewProdutos.OptionsView.ShowCardFieldBorders = False
                    ' Cards are laid out in multiple rows with scrollbars hidden; paging is done
                    ' only through the up/down buttons below.
                    lytViewProdutos.OptionsView.ViewMode = LayoutViewMode.MultiRow
                    lytViewProdutos.OptionsView.ShowHeaderPanel = False
                    lytViewProdutos.HideCustomizationForm()

                    Me.lytViewProdutos.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
                    Me.lytViewProdutos.CardMinSize = New Size(108, 60)
                    Me.lytViewProdutos.Appearance.CardCaption.BackColor = Color.Black
                    Me.lytViewProdutos.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the product cards read-only and non-focusable and gives each field a memo editor so
    ''' long descriptions wrap. The Codigo field is hidden but stays in the data for the click
    ''' handler.
    ''' </summary>
    Private Sub CriaColunaProdutos()
        Try
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In Me.lytViewProdutos.Columns
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = False
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                col.OptionsFilter.AllowFilter = False
                Dim rep As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
                col.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                ' Each column of a layout view is a LayoutViewColumn, so the cast is what exposes
                ' the card field's size constraints (minimum 90×40).
                Dim col1 As DevExpress.XtraGrid.Columns.LayoutViewColumn = CType(col, DevExpress.XtraGrid.Columns.LayoutViewColumn)
                Dim ConfLayout1 As LayoutViewField = col1.LayoutViewField
                ConfLayout1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                ConfLayout1.MinSize = New Size(90, 40)
                If col.FieldName = "Codigo" Then col.Visible = False
            Next

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same drawing as the product cards: bold white text on semi-transparent black.
    ''' </summary>
    Private Sub lytViewSubGrupos_CustomDrawCardFieldValue(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        Try
            Dim View As DevExpress.XtraGrid.Views.Layout.LayoutView = TryCast(sender, DevExpress.XtraGrid.Views.Layout.LayoutView)
            e.Appearance.ForeColor = Color.White
            e.Appearance.BackColor = Color.FromArgb(80, 0, 0, 0)
            e.Appearance.FontStyleDelta = FontStyle.Bold
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lists each distinct subgroup configured for the product in gw_montagem_produto, grouped so
    ''' each name appears once and sorted A to Z. With no rows the grid is empty and
    ''' CarregaDadosProduto loads no products.
    ''' </summary>
    Private Sub CarregaSubGrupos()
        Try
            Dim dt As New DataTable
            dt.Columns.Add("SubGrupo", GetType(String))
            Me.grdControlSubGrupo.DataSource = Nothing
            dt = RealizaConecaoMysqlDinamicaDataTable("select subgrupo as SubGrupo from gw_montagem_produto where excluido=0 and idloja='" & Idloja & "' and codigo_produto='" & EscapaTextoSql(StrCodigoProduto) & "' group by subgrupo order by subgrupo asc ", 1, 30, True)
            Me.grdControlSubGrupo.DataSource = dt
            lytViewSubGrupos.OptionsView.ShowCardCaption = False
            lytViewSubGrupos.OptionsView.ShowCardFieldBorders = False
            lytViewSubGrupos.OptionsView.ViewMode = LayoutViewMode.MultiRow
            lytViewSubGrupos.OptionsView.ShowHeaderPanel = False
            lytViewSubGrupos.HideCustomizationForm()
            Me.lytViewSubGrupos.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            Me.lytViewSubGrupos.CardMinSize = New Size(108, 60)
            Me.lytViewSubGrupos.Appearance.CardCaption.BackColor = Color.Black
            Me.lytViewSubGrupos.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same card setup as the product grid, but the field hidden here is Opcional.
    ''' </summary>
    Private Sub CriaColunaSubGrupo()
        Try
            For Each col As DevExpress.XtraGrid.Columns.GridColumn In Me.lytViewSubGrupos.Columns
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = False
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                col.OptionsFilter.AllowFilter = False
                Dim rep As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
                col.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                Dim col1 As DevExpress.XtraGrid.Columns.LayoutViewColumn = CType(col, DevExpress.XtraGrid.Columns.LayoutViewColumn)
                Dim ConfLayout1 As LayoutViewField = col1.LayoutViewField
                ConfLayout1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                ConfLayout1.MinSize = New Size(90, 40)
                If col.FieldName = "Opcional" Then col.Visible = False
            Next

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a subgroup card reloads the product cards for whichever subgroup is now focused.
    ''' </summary>
    Private Sub grdControlSubGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlSubGrupo.Click
        CarregaDadosProduto()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so every press of a paging button moves one
    ''' page.
    ''' </summary>
    Private Sub btnacimacategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnacimacategoria.CheckedChanged
        Try
            Me.lytViewSubGrupos.MovePrevPage()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnabaixocategoria_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnabaixocategoria.CheckedChanged
        Me.lytViewSubGrupos.MoveNextPage()
    End Sub

    Private Sub btncimaprodutos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncimaprodutos.CheckedChanged
        Me.lytViewProdutos.MovePrevPage()
    End Sub

    Private Sub btnbaixoprodutos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbaixoprodutos.CheckedChanged
        Me.lytViewProdutos.MoveNextPage()
    End Sub


    ''' <summary>
    ''' Looks up the typed code and fills the description, unit and price labels plus the group
    ''' fields used by GravaItem. A non-numeric code or an unknown product clears all of them, and
    ''' GravaItem then refuses to stage the item because the description is empty.
    ''' </summary>
    Private Sub ConsultaProduto()
        Try

            If IsNumeric(Me.txtcodigo.Text) = True Then


                Dim dt As New DataTable
                Dim vlr1 As Double = 0

                dt = RealizaConecaoMysqlDinamicaDataTable("select descricao,und_venda,valor_venda,grupo,subgrupo,impressao,codigo from gw_produto where excluido=0 and idloja='" & Idloja & "' and codigo='" & EscapaTextoSql(Me.txtcodigo.Text) & "'", 1, 30, True)
                If dt.Rows.Count > 0 Then
                    Me.lbldescricao.Text = dt.Rows(0).Item("descricao")
                    Me.lblunidade.Text = dt.Rows(0).Item("und_venda")

                    vlr1 = dt.Rows(0).Item("valor_venda")

                    ' For delivery sales the catalogue price is replaced by the price-table value,
                    ' but only when the table option is on, the table number is above 0 and the
                    ' table name is not empty.
                    If ModuloVendaGeral = "DELIVERY" Then
                        If ConfiguracaoSistema.Geral.TabelaPrecoDelivery = True And ConfiguracaoSistema.Vendas.DeliveryNumeroTabela > 0 And ConfiguracaoSistema.Vendas.DeliveryNomeTabela <> "" Then
                            Try

                                tabelaPreco = New cls_tabela_preco

                                tabelaPreco.IdLojaCadadastro = Idloja
                                tabelaPreco.Titulo = ConfiguracaoSistema.Vendas.DeliveryNomeTabela
                                tabelaPreco.NumeroTabela = ConfiguracaoSistema.Vendas.DeliveryNumeroTabela

                                vlr1 = tabelaPreco.CalculaValorUnitario(dt.Rows(0).Item("codigo"))

                                tabelaPreco = Nothing
                            Catch ex As Exception
                                tabelaPreco = Nothing
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                                Exit Sub

                            End Try
                        End If
                    End If


                    ' The price is shown in Brazilian currency format; GravaItem later reads the
                    ' unit price back from this label.
                    Me.lblvalor.Text = FormataMoedaBrasil2CasasDecimais(vlr1)
                    StrGrupo = dt.Rows(0).Item("grupo")
                    StrSubGrupo = dt.Rows(0).Item("subgrupo")
                    StrLocalImpresso = dt.Rows(0).Item("impressao")
                    dt = Nothing
                Else
                    Me.lbldescricao.Text = ""
                    Me.lblunidade.Text = ""
                    Me.lblvalor.Text = ""
                    StrGrupo = ""
                    StrSubGrupo = ""
                    StrLocalImpresso = ""
                End If
            Else
                Me.lbldescricao.Text = ""
                Me.lblunidade.Text = ""
                Me.lblvalor.Text = ""
                StrGrupo = ""
                StrSubGrupo = ""
                StrLocalImpresso = ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a product card puts its code into txtcodigo. That fires txtcodigo_TextChanged,
    ''' which runs ConsultaProduto and fills the labels before GravaItem stages the item, so these
    ''' two steps must stay in this order.
    ''' </summary>
    Private Sub grdControlProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlProdutos.Click
        Try
            If Me.lytViewProdutos.RowCount > 0 Then
                Dim drv As DataRow = Me.lytViewProdutos.GetFocusedDataRow()
                If Not IsNothing(drv) Then

                    Me.txtcodigo.Text = drv.Item("Codigo").ToString()
                    GravaItem()

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtcodigo_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        If IsNumeric(Me.txtcodigo.Text) = False Then
            Me.txtcodigo.Text = ""
        End If
        ConsultaProduto()

    End Sub

    Private Sub txtcodigo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        FormTecladoVirtual = "COMPLEMENTO CODIGO"
    End Sub

    Private Sub txtcodigo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Me.txtqtd.Select()
        End If

    End Sub

    Private Sub txtcodigo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)


    End Sub


    ''' <summary>
    ''' Any non-numeric quantity text is cleared at once, so GravaItem only ever sees a number or an
    ''' empty box.
    ''' </summary>
    Private Sub txtqtd_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtqtd.EditValueChanged
        If IsNumeric(Me.txtqtd.Text) = False Then
            Me.txtqtd.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Validates the typed product and quantity, then stages the item under the current master id.
    ''' A blank quantity becomes 1, while zero or a negative quantity is rejected.
    ''' </summary>
    Public Sub GravaItem()
        Try

            ' valida codigo
            If IsNumeric(Me.txtcodigo.Text) = False Then
                MsgBox("Necessário informar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Me.txtcodigo.Select()
                Exit Sub
            End If

            ' An empty description means ConsultaProduto found no product for the code.
            If Me.lbldescricao.Text = "" Then
                MsgBox("Necessário informar o produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Me.txtcodigo.Select()
                Exit Sub
            End If

            If IsNumeric(Me.txtqtd.Text) = False Then
                Me.txtqtd.Text = "1"

            End If

            If CDbl(Me.txtqtd.Text) <= 0 Then
                MsgBox("Quantidade inválida!", MsgBoxStyle.Critical, "Gw")
                Me.txtqtd.Select()
                Exit Sub
            End If

            '  valida fracionado
            Dim StrPartesTotal As String = FormataMoedaBrasil4CasasDecimais(Me.txtqtd.Text)
            ' Expects the four-decimal text to use a comma before the decimals; any nonzero digit
            ' after it counts as a fraction. For example, 1.5 gives 1,5000, so the part 5000 is
            ' above 0 and the unit must accept fractions; 2 gives 2,0000 and passes.
            Dim parts() As String = Split(StrPartesTotal, ",")
            If parts(1) > 0 Then
                ' valida produto fracionado
                If ProdutoEFracionado(Me.lblunidade.Text) = False Then
                    MsgBox("Este produto não aceita fração,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Me.txtcodigo.Select()
                    Exit Sub
                End If
            End If


            Dim dt As New DataTable

            ' Total is quantity times unit price. For example, a quantity of 2 at 3.50 gives 7.00.
            Dim vlr1 As Double = Me.lblvalor.Text
            Dim qtd1 As Double = Me.txtqtd.Text
            Dim vlrtotal As Double = qtd1 * vlr1


            ' Only one staged row is kept per product code under a master. When the code is
            ' already staged, only its observation is replaced and the quantity and price stay as
            ' first recorded.
            dt = RealizaConecaoMysqlDinamicaDataTable("select codigo_montagem from gw_montagem_pre where excluido=0 and codigo_montagem='" & EscapaTextoSql(Me.txtcodigo.Text) & "' and id_master='" & IdProdutoMontagem & "'", 1, 30, True)
            If dt.Rows.Count > 0 Then
                RealizaConecaoMysqlDinamicaDataTable("update gw_montagem_pre set obs='" & EscapaTextoSql(StrObsProdutoLancamento) & "' where excluido=0 and codigo_montagem='" & EscapaTextoSql(Me.txtcodigo.Text) & "' and id_master='" & IdProdutoMontagem & "'", 1, 30, True)
            Else
                ' New rows record the store, register, timestamp, operator, master id, product
                ' data, the pending observation and the print location, so the commit step can
                ' resend them to the sale.
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_montagem_pre (idloja,numero_caixa,datahora,codigo_operador,nome_operador,id_master,codigo_montagem,obs,descricao,unitario,qtd,total,und,grupo,subgrupo,local) values ('" & Idloja & "','" & _
                          NumeroCaixa & "','" & ObterDataHoraPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & EscapaTextoSql(NomeUsuarioAbertura) & "','" & IdProdutoMontagem & "','" & EscapaTextoSql(Me.txtcodigo.Text) & "','" & EscapaTextoSql(StrObsProdutoLancamento) & "','" & EscapaTextoSql(Me.lbldescricao.Text) & "','" & FormataMoedaMysql(Me.lblvalor.Text) & "','" & _
                          FormataMoedaMysql(Me.txtqtd.Text) & "','" & FormataMoedaMysql(vlrtotal) & "','" & EscapaTextoSql(Me.lblunidade.Text) & "','" & EscapaTextoSql(StrGrupo) & "','" & EscapaTextoSql(StrSubGrupo) & "','" & EscapaTextoSql(StrLocalImpresso) & "')", 1, 30, True)

            End If

            ' Clearing the pending observation makes it apply to this one item only.
            Me.txtcodigo.Text = ""
            StrObsProdutoLancamento = ""

            CarregaLancamento()
            Me.txtcodigo.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the staged list from gw_montagem_pre for the current master, newest first. The
    ''' Excluir column holds the product code used by delete, and the hidden id column holds the row
    ''' id used by observations.
    ''' </summary>
    Private Sub CarregaLancamento()
        Try
            Dim tabelalistadebebidas As New DataTable
            Dim dt As New DataTable

            tabelalistadebebidas.Columns.Add("Excluir", GetType(String))
            tabelalistadebebidas.Columns.Add("Descrição", GetType(String))
            tabelalistadebebidas.Columns.Add("Unitário", GetType(Double))
            tabelalistadebebidas.Columns.Add("Qtd", GetType(Double))
            tabelalistadebebidas.Columns.Add("Total", GetType(Double))
            tabelalistadebebidas.Columns.Add("Obs", GetType(String))
            tabelalistadebebidas.Columns.Add("id", GetType(Double))

            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_montagem_pre where excluido=0 and id_master='" & IdProdutoMontagem & "' order by id desc", 1, 30, True)
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    tabelalistadebebidas.Rows.Add(dt.Rows(i).Item("codigo_montagem"), dt.Rows(i).Item("descricao"), dt.Rows(i).Item("unitario"), dt.Rows(i).Item("qtd"), dt.Rows(i).Item("total"), dt.Rows(i).Item("obs"), dt.Rows(i).Item("id"))
                Next
            End If
            ' DataSource is cleared before assigning the new table so the grid rebinds to it.
            grdControlListaVendidos.DataSource = Nothing
            grdControlListaVendidos.DataSource = tabelalistadebebidas
            grdViewListaVendidos.OptionsView.ShowGroupPanel = False

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub txtqtd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtqtd.GotFocus
        FormTecladoVirtual = "COMPLEMENTO QTD"
    End Sub

    ''' <summary>
    ''' Enter in the quantity box stages the item directly.
    ''' </summary>
    Private Sub txtqtd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtqtd.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaItem()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Each keystroke is replaced by the character ValidaValorMonetarioDigitacao returns for it,
    ''' given the current text.
    ''' </summary>
    Private Sub txtqtd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtqtd.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, Me.txtqtd.Text)
        Exit Sub
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        GravaItem()
    End Sub

    Private Sub grdControlListaVendidos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlListaVendidos.Click

    End Sub

    ''' <summary>
    ''' The Delete key removes the focused staged item by the product code held in its Excluir cell.
    ''' </summary>
    Private Sub grdControlListaVendidos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlListaVendidos.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                If grdViewListaVendidos.RowCount > 0 Then
                    Dim drv As DataRow = Me.grdViewListaVendidos.GetFocusedDataRow()
                    If Not IsNothing(drv) Then
                        ExcluiLancados(drv.Item("Excluir").ToString())
                    End If
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        VoltaTela()

    End Sub

    ''' <summary>
    ''' Opens the observation dialog. When a numeric code is typed, no row id is targeted and
    ''' StrObsProdutoLancamento is left for the next GravaItem call. Otherwise the focused staged
    ''' row's id is targeted.
    ''' </summary>
    Private Sub AbreObservacao()
        Try
            StrObsProdutoLancamento = ""
            IdCodigoObservacao = ""
            ' tenta lancar observação de algum produto selecionado
            If IsNumeric(Me.txtcodigo.Text) = True Then
                ' operador digitou o codigo do produto enao posso lancar observacao para o mesmo assim...
                IdCodigoObservacao = ""
            Else
                ' DataRowCount counts data rows only; when it is 0 the target id stays empty.
                If grdViewListaVendidos.DataRowCount > 0 Then
                    Dim drv As DataRow = Me.grdViewListaVendidos.GetFocusedDataRow()
                    IdCodigoObservacao = drv.Item("id").ToString()
                End If
            End If

            ' lancar observacao do item de fato selecionado
            FormularioSolicitadoPadrao = "MONTAGEM COMPLEMENTO"
            ' The shared values tell the dialog which screen asked for it. The list is reloaded
            ' after the modal dialog closes so any observation change shows.
            FormTecladoVirtual = "MONTAGEM COMPLEMENTO"
            frm_observacao.ShowDialog()
            CarregaLancamento()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        AbreObservacao()
    End Sub

    Private Sub ProcurarProduto()
        Try
            CarregaFormProcura("PRODUTO COMPLEMENTO")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        ProcurarProduto()

    End Sub

    ''' <summary>
    ''' Commits the staged items and ends the screen. StrNumeroControloe stays 0 except for
    ''' delivery, where it comes from the delivery form's control number.
    ''' </summary>
    Private Sub GravaComplemento()
        Try

            Dim dt1 As New DataTable
            Dim StrNumeroControloe As String = "0"

            'preciso obter o codgio de controle q gera o item sequencia
            Dim dt As New DataTable
            If ModuloVendaGeral = "DELIVERY" Then
                StrNumeroControloe = frm_vendas_delivery.lblnumerocontrole.Caption
            End If
            ' Each staged row becomes a sale line. Its observation is put into the shared
            ' StrObsProdutoLancamento while VendasIncluiProduto runs and is cleared after each
            ' row.
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_montagem_pre where excluido=0 and id_master='" & IdProdutoMontagem & "'", 1, 30, True)
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    StrObsProdutoLancamento = dt.Rows(i).Item("obs")
                    ' venda
                    If VendasIncluiProduto(dt.Rows(i).Item("codigo_montagem"), dt.Rows(i).Item("qtd"), dt.Rows(i).Item("total"), StrNumeroPedido, "0", ModuloVendaGeral, "0", "0", "0", StrNumeroControloe) = False Then
                        ' On the first failed insert the loop stops. AuteracaoCombo is cleared
                        ' first so VoltaTela closes the form instead of calling back into this
                        ' method. Rows already added stay in the sale, and the staging rows are
                        ' not deleted.
                        MsgBox("Ocorreu um erro na gravação do complemento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        StrObsProdutoLancamento = ""
                        AuteracaoCombo = False
                        VoltaTela()
                        Exit Sub
                    End If

                    ' The sale line just added is taken to be the newest line of this order in the
                    ' mode's table. It gets the master id so it is tied to its parent product; the
                    ' delivery table names that column idmaster.
                    Select Case ModuloVendaGeral
                        Case "BALCAO"
                            ' agora selecionar o id do produto adicionado
                            dt1 = RealizaConecaoMysqlDinamicaDataTable("select id from gw_balcao_temp where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaTextoSql(StrNumeroPedido) & "' order by id desc limit 0,1", 1, 30, True)

                            If dt1.Rows.Count > 0 Then
                                ' atualizar o id do produto e colocando o id da montagem master
                                RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set id_master='" & IdProdutoMontagem & "' where id='" & dt1.Rows(0).Item("id") & "'", 1, 30, True)
                            Else
                                MsgBox("Erro ao selecionar o id produto!", MsgBoxStyle.Critical, "Gw")
                            End If


                        Case "MESA", "CARTAO"
                            dt1 = RealizaConecaoMysqlDinamicaDataTable("select id from gw_mov_mesas where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaTextoSql(StrNumeroPedido) & "' order by id desc limit 0,1", 1, 30, True)
                            If dt1.Rows.Count > 0 Then
                                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set id_master='" & IdProdutoMontagem & "' where id='" & dt1.Rows(0).Item("id") & "'", 1, 30, True)
                            Else
                                MsgBox("Erro ao selecionar o id produto!", MsgBoxStyle.Critical, "Gw")
                            End If

                        Case "DELIVERY"
                            dt1 = RealizaConecaoMysqlDinamicaDataTable("select id from gw_pedidodelivery_local where excluido=0 and idloja='" & Idloja & "' and numero_pedido='" & EscapaTextoSql(StrNumeroPedido) & "' order by id desc limit 0,1", 1, 30, True)
                            If dt1.Rows.Count > 0 Then
                                RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set idmaster='" & IdProdutoMontagem & "' where id='" & dt1.Rows(0).Item("id") & "'", 1, 30, True)
                            Else
                                MsgBox("Erro ao selecionar o id produto!", MsgBoxStyle.Critical, "Gw")
                            End If

                    End Select

                    StrObsProdutoLancamento = ""
                Next
                ' atualizar o id do produto e colocando o id da montagem master

                Select Case ModuloVendaGeral
                    ' After all items are added, the master line itself is flagged with
                    ' complemento=1. When nothing was staged this step is skipped.
                    Case "BALCAO"
                        RealizaConecaoMysqlDinamicaDataTable("update gw_balcao_temp set complemento=1 where id='" & IdProdutoMontagem & "'", 1, 30, True)
                    Case "CARTAO", "MESA"
                        RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set complemento=1 where id='" & IdProdutoMontagem & "'", 1, 30, True)
                    Case "DELIVERY"
                        RealizaConecaoMysqlDinamicaDataTable("update gw_pedidodelivery_local set complemento=1 where id='" & IdProdutoMontagem & "'", 1, 30, True)
                End Select

            End If
            ' Staging rows for this master and store are deleted whether or not anything was
            ' committed, and the shared values are reset before closing.
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_montagem_pre where id_master='" & IdProdutoMontagem & "' and idloja='" & Idloja & "'", 1, 30, True)
            ' limpeza de variáveis
            IdProdutoMontagem = "0"
            StrObsProdutoLancamento = ""
            AuteracaoCombo = False
            VoltaTela()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GravaComplemento()
    End Sub

    ''' <summary>
    ''' PintaCampoSelecao is called with False when the code box gains focus and with True when it
    ''' loses focus; the keyboard target returns to the code box.
    ''' </summary>
    Private Sub txtcodigo_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcodigo.GotFocus
        PintaCampoSelecao(Me.txtcodigo, False)
        FormTecladoVirtual = "COMPLEMENTO CODIGO"
    End Sub

    Private Sub txtcodigo_KeyDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtqtd.Select()
        End If

    End Sub

    Private Sub txtcodigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtcodigo.LostFocus
        PintaCampoSelecao(Me.txtcodigo, True)
    End Sub

    ''' <summary>
    ''' Text that is not a number and not empty is taken as a name search and sent to the product
    ''' search screen. Numeric text, or text just cleared, is looked up on every change, so typing
    ''' 12 looks up 1 and then 12.
    ''' </summary>
    Private Sub txtcodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcodigo.TextChanged
        If (IsNumeric(Me.txtcodigo.Text) = False And Me.txtcodigo.Text <> "") Then
            ' operador esta procurando o produto por nome em vez de escolher direto pelo codigo...
            ' vamos para a tela de procura de nomes
            Me.lbldescricao.Text = ""
            ' Labels are cleared so an earlier product cannot be staged while the search runs.
            Me.lblunidade.Text = ""
            Me.lblvalor.Text = ""
            Me.txtcodigo.Enabled = False
            frm_procura_geral.txtcriterio.Text = Me.txtcodigo.Text
            ' carrega o frm que faz as buscas gerais
            Me.txtcodigo.Enabled = True

            ' Clearing the box fires this handler again with empty text, which goes through
            ' ConsultaProduto and clears the fields. If the search screen then leaves a numeric
            ' code in the box, focus moves to an empty quantity box; otherwise it returns to the
            ' code box.
            Me.txtcodigo.Text = ""
            CarregaFormProcura("PRODUTO COMPLEMENTO")
            If IsNumeric(Me.txtcodigo.Text) = True Then
                ' achei o produto nao preciso mais do codgio operador acho do mesmo jeito
                Me.txtqtd.Text = ""
                Me.txtqtd.Focus()
            Else
                Me.txtcodigo.Focus()
            End If
            Exit Sub
        End If

        ConsultaProduto()
    End Sub


End Class
