' Builds a purchase-quotation comparison: the user ticks companies in a check list and picks a
' date range, and the matching supplier quotes are loaded into a pivot grid with one row per
' quoted item and one column per supplier. On load the dates are set to today, the company list is
' filled from gw_empresasatende and the pivot fields are created once. After that, the report
' button only rebinds the pivot's data source, so the column names of the table built in
' GerarRelatorio must match the field names set in MontaBasePivo. While the pivot paints,
' CustomCellValue turns non-numeric cells into 0 and CustomAppearance, through ProcuraMenorValor,
' paints the lowest positive price in each row green. Both queries go through the shared Sql text
' and RsTabela reader.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts

Public Class frm_relatorio_compras_cotacao

    ''' <summary>
    ''' Shared by the Escape key and the exit button, so both close the form the same way.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Close()
    End Sub

    Private Sub frm_relatorio_compras_cotacao_KeyDown(ByVal sender As System.Object,
                                                      ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form, and Enter is turned into Tab so the user can move between fields
        ' with Enter.
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the company check list from scratch. Columns are cleared and added again, and each
    ''' company becomes a row with Check set to "0". The check editor attached below stores "1" when
    ''' a box is ticked, and GerarRelatorio later uses only rows whose Check is "1", taking their Id
    ''' into the query.
    ''' </summary>
    Private Sub CarregaListaEmpresas()
        Try
            With CType(grcempresa.MainView, ColumnView)
                .Columns.Clear()

                Dim Colunas As GridColumn
                Colunas = .Columns.AddField("Check")
                Colunas.VisibleIndex = 0
                Colunas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric

                Colunas.OptionsColumn.AllowEdit = True
                Colunas.OptionsFilter.AllowFilter = False

                Colunas = .Columns.AddField("Id")
                Colunas.VisibleIndex = 1
                Colunas.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric

                Colunas.OptionsColumn.AllowEdit = False
                Colunas.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default

                Colunas.OptionsFilter.AllowFilter = False

                Colunas.DisplayFormat.FormatType.ToString()
                Colunas.OptionsColumn.AllowEdit = False
                Colunas.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
                Colunas.OptionsFilter.AllowFilter = False

                Colunas = .Columns.AddField("Fantasia")
                Colunas.VisibleIndex = 2
                Colunas.DisplayFormat.FormatType.ToString()
                Colunas.OptionsColumn.AllowEdit = False
                Colunas.OptionsFilter.AllowFilter = False

                ' Check is a string column because the check editor maps checked to "1" and
                ' unchecked to "0". Id is typed Integer so it holds the numeric idloja.
                Dim dt = New DataTable
                Dim aRows As ArrayList = New ArrayList
                dt.Columns.Add("Check")
                dt.Columns.Add("Id", GetType(Integer))
                dt.Columns.Add("Fantasia")

                Sql = "select * from gw_empresasatende order by fantasia asc"
                ' BeginUpdate suspends redraw while rows load, and EndUpdate runs whether or not
                ' any rows came back.
                grcempresa.BeginUpdate()
                RealizaConecaoMysql(Sql)
                If RsTabela.HasRows Then
                    Do While RsTabela.Read
                        ' Every company starts unticked, and idloja fills the Id column that is
                        ' later used as the idloja filter.
                        dt.Rows.Add("0", RsTabela("idloja"), RsTabela("fantasia"))
                    Loop
                    grcempresa.DataSource = dt
                    RsTabela.Close()
                    Dim RepositoryItemCheckEdit1 As New RepositoryItemCheckEdit
                    ' These values must match the "0" written into each row and the "1" compared
                    ' in GerarRelatorio, otherwise boxes would not show or count as ticked.
                    RepositoryItemCheckEdit1.ValueChecked = "1"
                    RepositoryItemCheckEdit1.ValueUnchecked = "0"
                    RepositoryItemCheckEdit1.ValueGrayed = ""
                    Dim itemedit As RepositoryItemCheckEdit
                    itemedit = RepositoryItemCheckEdit1
                    ' Column 0 is the Check column because it was added first with VisibleIndex 0.
                    GridView2.Columns(0).ColumnEdit = itemedit

                    GridView2.BestFitColumns()
                End If
                grcempresa.EndUpdate()
            End With
        Catch ex As Exception
            GravaErroGeral(ex.Message,
                           ex.Message,
                           Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the pivot fields once at load, and each field name must equal a column name of the
    ''' table bound in GerarRelatorio. Quotation number, product, quantity and unit form the row
    ''' area, supplier forms the column area and the unit price is the data, so each cell holds one
    ''' supplier's price for one quoted item.
    ''' </summary>
    Private Sub MontaBasePivo()
        Try

            Dim Item = New PivotGridField("Nº Cotação", PivotArea.RowArea)

            Dim Item0 = New PivotGridField("Produto/Serviço", PivotArea.RowArea)
            Dim Item1 = New PivotGridField("Qtd", PivotArea.RowArea)
            Dim Item01 = New PivotGridField("Und", PivotArea.RowArea)
            Dim Item2 = New PivotGridField("Fornecedor", PivotArea.ColumnArea)
            Dim Item3 = New PivotGridField("Valor", PivotArea.DataArea)

            Item1.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Item1.Caption = "Qtd"
            Item1.Appearance.Value.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Item1.BestFit()
            ' Quantities show three decimals with group separators, e.g. 2.5 shows as 2.500 in the
            ' current culture's notation.
            Item1.CellFormat.FormatString = "{0:n3}"
            Item1.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            Item1.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.False


            Item3.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Item3.Caption = "Valor"
            ' Prices use the current culture's currency format with two decimals.
            Item3.CellFormat.FormatString = "{0:c2}"
            Item3.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            Item3.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.False
            Me.PivotGridControl1.Fields.AddRange(New PivotGridField() {Item, Item0, Item1, Item01, Item2, Item3})

            ' Keeps the quotation number as the outermost row field, so items group under their
            ' quotation.
            Item.AreaIndex = 0
            ' Column totals and grand totals are hidden, so each row shows only the individual
            ' supplier prices being compared.
            PivotGridControl1.OptionsView.ShowColumnGrandTotals = False
            PivotGridControl1.OptionsView.ShowColumnTotals = False
            PivotGridControl1.OptionsView.ShowColumnGrandTotalHeader = False
            PivotGridControl1.OptionsView.ShowGrandTotalsForSingleValues = False
            PivotGridControl1.OptionsView.ShowRowTotals = False
            PivotGridControl1.Appearance.FieldValueGrandTotal.Options.UseTextOptions = True
            PivotGridControl1.Appearance.FieldValueGrandTotal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            PivotGridControl1.Appearance.FieldHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default

            PivotGridControl1.Appearance.FilterHeaderArea.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            PivotGridControl1.Appearance.FieldValue.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            PivotGridControl1.Appearance.GrandTotalCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
        Catch ex As Exception

            GravaErroGeral(ex.Message,
                           ex.Message,
                           Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the inputs, builds one WHERE clause from the ticked companies and the date range,
    ''' reads the quotes into a table and binds that table to the pivot. Any failed check shows a
    ''' message and returns before the form is disabled.
    ''' </summary>
    Private Sub GerarRelatorio()
        Try
            Dim selecteditens As Double

            ' The text is checked with IsDate before it is converted to Date below, so a blank or
            ' malformed entry stops here instead of raising in the conversion.
            If IsDate(dtpinicial.Text) = False Then
                MsgBox("Data inicial inválida!",
                       MsgBoxStyle.Critical,
                       "Gw")
                Exit Sub
            End If
            If IsDate(dtpfinal.Text) = False Then
                MsgBox("Data final inválida!",
                       MsgBoxStyle.Critical,
                       "Gw")
                Exit Sub
            End If

            Dim DataInicial, DataFinal As Date
            DataInicial = dtpinicial.Text
            DataFinal = dtpfinal.Text

            ' Equal dates pass this check, which gives a single-day report.
            If DataInicial > DataFinal Then
                MsgBox("Data inicial superior a data final,operação cancelada!",
                       MsgBoxStyle.Critical,
                       "Gw")
                Exit Sub
            End If


            dtpinicial.Focus()

            ' Counts ticked companies by comparing Check with "1". With none ticked the report
            ' stops, which also keeps the WHERE clause built below from being empty.
            For linha As Integer = 0 To GridView2.DataRowCount - 1
                GridView2.SelectRow(linha)
                If GridView2.GetRowCellValue(linha,
                                           "Check") = "1" Then
                    selecteditens += 1
                End If
            Next

            If selecteditens <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!",
                       MsgBoxStyle.Critical,
                       "Gw")
                Exit Sub
            End If
            ' The form stays disabled while the query runs and is enabled again both at the end
            ' and in the Catch block.
            Me.Enabled = False

            Dim popproduto As String = ""

            grdcontrol.DataSource = Nothing
            ' Resets the other grid to two columns, giving each new column a visible index equal
            ' to the current column count of GridView1.
            With CType(grdcontrol.MainView, ColumnView)
                .Columns.Clear()

                Dim Colunas As GridColumn
                Colunas = .Columns.AddField("Nº Cotação")
                Colunas.VisibleIndex = CType(GridView1, ColumnView).Columns.Count
                Colunas.DisplayFormat.FormatType.ToString()
                Colunas.OptionsColumn.AllowEdit = False
                Colunas.OptionsFilter.AllowFilter = True

                Colunas = .Columns.AddField("Cotação")
                Colunas.VisibleIndex = CType(GridView1, ColumnView).Columns.Count
                Colunas.DisplayFormat.FormatType.ToString()
                Colunas.OptionsColumn.AllowEdit = False
                Colunas.OptionsFilter.AllowFilter = True

            End With

            Dim srcBaseGrafico As DataSet = New DataSet()

            Dim TabelaProdutos,
                TabelaAgrupadora As String

            TabelaProdutos = "Produtos"
            TabelaAgrupadora = "Cortesia"

            Dim dt_produto = New DataTable(TabelaProdutos)

            dt_produto.Columns.Add("Nº Cotação",
                                   GetType(Double))
            dt_produto.Columns.Add("Produto",
                                   GetType(String))

            ' These column names and their order must match the PivotGridField names from
            ' MontaBasePivo, because the pivot fields bind to them by name.
            Dim dt = New DataTable()
            dt.Columns.Add("Nº Cotação",
                           GetType(Double))
            dt.Columns.Add("Produto/Serviço",
                           GetType(String))
            dt.Columns.Add("Qtd",
                           GetType(Double))
            dt.Columns.Add("Und",
                           GetType(String))
            dt.Columns.Add("Fornecedor",
                           GetType(String))
            dt.Columns.Add("Valor",
                           GetType(Double))

            Dim lojas = ""
            Dim slq1,
                sql2,
                sql3 As String

            sql2 = "select numero_cotacao,idloja,descricao_produto,unitario,fantasia,qtd,und_compra from gw_compras_cotacao_fornecedores where "

            sql3 = " order by numero_cotacao asc"

            ' Builds one condition group per ticked company, each also requiring codigo_produto>0,
            ' excluido=0 and data_base within the chosen dates, and joins the groups with OR. The
            ' first group has no parentheses, but AND binds tighter than OR in SQL, so it still
            ' acts as its own alternative. Example: ticking Ids 3 and 7 gives "...idloja='3' and
            ' data_base... or ( ...idloja='7' and data_base...)".
            For linha As Integer = 0 To GridView2.DataRowCount - 1
                GridView2.SelectRow(linha)
                If GridView2.GetRowCellValue(linha,
                                         "Check") = "1" Then
                    If lojas = "" Then
                        lojas = "" &
                                " codigo_produto>0 and excluido=0 and idloja='" & GridView2.GetRowCellValue(linha,
                                         "Id") &
                                "' and data_base>='" & FormataDataMysql(dtpinicial.Text) & "' and data_base<='" & FormataDataMysql(dtpfinal.Text) & "'"
                    Else
                        lojas = lojas & " or ( " &
                                " codigo_produto>0 and excluido=0 and idloja='" & GridView2.GetRowCellValue(linha,
                                         "Id") &
                                "' and data_base>='" & FormataDataMysql(dtpinicial.Text) & "' and data_base<='" & FormataDataMysql(dtpfinal.Text) & "')"

                    End If
                End If
            Next

            ' The final statement is the fixed column list, then the OR-joined groups, then
            ' ordering by quotation number, so rows arrive grouped by quotation.
            Sql = sql2 & lojas & sql3
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                Do While RsTabela.Read
                    ' DoEvents lets the disabled form repaint while a large result is read.
                    My.Application.DoEvents()
                    ' The arguments follow the order of dt's columns: quotation number, product,
                    ' quantity, unit, supplier name and unit price.
                    dt.Rows.Add(RsTabela("numero_cotacao"),
                                RsTabela("descricao_produto"),
                                RsTabela("qtd"),
                                RsTabela("und_compra"),
                                RsTabela("fantasia"),
                                RsTabela("unitario")
                                )
                Loop
            End If
            RsTabela.Close()

            ' The old result is dropped before the new table is bound, and the fields built in
            ' MontaBasePivo stay in place to bind to the new table's columns by name.
            PivotGridControl1.DataSource = Nothing
            With PivotGridControl1
                .DataSource = dt
                .BestFitRowArea()
            End With
            Me.Enabled = True

            Exit Sub
        Catch ex As Exception
            Me.Enabled = True
            GravaErroGeral(ex.Message,
                           ex.Message,
                           Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The company list and the pivot fields must exist before the first report, so both are built
    ''' here once.
    ''' </summary>
    Private Sub frm_relatorio_compras_cotacao_Load(sender As Object,
                                                   e As EventArgs) Handles Me.Load
        dtpinicial.DateTime = Date.Now
        dtpfinal.DateTime = Date.Now

        CarregaListaEmpresas()
        CType(prgbarra.Links(0),
              DevExpress.XtraBars.BarItemLink).Visible = False
        MontaBasePivo()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object,
                                         e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        GerarRelatorio()
    End Sub


    ''' <summary>
    ''' Tells whether ValorGrid is the lowest positive price in pivot row LinhaGrid by scanning
    ''' column indexes 0 to TotalColuna-1. ValorMenor only drops below ValorGrid when a smaller
    ''' positive cell exists, so the result is True exactly when there is none. Example: for prices
    ''' 10, 8 and 12, the cell 8 finds nothing smaller and returns True, while 10 sees 8 and returns
    ''' False. Two equal lowest prices both return True, and zero, negative values or any error
    ''' return False.
    ''' </summary>
    Private Function ProcuraMenorValor(ValorGrid As Double,
                                       TotalColuna As Double,
                                       LinhaGrid As Double) As Boolean
        Try
            Dim ValorCelula,
                ValorMenor As Double

            ValorMenor = ValorGrid

            For linha As Double = 0 To TotalColuna - 1
                ' GetCellValue takes the column index first and the row index second, so the loop
                ' variable walks across the columns of one row.
                ValorCelula = PivotGridControl1.GetCellValue(CInt(linha),
                                                             CInt(LinhaGrid))
                If ValorCelula < ValorGrid Then
                    If ValorCelula > 0 Then
                        ValorMenor = ValorCelula
                    End If
                End If
            Next

            If ValorGrid <= 0 Then
                Return False
            End If

            If ValorGrid < ValorMenor Then
                Return True
            End If

            If ValorMenor = ValorGrid Then
                Return True
            End If

            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs for each pivot cell as it is painted, and each call rescans the whole row through
    ''' ProcuraMenorValor. A positive value is bold white on green when it is the lowest in its row
    ''' and bold black on white otherwise. Zero values, including those set in CustomCellValue, are
    ''' bold black on white.
    ''' </summary>
    Private Sub pivotGridControl1_CustomAppearance(sender As Object,
                                                   e As PivotCustomAppearanceEventArgs) Handles PivotGridControl1.CustomAppearance


        On Error GoTo erro_process

        ' Cells without a value or without a row field keep their default look.
        If Not e.Value Is Nothing And Not e.RowField Is Nothing Then
            If Convert.ToDecimal(e.Value) > 0 Then

                If ProcuraMenorValor(e.Value,
                                     PivotGridControl1.Cells.ColumnCount,
      e.RowIndex) = True Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.Green
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                Else
                    e.Appearance.ForeColor = Color.Black
                    e.Appearance.BackColor = Color.White
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                End If
            Else

                e.Appearance.ForeColor = Color.Black
                e.Appearance.BackColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Bold
            End If
        End If

        Exit Sub

erro_process:
        ' Errors are logged with the error number and description, and the cell keeps whatever
        ' appearance was already set.
        GravaErroGeral(CStr(Err.Number),
                        Err.Description,
                        Nothing)

    End Sub

    ''' <summary>
    ''' In plain value columns (not totals), a cell whose value is not numeric, such as an item a
    ''' supplier gave no price for, is set to 0. CustomAppearance then leaves it unhighlighted
    ''' because it is not positive.
    ''' </summary>
    Private Sub pivotGridControl1_CustomCellValue(sender As System.Object,
                                                  e As DevExpress.XtraPivotGrid.PivotCellValueEventArgs) Handles PivotGridControl1.CustomCellValue
        If e.ColumnValueType = DevExpress.XtraPivotGrid.PivotGridValueType.Value Then

            If IsNumeric(e.Value) Then
                e.Value = e.Value
            Else
                e.Value = 0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Printing takes the pivot as it stands, so it shows the last generated report along with the
    ''' company grid.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object,
                                         e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        FormataImpressaoRelatorio(PivotGridControl1,
                                  "Cotação",
                                  "",
                                  True,
                                  "",
                                  GridView2,
                                  Nothing,
                                  Nothing,
                                  False,
                                  100,
                                  40,
                                  0,
                                  0)

    End Sub

    ''' <summary>
    ''' Same exit path as the Escape key.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object,
                                         e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltaTela()
    End Sub

End Class
