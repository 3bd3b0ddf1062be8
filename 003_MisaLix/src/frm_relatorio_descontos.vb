' Builds a report of discounts granted, filtered by a date range and by companies the user ticks
' in a list. On load the form fills the company grid from gw_empresasatende. The report button
' checks the dates, requires at least one ticked company, and queries gw_desconto_produto for each
' ticked company. The rows go into a DataTable bound to the result grid, grouped by manager with
' currency sums. Queries assign the shared Sql variable, call RealizaConecaoMysql, and then read
' RsTabela. The Check values "1"/"0" set in the company list are what the report filter later
' compares against.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Public Class frm_relatorio_descontos


    Private Sub NavBarGroupControlContainer2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Single exit point shared by the Escape key and the close toolbar button, so both leave the
    ''' form the same way.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escape closes the form, and Enter is turned into a TAB keystroke so Enter moves focus to the
    ''' next control.
    ''' </summary>
    Private Sub frm_relatorio_descontos_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then

            Call VoltaTela()

        End If

        If e.KeyCode = Keys.Enter Then

            SendKeys.Send("{TAB}")

        End If
    End Sub

    ''' <summary>
    ''' Both pickers start on today, so a report run without changes covers one day; equal dates
    ''' pass the range check in GeraRelatorio, which rejects only a start after the end.
    ''' </summary>
    Private Sub frm_relatorio_descontos_Load(sender As Object, e As EventArgs) Handles Me.Load

        '*******************************************************************************''
        '              CAGREGA DT INICIAL E DT FINAL COM A DATA ATUAL
        '*******************************************************************************'
        dtpinicial.DateTime = Date.Now
        dtpfinal.DateTime = Date.Now

        '*******************************************************************************''
        '                   CARREGA AS EMPRESAS CADASTRADAS
        '*******************************************************************************'
        Call CarregaListaEmpresas()

    End Sub

    ''' <summary>
    ''' Rebuilds the company grid from scratch on each call, clearing the columns first so a second
    ''' call does not add duplicates. It defines three columns whose field names must match the
    ''' DataTable built below: Check, Id and Fantasia. Any exception is passed to GravaErroGeral
    ''' instead of escaping the Load event.
    ''' </summary>
    Private Sub CarregaListaEmpresas()
        Try

            Dim it As ColumnView = grcempresa.MainView

            '*******************************************************************************
            '                         Checkbox para selecionar 
            '*******************************************************************************
            it.Columns.Clear()


            ' The Check column is the only editable one; GeraRelatorio reads its value per row to
            ' decide which companies go into the query.
            Dim colunaMarcado As GridColumn = it.Columns.AddField("Check")
            colunaMarcado.VisibleIndex = 0
            colunaMarcado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunaMarcado.OptionsColumn.AllowEdit = True
            colunaMarcado.OptionsFilter.AllowFilter = False

            '*******************************************************************************''
            '                                 ID
            '*******************************************************************************'
            Dim colunaId As GridColumn = it.Columns.AddField("Id")
            colunaId.VisibleIndex = 1
            colunaId.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunaId.OptionsColumn.AllowEdit = False
            colunaId.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            colunaId.OptionsFilter.AllowFilter = False

            colunaId.DisplayFormat.FormatType.ToString()
            colunaId.OptionsColumn.AllowEdit = False
            colunaId.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            colunaId.OptionsFilter.AllowFilter = False

            '*******************************************************************************''
            '                              Fantasia
            '*******************************************************************************'
            Dim colunaFantasia As GridColumn = it.Columns.AddField("Fantasia")
            colunaFantasia.VisibleIndex = 2
            colunaFantasia.DisplayFormat.FormatType.ToString()
            colunaFantasia.OptionsColumn.AllowEdit = False
            colunaFantasia.OptionsFilter.AllowFilter = False


            '*******************************************************************************''
            '                            CARREGA O DATATABLE 
            '*******************************************************************************'
            Dim dt As New DataTable()
            Dim aryDelList As ArrayList
            aryDelList = New ArrayList()

            ' Added with no type, so Check is a String column; that is why the check editor below
            ' uses "1"/"0" strings and GeraRelatorio compares with "1".
            dt.Columns.Add("Check")
            ' Id is typed Integer and carries idloja, which GeraRelatorio puts into each company's
            ' where clause.
            dt.Columns.Add("Id", GetType(Integer))
            dt.Columns.Add("Fantasia")

            '*******************************************************************************''
            '                          Cria a consulta para add no grid
            '*******************************************************************************'

            Sql = "select * from gw_empresasatende order by fantasia asc"

            RealizaConecaoMysql(Sql)

            ' BeginUpdate/EndUpdate batch the data binding and editor assignment into a single
            ' repaint.
            grcempresa.BeginUpdate()
            If RsTabela.HasRows = True Then
                Do While RsTabela.Read()
                    ' Every company starts unticked ("0"), so the user must tick at least one
                    ' before a report can run.
                    dt.Rows.Add("0", RsTabela("idloja"), RsTabela("fantasia"))
                Loop

                grcempresa.DataSource = dt
                RsTabela.Close()

                '*******************************************************************************''
                '                          Adicona o checkbox de seleção
                '*******************************************************************************'
                Dim es As New RepositoryItemCheckEdit()
                es.ValueChecked = "1"
                es.ValueUnchecked = "0"
                es.ValueGrayed = ""
                Dim ee As RepositoryItemCheckEdit = es
                ' Column 0 is the Check column, since it was added first with VisibleIndex 0.
                GridView2.Columns(0).ColumnEdit = ee

            End If

            grcempresa.EndUpdate()

        Catch ex As Exception
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try


    End Sub

    ''' <summary>
    ''' Runs the report in three stages: it validates the inputs, rebuilds the result grid's columns
    ''' and summaries, and then fills a DataTable from one query covering all ticked companies.
    ''' Validation failures show a message and return before the form is disabled. After disabling,
    ''' both the normal path and the Catch path set Me.Enabled back to True.
    ''' </summary>
    Private Sub GeraRelatorio()


        Try
            Dim dblnumEmpresas As Double
            Dim lng As Integer

            ' IsDate is tested on the displayed text before that text is converted to Date, so a
            ' malformed entry gives a message instead of a conversion exception.
            If Not IsDate(dtpinicial.Text) = True Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If Not IsDate(dtpfinal.Text) = True Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            Dim DtInicial As Date
            Dim DtFinal As Date

            DtInicial = dtpinicial.Text
            DtFinal = dtpfinal.Text

            ' Only a start date strictly after the end date is refused; equal dates produce a
            ' one-day report.
            If DtInicial > DtFinal Then
                MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            dtpinicial.Focus()

            '*******************************************************************************''
            '                     VERIFICAR SE TEM PELO MENOS UMA EMPRESA MARCADA 
            '*******************************************************************************'
            For lng = 0 To (GridView2.DataRowCount() - 1)
                GridView2.SelectRow(lng)
                If GridView2.GetRowCellValue(lng, "Check") = "1" Then
                    dblnumEmpresas = dblnumEmpresas + 1
                End If
            Next

            If dblnumEmpresas <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            '*******************************************************************************
            '                             Inicia a classe
            '*******************************************************************************
            Me.Enabled = False
            ' Unbinds the previous results before the columns are cleared and redefined.
            grdcontrol.DataSource = Nothing

            ' Group footers always show, so each manager group displays its Valor total even when
            ' collapsed.
            GridView1.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways

            Dim it As ColumnView = grdcontrol.MainView

            '*******************************************************************************
            '                         Zera as colunas pra add novas
            '*******************************************************************************
            it.Columns.Clear()

            '*******************************************************************************''
            '                              Nome Operador
            '*******************************************************************************'
            Dim colunaOperador As GridColumn = it.Columns.AddField("Operador Caixa")
            colunaOperador.VisibleIndex = GridView1.Columns.Count
            colunaOperador.DisplayFormat.FormatType.ToString()
            colunaOperador.OptionsColumn.AllowEdit = False
            colunaOperador.OptionsFilter.AllowFilter = True
            colunaOperador.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList


            '*******************************************************************************''
            '                              Nome Gerente
            '*******************************************************************************'
            Dim colunaGerente As GridColumn = it.Columns.AddField("Gerente")
            colunaGerente.VisibleIndex = GridView1.Columns.Count
            colunaGerente.DisplayFormat.FormatType.ToString()
            colunaGerente.OptionsColumn.AllowEdit = False
            colunaGerente.OptionsFilter.AllowFilter = True
            colunaGerente.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            '*******************************************************************************''
            '                             Desconto
            '*******************************************************************************'
            Dim colunaDesconto As GridColumn = it.Columns.AddField("Descrição")
            colunaDesconto.VisibleIndex = GridView1.Columns.Count
            colunaDesconto.DisplayFormat.FormatType.ToString()
            colunaDesconto.OptionsColumn.AllowEdit = False
            colunaDesconto.OptionsFilter.AllowFilter = True
            colunaDesconto.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            '*******************************************************************************''
            '                               Numero caixa
            '*******************************************************************************'
            Dim colunaCaixa As GridColumn = it.Columns.AddField("Nº Caixa")
            colunaCaixa.VisibleIndex = GridView1.Columns.Count
            colunaCaixa.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunaCaixa.OptionsColumn.AllowEdit = False
            colunaCaixa.OptionsFilter.AllowFilter = True
            colunaCaixa.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            '*******************************************************************************''
            '                             Numero pedido
            '*******************************************************************************'
            Dim colunapedido As GridColumn = it.Columns.AddField("Nº Pedido")
            colunapedido.VisibleIndex = GridView1.Columns.Count
            colunapedido.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunapedido.OptionsColumn.AllowEdit = False
            colunapedido.OptionsFilter.AllowFilter = True
            colunapedido.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            '*******************************************************************************''
            '                            Periodo
            '*******************************************************************************'
            Dim colunaPeriodo As GridColumn = it.Columns.AddField("Período")
            colunaPeriodo.VisibleIndex = GridView1.Columns.Count
            colunaPeriodo.DisplayFormat.FormatType.ToString()
            colunaPeriodo.OptionsColumn.AllowEdit = False
            colunaPeriodo.OptionsFilter.AllowFilter = True
            colunaPeriodo.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList


            '*******************************************************************************''
            '                                Modulo
            '*******************************************************************************'
            Dim colunaModulo As GridColumn = it.Columns.AddField("Módulo")
            colunaModulo.VisibleIndex = GridView1.Columns.Count
            colunaModulo.DisplayFormat.FormatType.ToString()
            colunaModulo.OptionsColumn.AllowEdit = False
            colunaModulo.OptionsFilter.AllowFilter = True
            colunaModulo.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList


            '*******************************************************************************''
            '                                Mesa ou Cartão
            '*******************************************************************************'
            Dim colunamesacatao As GridColumn = it.Columns.AddField("Mesa/Cartão")
            colunamesacatao.VisibleIndex = GridView1.Columns.Count
            colunamesacatao.DisplayFormat.FormatType.ToString()
            colunamesacatao.OptionsColumn.AllowEdit = False
            colunamesacatao.OptionsFilter.AllowFilter = True
            colunamesacatao.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList


            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            '*******************************************************************************''
            '                            Data Caixa
            '*******************************************************************************'
            Dim colunaBase As GridColumn = it.Columns.AddField("Data Caixa")
            colunaBase.VisibleIndex = GridView1.Columns.Count
            colunaBase.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            colunaBase.OptionsColumn.AllowEdit = False
            colunaBase.OptionsFilter.AllowFilter = True
            colunaBase.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            '*******************************************************************************''
            '                              Data hora 
            '*******************************************************************************'
            Dim colunadthora As GridColumn = it.Columns.AddField("Data Hora")
            colunadthora.VisibleIndex = GridView1.Columns.Count
            colunadthora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunadthora.OptionsColumn.AllowEdit = False
            colunadthora.OptionsFilter.AllowFilter = True
            colunadthora.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            '*******************************************************************************''
            '                              Valor
            '*******************************************************************************'
            Dim colunaValor As GridColumn = it.Columns.AddField("Valor")
            colunaValor.VisibleIndex = GridView1.Columns.Count
            colunaValor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colunaValor.OptionsColumn.AllowEdit = False
            colunaValor.OptionsFilter.AllowFilter = True
            colunaValor.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            ' Formats Valor as currency with two decimals, and both summaries below use the same
            ' format.
            colunaValor.DisplayFormat.FormatString = "{0:c2}"

            '*******************************************************************************
            '                           Valor total
            '*******************************************************************************

            colunaValor.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            ' Total Sum of Valor over all rows, attached to the Valor column.
            colunaValor.SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, "{0:c2}")

            ' Clearing first keeps repeated report runs from piling up duplicate group totals.
            GridView1.GroupSummary.Clear()
            Dim itemSummary As New GridGroupSummaryItem
            itemSummary.FieldName = "Valor"
            itemSummary.SummaryType = DevExpress.Data.SummaryItemType.Sum
            itemSummary.DisplayFormat = "{0:c2}"
            ' Puts the per-group sum under the Valor column in each group footer rather than in
            ' the group row.
            itemSummary.ShowInGroupColumnFooter = colunaValor
            itemSummary.Tag = 2

            GridView1.GroupSummary.Add(itemSummary)
            '*******************************************************************************
            '*******************************************************************************

            Dim dt As New DataTable()

            Dim LinContador As Integer
            Dim mesacartao As String
            Dim strSqlfrm As String
            Dim strSqlword As String
            Dim strSqlfinal As String

            dt.Columns.Add("Operador Caixa")
            dt.Columns.Add("Gerente")
            dt.Columns.Add("Descrição")
            ' Nº Caixa, Nº Pedido, the two date columns and Valor get explicit types so the grid
            ' sorts, filters and sums them as numbers and dates. Columns left untyped are strings.
            dt.Columns.Add("Nº Caixa", GetType(Double))
            dt.Columns.Add("Nº Pedido", GetType(Double))
            dt.Columns.Add("Período")
            dt.Columns.Add("Módulo")
            dt.Columns.Add("Mesa/Cartão", GetType(String))
            dt.Columns.Add("Data Caixa", GetType(DateTime))
            dt.Columns.Add("Data Hora", GetType(DateTime))
            dt.Columns.Add("Valor", GetType(Double))

            strSqlword = ""

            ' numero_pedido and idloja are selected so a MESA or CARTAO row with no table number
            ' can be looked up again in gw_produto_mov.
            strSqlfrm = "select nome_operador,nome_gerente,descricaodesconto_cadastro,numero_caixa,periodo,modulo,mesa,data_base,datahora,valor,numero_pedido,idloja from gw_desconto_produto where "
            ' Largest discounts come first in the reader, and so in the DataTable.
            strSqlfinal = " order by valor desc"

            '*******************************************************************************''
            '                          Cria a consulta para add no grid
            '*******************************************************************************'
            For LinContador = 0 To (GridView2.DataRowCount() - 1)

                GridView2.SelectRow(LinContador)

                If GridView2.GetRowCellValue(LinContador, "Check") = "1" Then

                    If strSqlword = "" Then
                        strSqlword = " excluido=0 and idloja='" & GridView2.GetRowCellValue(LinContador, "Id") & "' and data_base>='" & FormataDataMysql(dtpinicial.Text) & "' and data_base<='" & FormataDataMysql(dtpfinal.Text) & "'"
                    Else
                        strSqlword = strSqlword & " or ( " & " excluido=0 and idloja='" & GridView2.GetRowCellValue(LinContador, "Id") & "' and data_base>='" & FormataDataMysql(dtpinicial.Text) & "' and data_base<='" & FormataDataMysql(dtpfinal.Text) & "')"
                    End If

                End If

            Next

            '*******************************************************************************''
            '                          Carrega a lista com os descontos
            '*******************************************************************************'
            prgbarra.Visible = True
            ' The bar advances one step per row read.
            prgbarra.Properties.Step = 1

            mesacartao = ""

            Dim dt2 As New DataTable()

            ' The earlier check for at least one ticked company guarantees strSqlword is not empty
            ' here, so the where keyword always has a condition after it.
            Sql = strSqlfrm & strSqlword & strSqlfinal

            RealizaConecaoMysql(Sql)

            If RsTabela.HasRows = True Then

                prgbarra.Properties.PercentView = True
                prgbarra.Properties.Maximum = RsTabela.FieldCount
                prgbarra.Properties.Minimum = 0

                Do While RsTabela.Read()

                    ' Only MESA and CARTAO rows show a table/card number. A stored mesa of zero or
                    ' less triggers a lookup of the first gw_produto_mov row with the same order
                    ' and store. For example, modulo "MESA", mesa 0 and numero_pedido 120 take the
                    ' mesa of that order's first movement row, or an empty string if none exists.
                    ' Other modules always get an empty string.
                    If RsTabela("modulo") = "MESA" Or RsTabela("modulo") = "CARTAO" Then
                        If CDbl(RsTabela("mesa")) <= 0 Then

                            dt2 = RealizaConecaoMysqlDataTable("select mesa from gw_produto_mov where numero_pedido='" & RsTabela("numero_pedido") & "' and idloja='" & RsTabela("idloja") & "' limit 0,1")

                            If dt2.Rows.Count > 0 Then
                                mesacartao = dt2.Rows(0)("mesa")
                            Else
                                mesacartao = ""
                            End If
                        Else
                            mesacartao = RsTabela("mesa")
                        End If
                    Else
                        mesacartao = ""
                    End If

                    ' Lets the disabled form repaint the progress bar during a long read.
                    My.Application.DoEvents()

                    ' The argument order must follow the dt column order, not the query's column
                    ' order. Here numero_pedido comes right after numero_caixa, while the select
                    ' lists it near the end.
                    dt.Rows.Add(RsTabela("nome_operador"), RsTabela("nome_gerente"), RsTabela("descricaodesconto_cadastro"), RsTabela("numero_caixa"), RsTabela("numero_pedido"), RsTabela("periodo"), RsTabela("modulo"), mesacartao, RsTabela("data_base"), RsTabela("datahora"), RsTabela("valor"))
                    prgbarra.PerformStep()
                    prgbarra.Update()

                Loop

                ' Binding only after the loop hands the grid one complete table instead of
                ' refreshing it row by row.
                grdcontrol.BeginUpdate()
                grdcontrol.DataSource = dt
                grdcontrol.EndUpdate()

                ' Groups the result by manager so the group footers set up above show each
                ' manager's discount total.
                GridView1.Columns("Gerente").GroupIndex = 2

            End If

            ' Closed whether or not the query returned rows. With no rows the grid stays unbound
            ' and empty, because its data source was set to Nothing earlier.
            RsTabela.Close()

            prgbarra.Visible = False

            Me.Enabled = True

        Catch ex As Exception
            ' Re-enables the form on failure too; otherwise an exception after the disable would
            ' leave the form unusable.
            Me.Enabled = True
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try

    End Sub

    Private Sub BarLargeButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick
        GeraRelatorio()
    End Sub

    Private Sub BarLargeButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem5.ItemClick
        Call VoltaTela()
    End Sub

    ''' <summary>
    ''' ExpandAllGroups = False makes the printout keep each group expanded or collapsed as it is on
    ''' screen. The subtitle is built from the two date texts as typed.
    ''' </summary>
    Private Sub BarLargeButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem2.ItemClick
        '*******************************************************************************''
        '                            IMPRIME RELATORIO
        '*******************************************************************************'
        GridView1.OptionsPrint.ExpandAllGroups = False
        Call FormataImpressaoRelatorio(grdcontrol, "Descontos", "Periodo de " & dtpinicial.Text & " a " & dtpfinal.Text, True, "", GridView2, Nothing, Nothing, False, 100, 40, 0, 0)
    End Sub

    ''' <summary>
    ''' Expand and collapse act on the result grid's manager groups; with no report loaded they have
    ''' nothing to change.
    ''' </summary>
    Private Sub BarLargeButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem3.ItemClick
        Me.GridView1.ExpandAllGroups()
    End Sub

    Private Sub BarLargeButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem4.ItemClick
        Me.GridView1.CollapseAllGroups()
    End Sub

    ''' <summary>
    ''' Keeps the progress bar as wide as the result grid when the form is resized.
    ''' </summary>
    Private Sub frm_relatorio_descontos_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        prgbarra.Width = grdcontrol.Width

    End Sub


End Class
