' Sets up the pizza-building screen and fills its four grids: subgroup cards, product cards, the
' items already added to the pizza, and the complement list. On load it may clear this register's
' temporary pizza rows, then gets a numeric pizza id and reads the sale's order number from the
' balcony or delivery screen. Each grid has its columns built first and its data loaded second,
' and the grids are set up in a fixed order. LocalSelecao is set to "PIZZA" here, and it chooses
' whether the subgroup and product queries filter on pizza=1 or on borda=1. The delete buttons in
' the two lists remove one row by id and then reload that list, and most failures go to
' GravaErroGeral instead of being raised.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing

Partial Public Class frm_pizza
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public, so it can run again after Load. When AuteracaoCombo is True the temporary rows are
    ''' kept. Otherwise ZeraTemp empties them before a new pizza id is made.
    ''' </summary>
    Public Sub CarregaFormLoad()
        Try
            ' Both values are cleared before anything else, so an early exit never leaves an order
            ' or pizza number from an earlier pizza.
            NumeroCupomVendaBalcao = ""
            NumeroPizzaTemp = ""
            LocalSelecao = "PIZZA" 'pasta de produtos ,ela tem o subgrupo de borda

            Dim Modulo As String
            If AuteracaoCombo = False Then
                ZeraTemp()
            End If

            ' Anything GeraNumeroPizzaTemp returns that is not numeric, such as an empty string,
            ' stops the load before any grid is built and sends the user back through VoltarTela.
            NumeroPizzaTemp = GeraNumeroPizzaTemp()
            If Not IsNumeric(NumeroPizzaTemp) Then
                MsgBox("Ocorreu um erro na geração do id da pizza,operação cancelada!", MsgBoxStyle.Critical, "Cydarel")
                VoltarTela()
                Exit Sub
            End If

            Modulo = ModuloVendaGeral
            ' CARTAO, MESA and BALCAO all take the order number from the balcony sale form. Any
            ' other module value except DELIVERY leaves NumeroCupomVendaBalcao empty.
            If Modulo = "CARTAO" OrElse Modulo = "MESA" OrElse Modulo = "BALCAO" Then
                NumeroCupomVendaBalcao = frm_vendas_balcao.lblnumeropedido.Caption
            ElseIf Modulo = "DELIVERY" Then
                ' A delivery sale with no order or control number yet gets both here, so opening
                ' the pizza screen first is enough to number a new delivery sale.
                If Not IsNumeric(frm_vendas_delivery.lblnumeropedido.Caption) Then
                    frm_vendas_delivery.lblnumeropedido.Caption = GeraNumeroCupomVenda()
                End If
                If Not IsNumeric(frm_vendas_delivery.lblnumerocontrole.Caption) Then
                    frm_vendas_delivery.lblnumerocontrole.Caption = GeraNumeroControleDelivery()
                End If
                NumeroCupomVendaBalcao = frm_vendas_delivery.lblnumeropedido.Caption
            End If

            ' Subgroups must load before products because CarregaDadosProduto reads the focused
            ' subgroup row. If no subgroup is loaded, the product grid stays as it was.
            CriaColunaSubGrupo()
            CarregaSubGrupos()

            CriaColunaProdutos()
            CarregaDadosProduto()

            CriaColunaLancado()
            CarregaPizza()

            CriaColunaComplemento()
            CarregaComplemento()

            ' Focus is put in the code box so a product code can be typed as soon as the form
            ' opens.
            txtcodigo.Select()
        Catch ex As Exception
            ' Err.Number and Err.Description come from the Visual Basic Err object for this
            ' exception.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub
    Private Sub frm_pizza_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is enabled again before loading, since the code-box search path also sets
        ' Me.Enabled.
        Me.Enabled = True
        CarregaFormLoad()

    End Sub

    ''' <summary>
    ''' A non-numeric code, such as the empty text of a blank cell, does nothing. A numeric one
    ''' deletes that complement row by id and then calls CarregaComplemento, which the form load
    ''' also calls after this grid's columns are built.
    ''' </summary>
    Private Sub ExcluiLancadosComplemento(ByVal StrCodigo As String)
        Try
            'verifica se existe item a ser exclui
            If IsNumeric(StrCodigo) Then

                ' The trailing arguments 1, 30, True are the same on every query in this form.
                RealizaConecaoMysqlDinamicaDataTable("delete from gw_pizza_complemento where id='" & StrCodigo & "'", 1, 30, True)

                CarregaComplemento()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The sender is the grid's button editor, and its text is the Excluir cell value, which is
    ''' used as the row id. The access is late-bound, and any error is swallowed here without being
    ''' logged.
    ''' </summary>
    Private Sub btnExcluirLandadosComplemento_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ExcluiLancadosComplemento(sender.text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the complement grid from nothing each time it is called. Only Excluir and Descrição
    ''' stay visible, while Obs and Código remain bound at zero width.
    ''' </summary>
    Private Sub CriaColunaComplemento()
        Try
            Dim btn As RepositoryItemButtonEdit
            Dim g As GridColumn
            Dim View As Base.ColumnView

            View = grdControlComplemento.MainView

            View.Columns.Clear()


            'BOTAO EXLCUIR
            g = View.Columns.AddField("Excluir")
            ' Using the current column count as VisibleIndex puts each new column after the ones
            ' already added, so the order follows the order of the AddField calls. This relies on
            ' grdViewComplemento being the MainView read on the line above.
            g.VisibleIndex = grdViewComplemento.Columns.Count
            g.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False
            g.Width = 40


            btn = New RepositoryItemButtonEdit()
            ' DisableTextEditor means the cell can only be clicked through its button, so the id
            ' text cannot be edited by typing.
            btn.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right
            btn.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' A new repository item is created on every rebuild, so the handler is attached to the
            ' item that the new column actually uses.
            AddHandler btn.ButtonClick, AddressOf btnExcluirLandadosComplemento_ButtonClick

            g.ColumnEdit = btn
            'BOTAO EXLCUIR


            g = View.Columns.AddField("Descrição")
            g.VisibleIndex = grdViewComplemento.Columns.Count
            g.DisplayFormat.FormatType.ToString()
            g.OptionsColumn.AllowEdit = False
            g.OptionsFilter.AllowFilter = False
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False
            g.Width = 200


            g = View.Columns.AddField("Obs")
            g.VisibleIndex = grdViewComplemento.Columns.Count
            g.DisplayFormat.FormatType.ToString()
            g.OptionsColumn.AllowEdit = False
            g.OptionsFilter.AllowFilter = False
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False
            ' Zero width hides Obs while keeping it in the view, so its value is still there for
            ' each row.
            g.Width = 0

            g = View.Columns.AddField("Código")
            g.VisibleIndex = grdViewComplemento.Columns.Count
            g.DisplayFormat.FormatType.ToString()
            g.OptionsColumn.AllowEdit = False
            g.OptionsFilter.AllowFilter = False
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False
            g.Width = 0


            ' The header, footer and rows all use the current row font family at size 14, for
            ' touch-screen sized text.
            Dim thFont As Font = New Font(grdViewComplemento.Appearance.Row.Font.Name, 14)
            grdViewComplemento.Appearance.HeaderPanel.Font = thFont
            grdViewComplemento.Appearance.Row.Font = thFont


            Dim colFont As Font = New Font(grdViewComplemento.Appearance.Row.Font.Name, 14)
            grdViewComplemento.Appearance.FooterPanel.Font = colFont
            grdViewComplemento.Appearance.Row.Font = colFont

            ' With auto width off, the widths set above are kept instead of being stretched to
            ' fill the grid.
            grdViewComplemento.OptionsView.ColumnAutoWidth = False

            grdViewComplemento.OptionsView.ShowFooter = False
            grdViewComplemento.OptionsView.ShowGroupPanel = False
            ' BestFitColumns would widen the zero-width Obs and Código columns to fit their
            ' contents, so both are set back to 0 right after it.
            grdViewComplemento.BestFitColumns()
            grdViewComplemento.Columns("Obs").Width = 0
            grdViewComplemento.Columns("Código").Width = 0

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as ExcluiLancadosComplemento, but on gw_pizzatemp. Non-numeric input is
    ''' ignored, and a numeric id is deleted and then CarregaPizza is called.
    ''' </summary>
    Private Sub ExcluiLancados(ByVal StrCodigo As String)
        Try
            'verifica se existe item a ser exclui
            If IsNumeric(StrCodigo) Then

                RealizaConecaoMysqlDinamicaDataTable("delete from gw_pizzatemp where id='" & StrCodigo & "'", 1, 30, True)

                CarregaPizza()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' The button editor's text, which is the Excluir cell value, is passed as the id. Errors are
    ''' swallowed without being logged.
    ''' </summary>
    Private Sub btnExcluirLandados_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ExcluiLancados(sender.text)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the list of items already added, with seven bound columns. Código, Qtd, Valor and
    ''' id are hidden with Visible=False, so only Excluir, Descrição and Obs show, but the values of
    ''' the hidden ones stay readable on each row.
    ''' </summary>
    Private Sub CriaColunaLancado()
        Try
            Dim btn As RepositoryItemButtonEdit
            Dim g As GridColumn
            Dim View As Base.ColumnView

            View = grdControlListaVendidos.MainView

            View.Columns.Clear()

            'BOTAO EXLCUIR
            g = View.Columns.AddField("Excluir")
            ' VisibleIndex is set from the column count so columns appear in the order they are
            ' added here.
            g.VisibleIndex = grdViewListaVendidos.Columns.Count
            g.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False
            g.Width = 50


            btn = New RepositoryItemButtonEdit()
            btn.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right
            ' The editor text cannot be typed into, so the cell works only as a delete button.
            btn.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            AddHandler btn.ButtonClick, AddressOf btnExcluirLandados_ButtonClick

            g.ColumnEdit = btn
            'BOTAO EXLCUIR

            g = View.Columns.AddField("Código")
            g.VisibleIndex = grdViewListaVendidos.Columns.Count
            g.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            g.OptionsColumn.AllowEdit = False
            g.OptionsFilter.AllowFilter = False
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False
            g.Width = 250
            g.Visible = False

            g = View.Columns.AddField("Descrição")
            g.VisibleIndex = grdViewListaVendidos.Columns.Count
            g.DisplayFormat.FormatType.ToString()
            g.OptionsColumn.AllowEdit = False
            g.OptionsFilter.AllowFilter = False
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False
            g.Width = 250

            g = View.Columns.AddField("Qtd")
            g.VisibleIndex = grdViewListaVendidos.Columns.Count
            g.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            g.OptionsColumn.AllowEdit = False
            g.OptionsFilter.AllowFilter = False
            ' n3 shows three decimals with the current culture's separators, so 1 shows as 1.000
            ' in an English culture and 1,000 in a Portuguese one.
            g.DisplayFormat.FormatString = "{0:n3}"
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False
            g.Width = 120
            g.Visible = False

            g = View.Columns.AddField("Valor")
            g.VisibleIndex = grdViewListaVendidos.Columns.Count
            g.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            g.OptionsColumn.AllowEdit = False
            g.OptionsFilter.AllowFilter = False
            ' c2 shows the current culture's currency with two decimals, so 12.5 shows as R$ 12,50
            ' in a Brazilian Portuguese culture.
            g.DisplayFormat.FormatString = "{0:c2}"
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False
            g.Width = 120
            g.Visible = False

            g = View.Columns.AddField("Obs")
            g.VisibleIndex = grdViewListaVendidos.Columns.Count
            g.DisplayFormat.FormatType.ToString()
            g.OptionsColumn.AllowEdit = False
            g.OptionsFilter.AllowFilter = False
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False
            g.Width = 150

            g = View.Columns.AddField("id")
            g.VisibleIndex = grdViewListaVendidos.Columns.Count
            g.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            g.OptionsColumn.AllowEdit = False
            g.OptionsFilter.AllowFilter = False
            ' The id column has zero width and is also hidden, so the row id never shows but stays
            ' in the data.
            g.Width = 0
            g.Visible = False
            g.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            g.OptionsColumn.AllowMove = False


            ' Like the complement grid, the header, footer and rows use the row font family at
            ' size 14.
            Dim thFont As Font = New Font(grdViewListaVendidos.Appearance.Row.Font.Name, 14)
            grdViewListaVendidos.Appearance.HeaderPanel.Font = thFont
            grdViewListaVendidos.Appearance.Row.Font = thFont


            Dim colFont As Font = New Font(grdViewListaVendidos.Appearance.Row.Font.Name, 14)
            grdViewListaVendidos.Appearance.FooterPanel.Font = colFont
            grdViewListaVendidos.Appearance.Row.Font = colFont


            grdViewListaVendidos.OptionsView.ColumnAutoWidth = False
            grdViewListaVendidos.OptionsView.ShowFooter = False
            grdViewListaVendidos.OptionsView.ShowGroupPanel = False

            ' Because auto width is off, the fixed widths can be wider than the grid, and a
            ' horizontal scroll bar then appears as needed.
            grdViewListaVendidos.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every temporary pizza row and every complement row for this register and store, not
    ''' just one pizza. So any pizza still being built on this register is lost.
    ''' </summary>
    Public Sub ZeraTemp()
        Try
            'limpa item que usario lancou para pizza
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_pizzatemp where numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)
            'limpa tabea complemento , para garantir que ele nao exida pois remove os lancados
            RealizaConecaoMysqlDinamicaDataTable("delete from gw_pizza_complemento where numero_caixa='" & NumeroCaixa & "' and idloja='" & Idloja & "'", 1, 30, True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the products of the focused subgroup card. It does nothing when the subgroup view has
    ''' no rows or no focused row. It lists only products not marked deleted, with a sale value
    ''' above zero, for this store.
    ''' </summary>
    Private Sub CarregaDadosProduto()
        Try
            Dim DataRowProduto As DataRow
            Dim DtbProdutos As DataTable

            If lytViewSubGrupos.RowCount > 0 Then
                DataRowProduto = lytViewSubGrupos.GetFocusedDataRow()
                If Not IsNothing(DataRowProduto) Then
                    ' The product grid is unbound first, so a failed query does not leave the
                    ' previous subgroup's products on screen.
                    grdControlProdutos.DataSource = Nothing

                    'Cria a coluna utilizada
                    DtbProdutos = New DataTable
                    ' The query result replaces this table, and its Codigo and Produtos columns
                    ' come from the aliases in the SQL.
                    DtbProdutos.Columns.Add("Produtos", GetType(String))
                    DtbProdutos.Columns.Add("Codigo", GetType(String))

                    If LocalSelecao = "PIZZA" Then
                        ' The subgroup name is escaped for the string literal: each backslash is
                        ' doubled and each single quote is doubled. For example, a subgroup named
                        ' Pão d'água becomes Pão d''água inside the quotes.
                        DtbProdutos = RealizaConecaoMysqlDinamicaDataTable("select codigo as Codigo,descricao as Produtos from gw_produto where excluido=0 and pizza=1 and valor_venda>0 and idloja='" & MdlLicenca.Idloja & "' and subgrupo='" & DataRowProduto("SubGrupo").ToString.Replace("\", "\\").Replace("'", "''") & "'", 1, 30, True)
                    Else
                        ' Any LocalSelecao other than PIZZA lists crust products (borda=1) from
                        ' the same subgroup instead.
                        DtbProdutos = RealizaConecaoMysqlDinamicaDataTable("select codigo as Codigo,descricao as Produtos from gw_produto where excluido=0 and borda=1 and valor_venda>0 and idloja='" & MdlLicenca.Idloja & "' and subgrupo='" & DataRowProduto("SubGrupo").ToString.Replace("\", "\\").Replace("'", "''") & "'", 1, 30, True)
                    End If
                    grdControlProdutos.DataSource = DtbProdutos


                    lytViewProdutos.OptionsView.ShowCardCaption = False
                    lytViewProdutos.OptionsView.ShowCardFieldBorders = False
                    ' The cards show in several rows with no captions, headers or filter panel,
                    ' and each card is at least 108 by 60 pixels.
                    lytViewProdutos.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.MultiRow
                    lytViewProdutos.OptionsView.ShowHeaderPanel = False

                    lytViewProdutos.HideCustomizationForm()

                    lytViewProdutos.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
                    lytViewProdutos.CardMinSize = New System.Drawing.Size(108, 60)

                    lytViewProdutos.Appearance.CardCaption.BackColor = System.Drawing.Color.Black
                    ' Scrolling is turned off, so moving through the cards is done only with the
                    ' page up and down buttons below.
                    lytViewProdutos.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Sets up every column of the product card view. Each column is read-only and cannot take
    ''' focus, uses a memo editor so long descriptions wrap, and has a minimum field size of 90 by
    ''' 40. Codigo is hidden but still bound.
    ''' </summary>
    Private Sub CriaColunaProdutos()
        Try
            Dim aLayoutViewColumn As LayoutViewColumn
            Dim aLayoutViewField As LayoutViewField
            For Each aColunm As GridColumn In lytViewProdutos.Columns
                aColunm.OptionsColumn.AllowEdit = False
                aColunm.OptionsColumn.AllowFocus = False
                aColunm.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                aColunm.OptionsFilter.AllowFilter = False

                aColunm.ColumnEdit = New RepositoryItemMemoEdit()

                'adicionar essas linhas pra poder alterar os tamanhos
                aLayoutViewColumn = aColunm
                ' The cast works because every column of a layout view is a LayoutViewColumn, and
                ' its field holds the size settings for the card.
                aLayoutViewField = aLayoutViewColumn.LayoutViewField
                aLayoutViewField.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                aLayoutViewField.MinSize = New System.Drawing.Size(90, 40)

                ' Codigo is hidden but stays bound, so the focused card's product code can still
                ' be read from the row.
                If aColunm.FieldName = "Codigo" Then
                    aColunm.Visible = False

                End If
            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists each subgroup once, using GROUP BY and sorted A to Z, taken from products not marked
    ''' deleted in this store. The pizza=1 or borda=1 filter depends on LocalSelecao.
    ''' </summary>
    Private Sub CarregaSubGrupos()
        Try
            Dim DtbProdutos As DataTable

            'Cria a coluna utilizada
            DtbProdutos = New DataTable
            DtbProdutos.Columns.Add("SubGrupo", GetType(String))
            ' Unbinding first clears the old cards even if the query then fails.
            grdControlSubGrupo.DataSource = Nothing


            If LocalSelecao = "PIZZA" Then
                DtbProdutos = RealizaConecaoMysqlDinamicaDataTable("select subgrupo as SubGrupo from gw_produto where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and pizza=1  group by subgrupo order by subgrupo asc ", 1, 30, True)
            Else
                DtbProdutos = RealizaConecaoMysqlDinamicaDataTable("select subgrupo as SubGrupo from gw_produto where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and borda=1  group by subgrupo order by subgrupo asc ", 1, 30, True)
            End If

            grdControlSubGrupo.DataSource = DtbProdutos

            lytViewSubGrupos.OptionsView.ShowCardCaption = False
            lytViewSubGrupos.OptionsView.ShowCardFieldBorders = False
            lytViewSubGrupos.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.MultiRow
            lytViewSubGrupos.OptionsView.ShowHeaderPanel = False

            ' The card layout settings match those of the product view, so both panels page the
            ' same way.
            lytViewSubGrupos.HideCustomizationForm()

            lytViewSubGrupos.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            lytViewSubGrupos.CardMinSize = New System.Drawing.Size(108, 60)

            lytViewSubGrupos.Appearance.CardCaption.BackColor = System.Drawing.Color.Black
            lytViewSubGrupos.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same column setup as the product cards, but for the subgroup view. Here the Opcional field
    ''' is hidden if it is present.
    ''' </summary>
    Private Sub CriaColunaSubGrupo()
        Try
            Dim aLayoutViewColumn As LayoutViewColumn
            Dim aLayoutViewField As LayoutViewField
            For Each aColunm As GridColumn In lytViewSubGrupos.Columns
                aColunm.OptionsColumn.AllowEdit = False
                aColunm.OptionsColumn.AllowFocus = False
                aColunm.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                aColunm.OptionsFilter.AllowFilter = False

                aColunm.ColumnEdit = New RepositoryItemMemoEdit()

                'adicionar essas linhas pra poder alterar os tamanhos
                aLayoutViewColumn = aColunm
                aLayoutViewField = aLayoutViewColumn.LayoutViewField
                aLayoutViewField.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                aLayoutViewField.MinSize = New System.Drawing.Size(90, 40)

                ' Only a column named Opcional is hidden here. The SubGroup column stays visible,
                ' and CarregaDadosProduto reads it.
                If aColunm.FieldName = "Opcional" Then
                    aColunm.Visible = False

                End If
            Next
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' CheckedChanged fires on every toggle, both on and off, so each click moves exactly one page.
    ''' </summary>
    Private Sub btnacimacategoria_CheckedChanged(sender As Object, e As EventArgs) Handles btnacimacategoria.CheckedChanged
        lytViewSubGrupos.MovePrevPage()
    End Sub

    Private Sub btnabaixocategoria_CheckedChanged(sender As Object, e As EventArgs) Handles btnabaixocategoria.CheckedChanged
        lytViewSubGrupos.MoveNextPage()
    End Sub

    Private Sub btncimaprodutos_CheckedChanged(sender As Object, e As EventArgs) Handles btncimaprodutos.CheckedChanged
        ' The product view pages on each toggle too, and its scroll bar is turned off.
        lytViewProdutos.MovePrevPage()
    End Sub

    Private Sub btnbaixoprodutos_CheckedChanged(sender As Object, e As EventArgs) Handles btnbaixoprodutos.CheckedChanged
        lytViewProdutos.MoveNextPage()
    End Sub


    ''' <summary>
    ''' Text that is not numeric, including an empty box, is sent to the general search form as its
    ''' criterion. The box is then cleared, and the search is opened with "PIZZA PIZZA". Numeric
    ''' text is looked up directly as a product code.
    ''' </summary>
    Private Sub txtcodigo_EditValueChanged(sender As Object, e As EventArgs)

        If Not IsNumeric(txtcodigo.Text) Then
            Me.Enabled = True
            ' The box is disabled while its text is copied to the search form and cleared, and
            ' then enabled again before the search opens.
            txtcodigo.Enabled = False
            lbldescricao.Text = ""
            lblunitario.Text = ""
            frm_procura_geral.txtcriterio.Text = txtcodigo.Text
            txtcodigo.Text = ""
            txtcodigo.Enabled = True
            CarregaFormProcura("PIZZA PIZZA")
            txtcodigo.Select()
        Else
            ' The False argument is passed to ConsultaProduto the same way on each numeric entry.
            ConsultaProduto(txtcodigo.Text, False)
        End If

    End Sub

End Class
