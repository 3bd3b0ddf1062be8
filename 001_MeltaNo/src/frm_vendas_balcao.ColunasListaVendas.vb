' Builds the column layout of the sales list grid on this counter-sales form. It clears the main
' view, adds a check column through the shared CriaColunaGridGeral helper, then appends bound
' fields one at a time, each with its own width, display format and locked options. Several fields
' are added but kept hidden, so they stay bound while the user never sees them. The delete column
' gets a button editor whose clicks go to teste2_ButtonClick. Any exception goes to GravaErroGeral
' and is not rethrown, so a failure part-way leaves only the columns added before it.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Can be called more than once, because it starts by clearing the view. Columns are added
    ''' through GridControl1.MainView but counted and indexed through GridView1, so the code relies
    ''' on both names referring to the same view.
    ''' </summary>
    Private Sub CarregaColunasListaVendas()
        Try
            Dim lookUpLege As RepositoryItemLookUpEdit
            Dim objColuns As GridColumn
            Dim txtDescrição As RepositoryItemMemoEdit
            Dim strFomat As String
            Dim chkEditUnChecked As RepositoryItemCheckEdit

            Dim rptBtnEditExcluir As RepositoryItemButtonEdit
            ' If MainView were some other view, the VisibleIndex counts and the Columns(0) lookup
            ' below would read a different collection from the one being filled.
            Dim ColumnView As ColumnView = GridControl1.MainView

            ' Clearing first stops a second call from duplicating every field. It also leaves the
            ' helper's column at index 0, which the check editor assignment below depends on.
            ColumnView.Columns.Clear()

            ' The helper is given the field name "Check" and a fixed list of positional settings.
            ' The next lines assume the column it creates ends up first in GridView1.Columns.
            CriaColunaGridGeral(GridView1, GridControl1, True, "Check", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, True, "", False, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)


            ' The checkbox reads and writes the strings "1" and "0" rather than Booleans, so the
            ' bound "Check" field must hold those text values to show as ticked or clear.
            chkEditUnChecked = New RepositoryItemCheckEdit()
            chkEditUnChecked.ValueChecked = "1"
            chkEditUnChecked.ValueUnchecked = "0"
            chkEditUnChecked.ValueGrayed = ""
            ' This refers to the column by position, not by name. Adding any column before the
            ' helper call would put this editor on the wrong column.
            GridView1.Columns(0).ColumnEdit = chkEditUnChecked

            ' The record key stays in the view so each row carries it, but it is never shown or
            ' editable.
            objColuns = ColumnView.Columns.AddField("id")
            ' AddField has already counted the new column, so VisibleIndex is set one past the
            ' last slot and the column lands at the end. For example, with Check already present,
            ' Count is 2 here. Setting Visible to False later overrides this placement.
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            ' Zero width together with Visible False keeps the key column from taking any space,
            ' even if it is made visible later.
            objColuns.Width = 0
            objColuns.Visible = False
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False

            objColuns = ColumnView.Columns.AddField("Código")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 40
            objColuns.Visible = True
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False

            objColuns.OptionsColumn.AllowMove = False

            ' The memo editor draws the product text in a multi-line editor instead of one clipped
            ' line, using the taller rows set at the end of this method.
            txtDescrição = New RepositoryItemMemoEdit
            objColuns = ColumnView.Columns.AddField("Produto")
            objColuns.VisibleIndex = GridView1.Columns.Count
            strFomat = objColuns.DisplayFormat.FormatType.ToString
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 170
            objColuns.ColumnEdit = txtDescrição
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False


            objColuns = ColumnView.Columns.AddField("V.Unitário")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 55
            ' "c2" formats as currency with two decimals under the current culture. For example,
            ' 12.5 becomes "R$ 12,50" under Brazilian Portuguese settings.
            objColuns.DisplayFormat.FormatString = "{0:c2}"
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False

            objColuns = ColumnView.Columns.AddField("Qtd")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 50
            ' "n3" gives three decimals with group separators, so a quantity of 2 displays as
            ' 2.000 or 2,000, depending on the culture's decimal mark.
            objColuns.DisplayFormat.FormatString = "{0:n3}"
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False

            objColuns = ColumnView.Columns.AddField("Und")
            objColuns.VisibleIndex = GridView1.Columns.Count
            strFomat = objColuns.DisplayFormat.FormatType.ToString
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 30
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            ' The unit field is bound but hidden.
            objColuns.Visible = False


            ' SubTotal, Acréscimo and Desconto all keep a currency format but are hidden, so their
            ' values stay in the rows while only Total is shown.
            objColuns = ColumnView.Columns.AddField("SubTotal")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 55
            objColuns.DisplayFormat.FormatString = "{0:c2}"
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.Visible = False
            objColuns.OptionsColumn.AllowMove = False

            objColuns = ColumnView.Columns.AddField("Acréscimo")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 55
            objColuns.DisplayFormat.FormatString = "{0:c2}"
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.Visible = False
            objColuns.OptionsColumn.AllowMove = False

            objColuns = ColumnView.Columns.AddField("Desconto")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 55
            objColuns.DisplayFormat.FormatString = "{0:c2}"
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.Visible = False
            objColuns.OptionsColumn.AllowMove = False

            ' Total is the only money column besides the unit price that stays visible, and it is
            ' given the widest money width.
            objColuns = ColumnView.Columns.AddField("Total")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 70
            objColuns.DisplayFormat.FormatString = "{0:c2}"
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False


            ' Unlike the other added columns, this one leaves AllowEdit and AllowFilter at their
            ' defaults and sets no width. The editor must stay active for its button to be
            ' clickable.
            objColuns = ColumnView.Columns.AddField("Excluir")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False

            rptBtnEditExcluir = New RepositoryItemButtonEdit()
            ' The column keeps only the editor's single default button and changes its glyph to
            ' the right-arrow kind.
            rptBtnEditExcluir.Buttons(0).Kind = ButtonPredefines.Right
            ' DisableTextEditor blocks typing in the cell, so the button is the only thing the
            ' user can use there.
            rptBtnEditExcluir.TextEditStyle = TextEditStyles.DisableTextEditor
            ' Each button click is routed to teste2_ButtonClick. A fresh editor and handler are
            ' created on every call, and the old editor is dropped along with the cleared columns.
            AddHandler rptBtnEditExcluir.ButtonClick, AddressOf teste2_ButtonClick

            lookUpLege = New RepositoryItemLookUpEdit()

            lookUpLege.ValueMember = "Excluir"
            lookUpLege.DisplayMember = "Excluir"
            lookUpLege.Buttons.Add(New EditorButton(ButtonPredefines.Right))
            lookUpLege.Buttons(0).Width = 50
            lookUpLege.Name = "teste"

            ' The editor is attached only after its button and handler are set up.
            objColuns.ColumnEdit = rptBtnEditExcluir

            ' This and the following numeric columns, Combo through Finalizado, share the same
            ' pattern: width 30 and locked options, but Visible False. They exist only so their
            ' row values stay bound to the view.
            objColuns = ColumnView.Columns.AddField("Combo")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 30
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            objColuns.Visible = False

            objColuns = ColumnView.Columns.AddField("Combo Itens")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 30
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            objColuns.Visible = False

            objColuns = ColumnView.Columns.AddField("Complemento")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 30
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            objColuns.Visible = False

            objColuns = ColumnView.Columns.AddField("Pizza")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 30
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            objColuns.Visible = False

            objColuns = ColumnView.Columns.AddField("Pizza Pedaco")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 30
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            objColuns.Visible = False

            objColuns = ColumnView.Columns.AddField("Borda")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 30
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            objColuns.Visible = False

            objColuns = ColumnView.Columns.AddField("Finalizado")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 30
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            objColuns.Visible = False

            ' Atendente, Data and Impressão set no format type, so they show the bound value's
            ' default text. Atendente, Data, Terminal and Impressão are each given a width of 120.
            objColuns = ColumnView.Columns.AddField("Atendente")
            objColuns.VisibleIndex = GridView1.Columns.Count
            strFomat = objColuns.DisplayFormat.FormatType.ToString
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 120
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False

            ' No format string is set for Data, so dates appear in the default culture
            ' representation of the bound value.
            objColuns = ColumnView.Columns.AddField("Data")
            objColuns.VisibleIndex = GridView1.Columns.Count
            strFomat = objColuns.DisplayFormat.FormatType.ToString
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 120
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False


            ' Terminal is marked Numeric but has no format string, so numbers show unformatted.
            objColuns = ColumnView.Columns.AddField("Terminal")
            objColuns.VisibleIndex = GridView1.Columns.Count
            objColuns.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 120
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False

            objColuns = ColumnView.Columns.AddField("Impressão")
            objColuns.VisibleIndex = GridView1.Columns.Count
            strFomat = objColuns.DisplayFormat.FormatType.ToString
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 120
            objColuns.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False


            ' ShowAlways draws the Excluir button on every row, not just the focused cell, so a
            ' row can be removed with one click.
            GridView1.ShowButtonMode = ShowButtonModeEnum.ShowAlways

            ' A fixed height of 32 leaves room for the product memo text and the delete button.
            GridView1.RowHeight = 32

            ' Centering vertically keeps single-line cells level with the taller memo and button
            ' cells in the same row.
            GridView1.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.
                                                              Center

            ' Turning off these menus, together with the per-column sort, filter and move locks,
            ' stops the user from reordering, grouping or filtering the list. That keeps the
            ' on-screen order as the data supplies it.
            GridView1.OptionsMenu.EnableColumnMenu = False
            GridView1.OptionsMenu.EnableFooterMenu = False
            GridView1.OptionsMenu.EnableGroupPanelMenu = False
            GridView1.OptionsMenu.ShowAutoFilterRowItem = False

        Catch ex As Exception
            ' The classic Err object is set from the caught exception inside a Catch block in
            ' Visual Basic, so its number and description are passed along with the exception
            ' itself. Execution then continues with whatever columns were already added.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
