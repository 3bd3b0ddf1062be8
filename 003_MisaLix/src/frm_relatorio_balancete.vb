' Builds a balance report. The user ticks companies in a grid, and the code queries their
' financial entries, loads them into a DataTable and shows them in a pivot grid whose cells show
' receipts minus expenses. On load, CarregaListaEmpresas fills the company grid and MontaBasePivo
' declares the pivot fields; the report itself is built only later, by GeraRelatorio.
' GeraRelatorio's table columns must match those field names. The class fields fieldExtendedPrice
' and TipoReceitaDespesa are shared with PivotGridControl1_CustomSummary, which reads each row's
' amount and type through them. The print buttons can also export the chart to a PNG and pass it
' to FormataImpressaoRelatorio.
Imports System.Drawing.Imaging
Imports DevExpress.XtraPivotGrid

Public Class frm_relatorio_balancete
    ''' <summary>
    ''' Data-area field bound to the "Valor" column. MontaBasePivo formats it, and CustomSummary
    ''' uses it as the key to read each drill-down row's amount.
    ''' </summary>
    Private fieldExtendedPrice As New PivotGridField("Valor", PivotArea.DataArea)


    ''' <summary>
    ''' Row-area field bound to the "Tipo" column. In CustomSummary a row whose value is "Receitas"
    ''' counts as a receipt and any other value counts as an expense.
    ''' </summary>
    Dim TipoReceitaDespesa As New PivotGridField("Tipo", PivotArea.RowArea)
    Dim CampoAno As New PivotGridField("Ano", PivotArea.RowArea)

    ''' <summary>
    ''' Rebuilds the company selection grid and fills it from gw_empresasatende, ordered by trade
    ''' name, with every row starting unchecked. The "Check" column is added without a type, so it
    ''' holds the strings "0" and "1". The check editor maps to those strings, and GeraRelatorio
    ''' compares against "1".
    ''' </summary>
    Private Sub CarregaListaEmpresas()
        Try
            Dim rmControl As DataTable
            Dim item As ArrayList
            Dim col As DevExpress.XtraGrid.Columns.GridColumn
            Dim View As DevExpress.XtraGrid.Views.Base.ColumnView = grcempresa.MainView


            ' Existing columns are cleared first, so calling this again does not add duplicate
            ' columns.
            View.Columns.Clear()

            col = View.Columns.AddField("Check")
            col.VisibleIndex = 0
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            col.OptionsColumn.AllowEdit = True
            col.OptionsFilter.AllowFilter = False

            col = View.Columns.AddField("Id")
            col.VisibleIndex = 1
            col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            col.OptionsColumn.AllowEdit = False
            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            col.OptionsFilter.AllowFilter = False
            col.DisplayFormat.FormatType.ToString()
            col.OptionsColumn.AllowEdit = False
            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            col.OptionsFilter.AllowFilter = False


            col = View.Columns.AddField("Fantasia")
            col.VisibleIndex = 2
            col.DisplayFormat.FormatType.ToString()
            col.OptionsColumn.AllowEdit = False
            col.OptionsFilter.AllowFilter = False
            rmControl = New DataTable
            item = New ArrayList


            rmControl.Columns.Add("Check")
            rmControl.Columns.Add("Id", GetType(Integer))
            rmControl.Columns.Add("Fantasia")

            grcempresa.BeginUpdate()
            Sql = "select * from gw_empresasatende order by fantasia asc"
            RealizaConecaoMysql(Sql)
            ' The data source and check editor are assigned only when the query returns rows; with
            ' no companies the grid gets no data source.
            If RsTabela.HasRows Then
                While RsTabela.Read()
                    ' idloja goes into the "Id" column, and GeraRelatorio later copies it into the
                    ' idloja filter of the report query.
                    rmControl.Rows.Add("0", RsTabela!idloja, RsTabela!fantasia)
                End While


                grcempresa.DataSource = rmControl

                RsTabela.Close()
                ' The check editor goes on column index 0 of GridView2, which is the first column
                ' added above, "Check". Its checked and unchecked values are the same "1"/"0"
                ' strings stored in the table.
                Dim repo As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
                repo.ValueChecked = "1"
                repo.ValueUnchecked = "0"
                repo.ValueGrayed = ""
                GridView2.Columns(0).ColumnEdit = repo
            End If
            grcempresa.EndUpdate()


        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)

        End Try
    End Sub
    Private Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Escape closes the form, and Enter is turned into Tab so that it moves to the next control.
    ''' </summary>
    Private Sub frm_relatorio_balancete_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Builds the report. It counts the ticked companies, builds a WHERE clause with one condition
    ''' group per ticked company, reads the matching entries into a DataTable and binds that table
    ''' to the pivot grid. The date column, the period, the realized-only filter and gross or net
    ''' values all come from the option controls.
    ''' </summary>
    Private Sub GeraRelatorio()
        Try
            Dim RsTabela1, StrSql As String
            Dim i As Integer
            Dim empselec As Double
            Dim DatRec As String
            Dim DatEnd As String

            Dim data1 As Date
            Dim data2 As Date
            Dim campodata, campoisnert, Join_value As String
            Dim dt As System.Data.DataTable
            Dim valorperiodo As Double

            If optanocorrente.Checked = True Then
                optanocorrente.Focus()
            Else
                optanoperiodo.Focus()
            End If


            'verifica se foi informado ao menos uma empresa
            For i = 0 To GridView2.DataRowCount - 1
                GridView2.SelectRow(i)
                If GridView2.GetRowCellValue(i, "Check") = "1" Then
                    empselec += 1
                End If
            Next

            ' With no company ticked it stops here, before the form is disabled.
            If empselec <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' The form stays disabled while the query runs and is enabled again after the pivot is
            ' bound.
            Me.Enabled = False

            ' Column names must equal the field names declared in MontaBasePivo. The same date
            ' fills both "Mês" and "Ano", which the pivot groups by month and by year. "Total
            ' Receita" is always 0.
            dt = New System.Data.DataTable
            dt.Columns.Add("Plano1", GetType(String))
            dt.Columns.Add("Plano2", GetType(String))
            dt.Columns.Add("Plano3", GetType(String))
            dt.Columns.Add("Plano4", GetType(String))
            dt.Columns.Add("Valor", GetType(Double))
            dt.Columns.Add("Mês", GetType(Date))
            dt.Columns.Add("Tipo", GetType(String))
            dt.Columns.Add("Ano", GetType(Date))
            dt.Columns.Add("Total Receita", GetType(Double))

            ' The current-year bounds are built from text in day/month/year order, from "01/01/Y"
            ' to "31/12/Y". FormataDataMysql turns them into the text used in the query, and only
            ' the current-year option uses them.
            data1 = "01/01/" & Date.Now.Year
            data2 = "31/12/" & Date.Now.Year

            DatRec = FormataDataMysql(data1)
            DatEnd = FormataDataMysql(data2)

            ' Picks the due, compensation or issue date column. Whichever is chosen is aliased as
            ' data_compesado, so the reading loop uses a single name.
            If optvencimento.Checked = True Then
                campodata = "data_vencimento"

            ElseIf optcompensacao.Checked = True Then
                campodata = "data_compesado"
            Else
                campodata = "data_emissao"
            End If
            StrSql = ""
            If optbruto.Checked = True Then
                RsTabela1 = "select obs,plano1,plano2,plano3,plano4,valor_bruto,acrescimo,liquido," & campodata & " as data_compesado,setor_financeiro from gw_financeiro_contas where "
            Else
                RsTabela1 = "select obs,plano1,plano2,plano3,plano4,valor_bruto,acrescimo,liquido," & campodata & " as data_compesado,setor_financeiro from gw_financeiro_contas where "
            End If

            ' The realized-only filter is placed inside each company's condition group, not once
            ' for the whole query.
            If chkrealizadas.Checked = True Then
                campoisnert = " and compensado=1"
            Else
                campoisnert = ""
            End If

            ' The first ticked company gives a bare condition and each later one is appended as
            ' "or ( ... )". With companies 3 and 7 the clause reads "...idloja='3'... or (
            ' ...idloja='7'... )". Because SQL binds AND tighter than OR, each company's
            ' conditions stay together. The date range is added only for the current-year option.
            Join_value = ""
            For i = 0 To GridView2.DataRowCount - 1
                GridView2.SelectRow(i)
                If GridView2.GetRowCellValue(i, "Check") = "1" Then
                    If optanocorrente.Checked = True Then
                        If StrSql = "" Then
                            StrSql = "nao_incluir=0 and excluido=0" & campoisnert & " and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and " & campodata & ">='" & DatRec & "' and " & campodata & "<='" & DatEnd & "'"
                        Else
                            StrSql = StrSql & " or ( " & "nao_incluir=0 and excluido=0" & campoisnert & " and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and " & campodata & ">='" & DatRec & "' and " & campodata & "<='" & DatEnd & "')"

                        End If
                    Else
                        If StrSql = "" Then
                            StrSql = "nao_incluir= 0 and excluido=0" & campoisnert & " and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'"
                        Else
                            StrSql = StrSql & " or ( " & "nao_incluir=0 and excluido=0" & campoisnert & " and idloja='" & GridView2.GetRowCellValue(i, "Id") & "')"

                        End If

                    End If
                End If
            Next

            ' The query is the SELECT prefix plus the WHERE clause. The earlier count guarantees
            ' at least one ticked company, so the clause is not empty.
            RealizaConecaoMysql(RsTabela1 & StrSql & Join_value)
            If RsTabela.HasRows Then
                While RsTabela.Read()
                    ' DoEvents lets the window repaint while a long result set is read.
                    My.Application.DoEvents()

                    ' With gross values, CREDITO entries use valor_bruto plus acrescimo, so 100
                    ' and 5 give 105. Every other case uses liquido.
                    If optbruto.Checked = True Then
                        If RsTabela!setor_financeiro = "CREDITO" Then
                            valorperiodo = CDbl(RsTabela!valor_bruto) + CDbl(RsTabela!acrescimo)
                        Else
                            valorperiodo = RsTabela!liquido
                        End If

                    Else
                        valorperiodo = RsTabela!liquido
                    End If
                    ' With net values, DEBITO entries whose obs is "LANCAMENTO DE CONTA DEBITO"
                    ' are left out; otherwise every entry is added. CREDITO becomes "Receitas" and
                    ' anything else "Despesas", which are the labels CustomSummary splits on.
                    If optliquido.Checked = True Then
                        If RsTabela!setor_financeiro = "DEBITO" And RsTabela!obs = "LANCAMENTO DE CONTA DEBITO" Then

                        Else
                            dt.Rows.Add(RsTabela!plano1, (RsTabela!plano2), RsTabela!plano3, RsTabela!plano4, valorperiodo, RsTabela!data_compesado, IIf(RsTabela!setor_financeiro = "CREDITO", "Receitas", "Despesas"), RsTabela!data_compesado, 0)

                        End If
                    Else
                        dt.Rows.Add(RsTabela!plano1, (RsTabela!plano2), RsTabela!plano3, RsTabela!plano4, valorperiodo, RsTabela!data_compesado, IIf(RsTabela!setor_financeiro = "CREDITO", "Receitas", "Despesas"), RsTabela!data_compesado, 0)
                    End If

                End While
            End If

            RsTabela.Close()
            ' The data source is cleared before the new table is assigned, so the pivot rebinds to
            ' the new rows. BestFit then resizes the columns to fit them.
            PivotGridControl1.DataSource = Nothing

            Dim CampoAno As New PivotGridField("Ano", PivotArea.RowArea)
            PivotGridControl1.DataSource = dt
            PivotGridControl1.BestFit()
            Me.Enabled = True

            Return
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Declares the pivot layout once at load. The row area holds year, Tipo and Plano1 to Plano4.
    ''' The column area holds the month and the data area holds Valor. Because the fields exist
    ''' before any data, GeraRelatorio only has to assign a DataSource with matching column names.
    ''' </summary>
    Private Sub MontaBasePivo()
        Try


            Dim CampoAno As New PivotGridField("Ano", PivotArea.RowArea)
            CampoAno.Caption = "Ano"
            ' Grouping by DateYear makes the row area collapse the full dates in "Ano" into one
            ' value per year.
            CampoAno.GroupInterval = PivotGroupInterval.DateYear

            Dim CampoPlano1 As New PivotGridField("Plano1", PivotArea.RowArea)

            Dim CampoPlano2 As New PivotGridField("Plano2", PivotArea.RowArea)
            CampoPlano2.Caption = "Plano2"

            Dim CampoPlano3 As New PivotGridField("Plano3", PivotArea.RowArea)
            CampoPlano3.Caption = "Plano3"

            Dim CampoPlano4 As New PivotGridField("Plano4", PivotArea.RowArea)
            CampoPlano4.Caption = "Plano4"

            Dim fieldOrderDate As New PivotGridField("Mês", PivotArea.ColumnArea)
            fieldOrderDate.Caption = "Mês"
            ' Grouping by DateMonth collapses the dates in "Mês" into one column per month.
            fieldOrderDate.GroupInterval = PivotGroupInterval.DateMonth
            fieldOrderDate.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Custom

            fieldExtendedPrice.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            fieldExtendedPrice.Caption = "Valor"
            ' A Custom summary type makes the grid raise CustomSummary for every cell instead of
            ' summing. The "{0:c2}" format shows the result as currency with two decimals.
            fieldExtendedPrice.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Custom
            fieldExtendedPrice.CellFormat.FormatString = "{0:c2}"
            fieldExtendedPrice.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            fieldExtendedPrice.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.False

            ' The AddRange order sets the starting order of the row fields. Setting CampoAno's
            ' AreaIndex to 0 makes the year the outermost row group.
            PivotGridControl1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {CampoAno, TipoReceitaDespesa, CampoPlano1, CampoPlano2, CampoPlano3, CampoPlano4, fieldOrderDate, fieldExtendedPrice})
            CampoAno.AreaIndex = 0
            ' A descending sort puts "Receitas" above "Despesas", and user sorting is turned off
            ' for this field and for the month so that order stays.
            TipoReceitaDespesa.SortOrder = PivotSortOrder.Descending
            TipoReceitaDespesa.Options.AllowSort = DevExpress.Utils.DefaultBoolean.False
            fieldOrderDate.Options.AllowSort = DevExpress.Utils.DefaultBoolean.False

            PivotGridControl1.OptionsView.ShowColumnGrandTotals = True
            PivotGridControl1.OptionsView.ShowColumnTotals = False
            PivotGridControl1.OptionsView.ShowColumnGrandTotalHeader = False
            PivotGridControl1.OptionsView.ShowGrandTotalsForSingleValues = False
            PivotGridControl1.OptionsView.ShowRowTotals = True
            PivotGridControl1.Appearance.FieldValueGrandTotal.Options.UseTextOptions = True
            PivotGridControl1.Appearance.FieldValueGrandTotal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            PivotGridControl1.Appearance.FieldHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            PivotGridControl1.Appearance.FilterHeaderArea.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            PivotGridControl1.Appearance.FieldValue.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            PivotGridControl1.Appearance.GrandTotalCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub
    Private Sub frm_relatorio_balancete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The company list and the pivot fields are both set up before any report can be
        ' generated.
        CarregaListaEmpresas()
        MontaBasePivo()

    End Sub
    ''' <summary>
    ''' Computes every pivot cell. When the row or column field is Nothing (a grand-total position),
    ''' it sums the cell's drill-down rows by Tipo. If receipts are positive it shows receipts minus
    ''' expenses, so 500 receipts and 300 expenses give 200; otherwise it shows the summary the grid
    ''' computed.
    ''' </summary>
    Private Sub PivotGridControl1_CustomSummary(ByVal sender As Object, ByVal e As PivotGridCustomSummaryEventArgs) Handles PivotGridControl1.CustomSummary
        If Object.ReferenceEquals(e.ColumnField, Nothing) OrElse Object.ReferenceEquals(e.RowField, Nothing) Then
            Dim drillDownDataSource As PivotDrillDownDataSource = e.CreateDrillDownDataSource()
            Dim TipoValor As String

            Dim totalvalor As Double
            Dim totalvalor2 As Double

            TipoValor = ""
            For i As Integer = 0 To drillDownDataSource.RowCount - 1
                Dim row As PivotDrillDownDataRow = drillDownDataSource(i)
                Dim value1 As Decimal = CDec(row(fieldExtendedPrice))
                TipoValor = CStr(row(TipoReceitaDespesa))

                If TipoValor = "Receitas" Then
                    totalvalor2 += value1

                Else
                    totalvalor += value1
                End If

            Next
            ' A total with no positive receipts keeps the grid's own summary value instead of the
            ' difference.
            If totalvalor2 > 0 Then
                e.CustomValue = (totalvalor2 - totalvalor)


            Else
                e.CustomValue = e.SummaryValue.Summary
            End If



        ElseIf Object.ReferenceEquals(e.ColumnField, Nothing) And Object.ReferenceEquals(e.RowField, Nothing) Then
            e.CustomValue = 1

        Else
            ' With both fields set, a cell is a detail cell when its row field is the innermost
            ' visible row field and its column field is the innermost visible column field. A
            ' detail cell keeps the plain summary.
            Dim pivot As PivotGridControl = TryCast(sender, PivotGridControl)


            Dim columnSummaryAreaIndex As Integer = pivot.Fields.GetVisibleFieldCount(PivotArea.RowArea) - 1

            Dim rowSummaryAreaIndex As Integer = pivot.Fields.GetVisibleFieldCount(PivotArea.ColumnArea) - 1

            If e.RowField.AreaIndex = columnSummaryAreaIndex AndAlso e.ColumnField.AreaIndex = rowSummaryAreaIndex Then
                e.CustomValue = e.SummaryValue.Summary
            Else
                Dim drillDownDataSource As PivotDrillDownDataSource = e.CreateDrillDownDataSource()
                Dim TipoValor As String

                Dim totalvalor As Double
                Dim totalvalor2 As Double

                TipoValor = ""
                For i As Integer = 0 To drillDownDataSource.RowCount - 1
                    Dim row As PivotDrillDownDataRow = drillDownDataSource(i)
                    Dim value1 As Decimal = CDec(row(fieldExtendedPrice))
                    TipoValor = CStr(row(TipoReceitaDespesa))

                    If TipoValor = "Receitas" Then
                        totalvalor2 += value1

                    Else
                        totalvalor += value1
                    End If

                Next

                Dim row1 As PivotDrillDownDataRow = drillDownDataSource(0)
                TipoValor = CStr(row1(TipoReceitaDespesa))


                ' Subtotal cells show receipts minus expenses when receipts are positive.
                ' Year-level rows always show the difference, so 0 receipts and 300 expenses give
                ' -300 there. Other cells without receipts keep the grid summary.
                If totalvalor2 > 0 Then
                    e.CustomValue = totalvalor2 - totalvalor

                ElseIf e.RowField.HeaderDisplayText = "Ano" Then
                    e.CustomValue = totalvalor2 - totalvalor

                Else

                    e.CustomValue = e.SummaryValue.Summary

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Colors only cells whose row field header is "Ano": green for values above zero, and red for
    ''' zero as well as negatives. Any conversion error is sent to GravaErroGeral.
    ''' </summary>
    Private Sub pivotGridControl1_CustomAppearance(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotCustomAppearanceEventArgs) Handles PivotGridControl1.CustomAppearance
        ' When a cell contains a negative value, display it in red  
        On Error GoTo TrataErro
        If e.Value IsNot Nothing And e.RowField IsNot Nothing Then
            If e.RowField.HeaderDisplayText = "Ano" Then
                If Convert.ToDecimal(e.Value) > 0 Then
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.Green
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                Else
                    e.Appearance.ForeColor = Color.White
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.FontStyleDelta = FontStyle.Bold
                End If

            End If


        End If
        Exit Sub
TrataErro:
        GravaErroGeral(Err.Number, Err.Description, Nothing)
    End Sub

    ''' <summary>
    ''' For cells whose column value type is Value, a non-numeric value such as an empty one is
    ''' replaced by 0. That gives the currency format and the Convert.ToDecimal in CustomAppearance
    ''' a number to work with; other value types are left unchanged.
    ''' </summary>
    Private Sub pivotGridControl1_CustomCellValue(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.PivotCellValueEventArgs) Handles PivotGridControl1.CustomCellValue
        If (e.ColumnValueType = DevExpress.XtraPivotGrid.PivotGridValueType.Value) Then

            If IsNumeric(e.Value) Then
                e.Value = e.Value


            Else

                e.Value = 0
            End If

        Else
        End If


    End Sub

    Private Sub CreateBarBaseItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles CreateBarBaseItem1.ItemClick

    End Sub

    Private Sub BarLargeButtonItem5_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem5.ItemClick
        VoltaTela()
    End Sub

    Private Sub BarLargeButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick
        GeraRelatorio()
    End Sub

    ''' <summary>
    ''' Prints the pivot titled "Balancete". It first makes sure the Relatorios\Pdf folder under the
    ''' startup path exists, then builds a file name from the current date and time with "/" and ":"
    ''' removed, prefixed by CodigoOperador and NumeroCaixa.
    ''' </summary>
    Private Sub BarLargeButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem2.ItemClick
        Try

            If Not System.IO.Directory.Exists(Application.StartupPath & "\Relatorios") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Relatorios")
            End If

            If Not System.IO.Directory.Exists(Application.StartupPath & "\Relatorios\Pdf") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Relatorios\Pdf")
            End If
            Dim caminhoArquivo As String
            Dim data0(4) As String

            data0(0) = Date.Now.Date
            data0(1) = Date.Now.Hour
            data0(2) = Date.Now.Minute
            data0(3) = Date.Now.Second
            data0(4) = Date.Now.Millisecond
            caminhoArquivo = String.Concat(data0)
            caminhoArquivo = Replace(caminhoArquivo, "/", "")
            caminhoArquivo = Replace(caminhoArquivo, ":", "")

            ReDim data0(5)
            data0(0) = Application.StartupPath
            data0(1) = "\Relatorios\Pdf\"
            data0(2) = CodigoOperador
            data0(3) = NumeroCaixa
            data0(4) = caminhoArquivo
            data0(5) = ".png"

            caminhoArquivo = String.Concat(data0)

            ' The chart is exported only when chkgrafico is checked; otherwise an empty path is
            ' passed to FormataImpressaoRelatorio.
            If chkgrafico.Checked = True Then
                ChartControl1.ExportToImage(caminhoArquivo, ImageFormat.Png)

            Else
                caminhoArquivo = ""
            End If

            FormataImpressaoRelatorio(PivotGridControl1, "Balancete", "", True, caminhoArquivo, Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

    End Sub

    ''' <summary>
    ''' Does the same as the "Balancete" print button. In addition, the title names the value mode,
    ''' and when the chart is checked ChartControl1 itself is passed to FormataImpressaoRelatorio
    ''' along with the image path.
    ''' </summary>
    Private Sub BarLargeButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem7.ItemClick
        Try

            If Not System.IO.Directory.Exists(Application.StartupPath & "\Relatorios") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Relatorios")
            End If

            If Not System.IO.Directory.Exists(Application.StartupPath & "\Relatorios\Pdf") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\Relatorios\Pdf")
            End If
            Dim caminhoArquivo, TipoValor As String
            Dim data0(4) As String

            data0(0) = Date.Now.Date
            data0(1) = Date.Now.Hour
            data0(2) = Date.Now.Minute
            data0(3) = Date.Now.Second
            data0(4) = Date.Now.Millisecond
            caminhoArquivo = String.Concat(data0)
            caminhoArquivo = Replace(caminhoArquivo, "/", "")
            caminhoArquivo = Replace(caminhoArquivo, ":", "")

            ReDim data0(5)
            data0(0) = Application.StartupPath
            data0(1) = "\Relatorios\Pdf\"
            data0(2) = CodigoOperador
            data0(3) = NumeroCaixa
            data0(4) = caminhoArquivo
            data0(5) = ".png"

            caminhoArquivo = String.Concat(data0)

            If chkgrafico.Checked = True Then
                ChartControl1.ExportToImage(caminhoArquivo, ImageFormat.Png)

            Else
                caminhoArquivo = ""
            End If

            ' The title label follows optliquido: anything other than net is labelled gross,
            ' matching the value rule in GeraRelatorio.
            If optliquido.Checked = True Then
                TipoValor = "Valor Líquido"
            Else
                TipoValor = "Valor Bruto"
            End If

            If chkgrafico.Checked = True Then
                FormataImpressaoRelatorio(PivotGridControl1, "Balancete ( " & TipoValor & " )", "", True, caminhoArquivo, Nothing, ChartControl1, Nothing, False, 100, 40, 0, 0)
            Else
                FormataImpressaoRelatorio(PivotGridControl1, "Balancete ( " & TipoValor & " )", "", True, caminhoArquivo, Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub


End Class
