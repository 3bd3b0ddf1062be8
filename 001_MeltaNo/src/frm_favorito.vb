Public Class frm_favorito

    ''' <summary>
    ''' Makes a value fit inside a single-quoted MySQL literal by doubling backslashes and single
    ''' quotes, so O'Neil\A becomes O''Neil\\A. Nothing becomes an empty string, so callers can pass
    ''' possibly missing fields straight in.
    ''' </summary>
    Private Function EscapaSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Sets Enabled back to True before closing, so the flag that the bulk operations clear is not
    ''' left False.
    ''' </summary>
    Private Sub VoltaTela()
        Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: Esc closes, F8 removes the focused favourite, F10 imports best sellers
    ''' using the number in txtnumero, and F3 clears the current list. While Enabled is False the
    ''' handler returns at once, so a shortcut cannot start a second database operation.
    ''' </summary>
    Private Sub frm_favorito_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

        If e.KeyCode = Keys.F8 Then
            ExcluirProduto()
        End If

        If e.KeyCode = Keys.F10 Then
            CarregaOsMaisVendidos()
        End If

        If e.KeyCode = Keys.F3 Then
            LimparFavorito()
        End If

    End Sub

    ''' <summary>
    ''' Paints each category card by looking for a picture named after the store id and the
    ''' subgroup, for example TempImg\7BEBIDAS.jpg for store "7" and subgroup "BEBIDAS". The picture
    ''' is shrunk to a 90x40 thumbnail, which matches the card minimum size set elsewhere. Any
    ''' exception here is caught and ignored, so painting goes on with whatever appearance had been
    ''' set.
    ''' </summary>
    Private Sub lytViewCategoria_CustomFieldValueStyle(sender As Object, e As DevExpress.XtraGrid.Views.Layout.Events.LayoutViewFieldValueStyleEventArgs) Handles lytViewCategoria.CustomFieldValueStyle
        Try

            If e.Column.FieldName <> "SubGrupo" Then Exit Sub

            Dim Grid As DevExpress.XtraGrid.Views.Layout.LayoutView = TryCast(sender, DevExpress.XtraGrid.Views.Layout.LayoutView)
            Dim tbimagem As New DataTable
            Dim local As String = ""
            ' A cell that already has an image returns early. This skips both the disk lookup and
            ' the colour settings below.
            If Not IsNothing(e.Appearance.Image) Then Exit Sub
            If System.IO.File.Exists(Application.StartupPath & "\TempImg\" & MdlLicenca.Idloja & Grid.GetRowCellValue(e.RowHandle, "SubGrupo").ToString & ".jpg") = True Then local = Application.StartupPath & "\TempImg\" & MdlLicenca.Idloja & Grid.GetRowCellValue(e.RowHandle, "SubGrupo").ToString & ".jpg"
            If local <> "" Then
                Dim img As Image = Image.FromFile(local)
                Dim img2 As Image = img.GetThumbnailImage(90, 40, Nothing, System.IntPtr.Zero)
                ' The full-size image is disposed once the thumbnail exists. Image.FromFile keeps
                ' the file open until the image is disposed, and only the thumbnail is kept.
                img.Dispose()
                e.Appearance.Image = img2
            End If
            ' White bold text over black with an alpha of 70 keeps the subgroup name readable when
            ' it sits on top of the picture.
            e.Appearance.ForeColor = Color.White
            e.Appearance.BackColor = Color.FromArgb(70, 0, 0, 0)
            e.Appearance.FontStyleDelta = FontStyle.Bold

            tbimagem = Nothing
        Catch EX As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Applies read-only, no-sort, no-filter options and a 90x40 minimum field size to the columns
    ''' the category view has when the form loads. The Código column, if present, is hidden.
    ''' </summary>
    Private Sub CriaColunaCategoria()
        Try
            For Each myColumn As DevExpress.XtraGrid.Columns.GridColumn In lytViewCategoria.Columns
                myColumn.OptionsColumn.AllowEdit = False
                myColumn.OptionsColumn.AllowFocus = False
                myColumn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                myColumn.OptionsFilter.AllowFilter = False

                Dim editor As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                ' A memo editor is attached to each column so the text can show on several lines
                ' inside the card.
                myColumn.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                Dim layoutColumn As DevExpress.XtraGrid.Columns.LayoutViewColumn
                layoutColumn = CType(myColumn, DevExpress.XtraGrid.Columns.LayoutViewColumn)
                Dim field As DevExpress.XtraGrid.Views.Layout.LayoutViewField = layoutColumn.LayoutViewField
                field.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                field.MinSize = New Size(90, 40)
                If myColumn.FieldName = "Código" Then
                    myColumn.Visible = False
                End If

            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the category grid from the distinct subgroups of non-deleted products of this
    ''' store, in alphabetical order. The rows are copied into a one-column table named SubGrupo.
    ''' The painting handler and CarregaProdutos both read that exact field name. If the query
    ''' returns no rows, an empty table is still bound.
    ''' </summary>
    Private Sub CarregaCategorias()
        Try


            ' The grid is unbound before the new table is built, so it never shows a half-filled
            ' table.
            grdControlCategoria.DataSource = Nothing
            Dim tbconsulta As New DataTable
            Dim tbretorno As New DataTable
            tbretorno.Columns.Add("SubGrupo", GetType(String))
            tbconsulta = RealizaConecaoMysqlDinamicaDataTable("select subgrupo from gw_produto where excluido=0 and idloja='" + MdlLicenca.Idloja + "' group by subgrupo order by subgrupo asc", 1, 30, True)
            If tbconsulta.Rows.Count > 0 Then
                For indisertcat As Integer = 0 To tbconsulta.Rows.Count - 1

                    tbretorno.Rows.Add(tbconsulta.Rows(indisertcat).Item("subgrupo"))
                Next

            End If

            For Each myColumn As DevExpress.XtraGrid.Columns.GridColumn In lytViewCategoria.Columns
                myColumn.OptionsColumn.AllowEdit = False
                myColumn.OptionsColumn.AllowFocus = False
                myColumn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                myColumn.OptionsFilter.AllowFilter = False

                Dim layoutColumn As DevExpress.XtraGrid.Columns.LayoutViewColumn
                layoutColumn = CType(myColumn, DevExpress.XtraGrid.Columns.LayoutViewColumn)
                Dim field As DevExpress.XtraGrid.Views.Layout.LayoutViewField = layoutColumn.LayoutViewField
                field.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                field.MinSize = New Size(90, 40)
                field.TextVisible = False
            Next

            grdControlCategoria.DataSource = tbretorno

            lytViewCategoria.OptionsView.ShowCardCaption = False
            lytViewCategoria.OptionsView.ShowCardFieldBorders = False
            ' SingleRecord mode with no caption, header or filter panel shows each category only
            ' as its picture card. CardMinSize matches the 90x40 thumbnail.
            lytViewCategoria.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.SingleRecord
            lytViewCategoria.OptionsView.ShowHeaderPanel = False
            lytViewCategoria.HideCustomizationForm()


            lytViewCategoria.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            lytViewCategoria.CardMinSize = New Size(90, 40)
            lytViewCategoria.Appearance.CardCaption.BackColor = Color.Black

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' The order matters. Columns are defined first. Categories are loaded before products because
    ''' CarregaProdutos reads the focused category row. The favourites are loaded here before the
    ''' combo is filled, so that query uses whatever text cboopcao holds at that moment.
    ''' </summary>
    Private Sub frm_favorito_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Enabled = True
            CriaColunaCategoria()
            CriaColunaProduto()
            CriaColunaFavorito()
            CarregaCategorias()
            CarregaProdutos()
            CarregaProdutos()

            CarregaFavorito()
            CarregaFavorito()
            cboopcao.Items.Clear()
            cboopcao.Items.Add("TODOS")
            cboopcao.Items.Add("LOCAL")
            cboopcao.Text = "TODOS"

            FormTecladoVirtual = "FAVORITO PRODUTO"
            Dim tecladovirtual As New frm_mini_teclado_geral
            ' TopLevel False lets the keyboard form be hosted as a child control inside pnteclado,
            ' not as a separate window.
            tecladovirtual.TopLevel = False
            pnteclado.Controls.Clear()
            pnteclado.Controls.Add(tecladovirtual)
            tecladovirtual.Show()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Defines the Código and Descrição columns of the favourites grid, but only when the view has
    ''' no columns yet, so repeated calls do not add duplicates. These names must match the table
    ''' that CarregaFavorito binds. Código is added hidden and Descrição gets a memo editor.
    ''' </summary>
    Private Sub CriaColunaFavorito()
        Try
            Dim gridView As DevExpress.XtraGrid.Views.Base.ColumnView = CType(grdControlFavorito.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            Dim segcol As DevExpress.XtraGrid.Columns.GridColumn

            If gridView.Columns.Count <= 0 Then
                gridView.Columns.Clear()

                segcol = gridView.Columns.AddField("Código")
                segcol.VisibleIndex = lytViewFavorito.Columns.Count
                segcol.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                segcol.OptionsColumn.AllowEdit = False
                segcol.OptionsFilter.AllowFilter = False
                segcol.Visible = False

                segcol = gridView.Columns.AddField("Descrição")
                segcol.VisibleIndex = lytViewFavorito.Columns.Count
                segcol.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                segcol.OptionsColumn.AllowEdit = False
                segcol.OptionsFilter.AllowFilter = False
                segcol.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same column setup as CriaColunaFavorito, applied to the product grid. The field names must
    ''' match the table built in CarregaProdutos.
    ''' </summary>
    Private Sub CriaColunaProduto()
        Try
            Dim gridView As DevExpress.XtraGrid.Views.Base.ColumnView = CType(grdControlProduto.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            Dim segcol As DevExpress.XtraGrid.Columns.GridColumn

            If gridView.Columns.Count <= 0 Then
                gridView.Columns.Clear()

                segcol = gridView.Columns.AddField("Código")
                segcol.VisibleIndex = lytViewProduto.Columns.Count
                segcol.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                segcol.OptionsColumn.AllowEdit = False
                segcol.OptionsFilter.AllowFilter = False
                segcol.Visible = False

                segcol = gridView.Columns.AddField("Descrição")
                segcol.VisibleIndex = lytViewProduto.Columns.Count
                segcol.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                segcol.OptionsColumn.AllowEdit = False
                segcol.OptionsFilter.AllowFilter = False
                segcol.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Lists the non-deleted products of this store whose subgroup equals the focused category,
    ''' ordered by description. They are copied into a Código (Double) / Descrição table. With no
    ''' focused category the grid stays unbound, because its DataSource was already cleared.
    ''' </summary>
    Private Sub CarregaProdutos()
        Try


            grdControlProduto.DataSource = Nothing
            Dim linha As DataRow = lytViewCategoria.GetFocusedDataRow
            If Not IsNothing(linha) Then
                Dim tbconsulta As New DataTable
                Dim tbretorno As New DataTable
                ' Código is typed Double. Each codigo read from gw_produto is converted on
                ' Rows.Add, and a value that cannot convert raises an exception that goes to
                ' GravaErroGeral.
                tbretorno.Columns.Add("Código", GetType(Double))
                tbretorno.Columns.Add("Descrição", GetType(String))
                tbconsulta = RealizaConecaoMysqlDinamicaDataTable("select codigo,descricao from gw_produto where excluido=0 and idloja='" + MdlLicenca.Idloja + "' and subgrupo='" & EscapaSql(linha("SubGrupo").ToString) & "' order by descricao asc", 1, 30, True)
                If tbconsulta.Rows.Count > 0 Then
                    For indisertcat As Integer = 0 To tbconsulta.Rows.Count - 1

                        tbretorno.Rows.Add(tbconsulta.Rows(indisertcat).Item("codigo"), tbconsulta.Rows(indisertcat).Item("descricao"))
                    Next

                End If

                For Each myColumn As DevExpress.XtraGrid.Columns.GridColumn In lytViewProduto.Columns
                    myColumn.OptionsColumn.AllowEdit = False
                    myColumn.OptionsColumn.AllowFocus = False
                    myColumn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    myColumn.OptionsFilter.AllowFilter = False
                    If myColumn.FieldName = "Código" Then
                        myColumn.Visible = False
                    End If

                    Dim layoutColumn As DevExpress.XtraGrid.Columns.LayoutViewColumn
                    layoutColumn = CType(myColumn, DevExpress.XtraGrid.Columns.LayoutViewColumn)
                    Dim field As DevExpress.XtraGrid.Views.Layout.LayoutViewField = layoutColumn.LayoutViewField
                    field.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                    field.MinSize = New Size(90, 40)
                    field.TextVisible = False

                Next

                grdControlProduto.DataSource = tbretorno

                lytViewProduto.OptionsView.ShowCardCaption = False
                lytViewProduto.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.SingleRecord
                lytViewProduto.OptionsView.ShowHeaderPanel = False
                lytViewProduto.HideCustomizationForm()


                lytViewProduto.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
                lytViewProduto.CardMinSize = New Size(90, 40)

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Any click on the category grid reloads the products for whichever card is focused after the
    ''' click.
    ''' </summary>
    Private Sub grdControlCategoria_Click(sender As Object, e As EventArgs) Handles grdControlCategoria.Click

        CarregaProdutos()

    End Sub

    ''' <summary>
    ''' Adds one favourite unless this store already has an active row for the same product and
    ''' option; that check does not filter by till number. A new row records till, operator and
    ''' timestamp. The newest id for this store, till, product and option is then read back and
    ''' written into sequencia. For example, a row inserted as id 153 gets sequencia 153 and lists
    ''' as "NAME (153)", after favourites with smaller numbers. The list is reloaded whether or not
    ''' a row was added.
    ''' </summary>
    Private Sub GravaFavorito(CodigoProduto As String, DescricaoProduto As String)
        Try
            grdControlFavorito.DataSource = Nothing

            Dim tbretorno As New DataTable
            tbretorno = RealizaConecaoMysqlDinamicaDataTable("select id from gw_venda_favorito where excluido=0 and idloja='" + MdlLicenca.Idloja + "' and codigo_produto='" & EscapaSql(CodigoProduto) & "' and opcao='" & cboopcao.Text & "'", 1, 30, True)
            If tbretorno.Rows.Count <= 0 Then
                RealizaConecaoMysqlDinamicaDataTable("insert into gw_venda_favorito (idloja,numero_caixa,codigo_operador,nome_operador,datahora,codigo_produto,nome_produto,opcao) values ('" & MdlLicenca.Idloja & "','" & MdlLicenca.NumeroCaixa & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & EscapaSql(CodigoProduto) & "','" & EscapaSql(DescricaoProduto) & "','" & cboopcao.Text & "')", 1, 30, True)

                tbretorno = Nothing
                ' Reading back by store, till, product and option with "order by id desc limit
                ' 0,1" picks the row just inserted, because id is what the sequencia update below
                ' uses.
                tbretorno = RealizaConecaoMysqlDinamicaDataTable("select id from gw_venda_favorito where excluido=0 and idloja='" + MdlLicenca.Idloja + "' and numero_caixa='" & MdlLicenca.NumeroCaixa & "' and codigo_produto='" & EscapaSql(CodigoProduto) & "' and opcao='" & cboopcao.Text & "' order by id desc  limit 0,1", 1, 30, True)
                If tbretorno.Rows.Count > 0 Then
                    RealizaConecaoMysql("update gw_venda_favorito set sequencia='" & tbretorno.Rows(0).Item("id") & "' where id='" & tbretorno.Rows(0).Item("id") & "'")
                Else
                    MsgBox("Não foi possível selecionar o id deste favorito!", MsgBoxStyle.Critical, "Cydarel")
                End If

            End If
            CarregaFavorito()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Loads the active favourites for this store, till number and option in sequencia order, and
    ''' binds them as Código / Descrição. The description shown carries the sequence number as a
    ''' suffix.
    ''' </summary>
    Private Sub CarregaFavorito()
        Try


            grdControlFavorito.DataSource = Nothing
            Dim tbconsulta As New DataTable
            Dim tbretorno As New DataTable
            tbretorno.Columns.Add("Código", GetType(Double))
            tbretorno.Columns.Add("Descrição", GetType(String))
            tbconsulta = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,nome_produto,sequencia,opcao from gw_venda_favorito where excluido=0 and idloja='" + MdlLicenca.Idloja + "' and numero_caixa='" & MdlLicenca.NumeroCaixa & "' and opcao='" & cboopcao.Text & "' order by sequencia asc", 1, 30, True)
            If tbconsulta.Rows.Count > 0 Then
                For a As Integer = 0 To tbconsulta.Rows.Count - 1


                    ' Appends " (n)" to the name unless sequencia is 9999, the value
                    ' GravaSequencia gives to a favourite whose number was taken by another. So
                    ' "SUCO" with sequencia 3 shows as "SUCO (3)", and with 9999 it shows as plain
                    ' "SUCO".
                    tbretorno.Rows.Add(tbconsulta.Rows(a).Item("codigo_produto"), tbconsulta.Rows(a).Item("nome_produto") & IIf(tbconsulta.Rows(a).Item("sequencia") = "9999", "", " (" & tbconsulta.Rows(a).Item("sequencia") & ")"))
                    ' Every row already matches the option filter, so writing opcao back into the
                    ' combo sets the same text again.
                    cboopcao.Text = tbconsulta.Rows(a).Item("opcao")
                Next

            End If

            For Each myColumn As DevExpress.XtraGrid.Columns.GridColumn In lytViewFavorito.Columns
                myColumn.OptionsColumn.AllowEdit = False
                ' Unlike the category and product views, this view allows focus. ExcluirProduto,
                ' CarregaNomeProduto and GravaSequencia all act on the focused favourite.
                myColumn.OptionsColumn.AllowFocus = True
                myColumn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                myColumn.OptionsFilter.AllowFilter = False

                If myColumn.FieldName = "Código" Then
                    myColumn.Visible = False
                End If

                Dim layoutColumn As DevExpress.XtraGrid.Columns.LayoutViewColumn
                layoutColumn = CType(myColumn, DevExpress.XtraGrid.Columns.LayoutViewColumn)
                Dim field As DevExpress.XtraGrid.Views.Layout.LayoutViewField = layoutColumn.LayoutViewField
                field.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                field.MinSize = New Size(90, 40)
                field.TextVisible = False
            Next

            grdControlFavorito.DataSource = tbretorno

            lytViewFavorito.OptionsView.ShowCardCaption = False
            lytViewFavorito.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.SingleRecord
            lytViewFavorito.OptionsView.ShowHeaderPanel = False
            lytViewFavorito.HideCustomizationForm()


            lytViewFavorito.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            lytViewFavorito.CardMinSize = New Size(90, 40)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Bridges a product click to GravaFavorito using the focused product's code and description as
    ''' strings. It does nothing when the grid is empty or no row is focused.
    ''' </summary>
    Private Sub PreGravacao()
        Try

            If lytViewProduto.RowCount > 0 Then
                Dim linha As DataRow = lytViewProduto.GetFocusedDataRow
                If Not IsNothing(linha) Then
                    GravaFavorito(linha("Código").ToString, linha("Descrição").ToString)
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    Private Sub grdControlProduto_Click(sender As Object, e As EventArgs) Handles grdControlProduto.Click
        PreGravacao()
    End Sub

    ''' <summary>
    ''' After a confirmation whose default button is No, soft-deletes the focused favourite. It sets
    ''' excluido=1 and stamps operator and time on every active row of that product, store and
    ''' option, whichever till created it. The list is then reloaded and the label cleared, because
    ''' the focused favourite no longer exists.
    ''' </summary>
    Private Sub ExcluirProduto()
        Try
            If lytViewFavorito.RowCount > 0 Then
                Dim linha As DataRow = lytViewFavorito.GetFocusedDataRow
                If Not IsNothing(linha) Then
                    If MsgBox("Você confirma a exclusão deste produto?" & vbCrLf & linha("Descrição").ToString, vbYesNo + vbDefaultButton2, "Cydarel") = vbYes Then
                        ' Enabled stays False during the update and reload, so the KeyDown handler
                        ' ignores shortcuts in that window.
                        Enabled = False
                        RealizaConecaoMysqlDinamicaDataTable("update gw_venda_favorito set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where codigo_produto='" & EscapaSql(linha("Código").ToString) & "' and idloja='" + MdlLicenca.Idloja + "' and excluido=0 and opcao='" & cboopcao.Text & "'", 1, 30, True)
                        CarregaFavorito()
                        lblproduto.Text = ""
                        Enabled = True

                    End If
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar path to the same removal as F8.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ExcluirProduto()

    End Sub

    ''' <summary>
    ''' Copies the focused favourite's displayed text, including any " (n)" suffix, into lblproduto.
    ''' GravaSequencia treats a non-empty label as proof that a favourite was picked.
    ''' </summary>
    Private Sub CarregaNomeProduto()
        Try

            lblproduto.Text = ""
            If lytViewFavorito.RowCount > 0 Then
                Dim linha As DataRow = lytViewFavorito.GetFocusedDataRow
                If Not IsNothing(linha) Then
                    lblproduto.Text = linha("Descrição").ToString

                End If
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    Private Sub grdControlFavorito_Click(sender As Object, e As EventArgs) Handles grdControlFavorito.Click
        CarregaNomeProduto()
    End Sub

    ''' <summary>
    ''' Clears anything non-numeric that reaches the box, for example by pasting, since the key
    ''' filter below only sees typed characters.
    ''' </summary>
    Private Sub txtnumero_EditValueChanged(sender As Object, e As EventArgs) Handles txtnumero.EditValueChanged
        If IsNumeric(txtnumero.Text) = False Then txtnumero.Text = ""
    End Sub

    ''' <summary>
    ''' Gives the focused favourite the position typed in txtnumero. First, any active favourite of
    ''' this store and option that already holds that number is pushed to 9999. Then the focused
    ''' product gets the number. If product A holds 3 and 3 is given to B, A becomes 9999 and lists
    ''' without a suffix, while B lists as "(3)". Reversing the two updates would reset B straight
    ''' back to 9999.
    ''' </summary>
    Private Sub GravaSequencia()

        Try

            If lblproduto.Text = "" Then
                MsgBox("Necessário selecionar o produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtnumero.Select()
                Exit Sub
            End If

            If IsNumeric(txtnumero.Text) = False Then
                MsgBox("Necessário informar a sequência do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtnumero.Select()
                Exit Sub
            End If
            ' The text is compared with the number 0 after conversion, so "0" is rejected along
            ' with non-numeric text.
            If txtnumero.Text <= 0 Then
                MsgBox("Necessário informar a sequência do produto,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtnumero.Select()
                Exit Sub
            End If

            If lytViewFavorito.RowCount > 0 Then
                Dim linhafav As DataRow = lytViewFavorito.GetFocusedDataRow
                If Not IsNothing(linhafav) Then
                    ' The 9999 update filters by store and option only, not till number, so it can
                    ' also displace a matching number set on another till's favourites.
                    RealizaConecaoMysqlDinamicaDataTable("update gw_venda_favorito set sequencia=9999 where excluido=0 and idloja='" + MdlLicenca.Idloja + "' and sequencia='" & txtnumero.Text & "' and opcao='" & cboopcao.Text & "'", 1, 30, True)
                    RealizaConecaoMysqlDinamicaDataTable("update gw_venda_favorito set sequencia='" & txtnumero.Text & "' where excluido=0 and idloja='" + MdlLicenca.Idloja + "' and codigo_produto='" & EscapaSql(linhafav("Código").ToString) & "' and opcao='" & cboopcao.Text & "'", 1, 30, True)
                    txtnumero.Text = ""
                    lblproduto.Text = ""
                    CarregaFavorito()
                    txtnumero.Select()
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus to cboopcao, whose own Enter handler calls GravaSequencia. Typing a number
    ''' and pressing Enter twice therefore saves the sequence.
    ''' </summary>
    Private Sub txtnumero_KeyDown(sender As Object, e As KeyEventArgs) Handles txtnumero.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboopcao.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each typed character is replaced by what SomenteNumeros returns for this key event.
    ''' </summary>
    Private Sub txtnumero_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtnumero.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' After confirmation, soft-deletes every active favourite of this store and option, across all
    ''' tills, and stamps operator and time. Nothing is asked when the list is already empty.
    ''' </summary>
    Private Sub LimparFavorito()
        Try

            If lytViewFavorito.RowCount > 0 Then

                If MsgBox("Você deseja realmente excluir os Favorito?", vbYesNo + vbDefaultButton2, "Cydarel") = vbYes Then
                    Enabled = False

                    RealizaConecaoMysqlDinamicaDataTable("update gw_venda_favorito set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where idloja='" + MdlLicenca.Idloja + "' and excluido=0 and opcao='" & cboopcao.Text & "'", 1, 30, True)
                    CarregaFavorito()

                    Enabled = True

                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Toolbar path to the same clear as F3.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        LimparFavorito()

    End Sub

    ''' <summary>
    ''' Reuses txtnumero as a count N from 1 to 99. It sums qtd per product over the store's active
    ''' rows in gw_produto_mov, takes the N largest totals, and passes each product to
    ''' GravaFavorito. Products already in the list are skipped, and new ones get their row id as
    ''' sequencia. With N=5, up to five products are added, and the favourites list is reloaded
    ''' after each one.
    ''' </summary>
    Private Sub CarregaOsMaisVendidos()

        Try

            If IsNumeric(txtnumero.Text) = False Then
                MsgBox("Necessário informar a quantidade dos mais vendidos,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtnumero.Select()
                Exit Sub
            End If
            If txtnumero.Text <= 0 Then
                MsgBox("Necessário informar a quantidade dos mais vendidos,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtnumero.Select()
                Exit Sub
            End If
            If txtnumero.Text >= 100 Then
                MsgBox("Quantida superior ao permitido,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                txtnumero.Select()
                Exit Sub
            End If

            Enabled = False

            Dim maisvendidos As New DataTable
            Dim tbretorno As New DataTable

            ' N is appended directly into the LIMIT clause. It has already been checked as numeric
            ' and between 1 and 99.
            maisvendidos = RealizaConecaoMysqlDinamicaDataTable("select codigo_produto,descricao,sum(qtd) as qtd from gw_produto_mov where excluido=0 and idloja='" + MdlLicenca.Idloja + "' group by codigo_produto order by qtd desc limit 0," & txtnumero.Text, 1, 30, True)
            If maisvendidos.Rows.Count > 0 Then
                ' Only the first row's sum is checked. A DBNull there means the top total has no
                ' quantity, and then nothing is imported.
                If IsDBNull(maisvendidos.Rows(0).Item("qtd")) = False Then
                    For indmaisvendidos As Integer = 0 To maisvendidos.Rows.Count - 1

                        GravaFavorito(maisvendidos.Rows(indmaisvendidos).Item("codigo_produto"), maisvendidos.Rows(indmaisvendidos).Item("descricao"))
                    Next

                End If


            End If
            ' Clears the count after the import so the same box can be used for a sequence number
            ' next.
            Enabled = True
            txtnumero.Text = ""
            txtnumero.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Exit Sub
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        CarregaOsMaisVendidos()

    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Button path to GravaSequencia, the same as pressing Enter in cboopcao.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        GravaSequencia()
    End Sub

    Private Sub cboopcao_KeyDown(sender As Object, e As KeyEventArgs) Handles cboopcao.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaSequencia()
        End If

    End Sub

    Private Sub cboopcao_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboopcao.SelectedValueChanged
        CarregaFavorito()
    End Sub
End Class
