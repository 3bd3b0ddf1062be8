' Lists the companies from gw_empresasatende in a checkable grid, builds one SQL query from the
' checked companies and the option controls, and shows the summed amounts in a pivot grid by year,
' species (Espécie) and month. Load calls CarregaListaEmpresas and then MontaBasePivo, which
' defines the pivot fields once. Each GeraRelatorio run only swaps the pivot's DataTable, whose
' column names must match those fields. The module-level Sql and Rstabela carry each query and its
' reader between this form and RealizaConecaoMysql. The print button passes the pivot, and
' optionally ChartControl1, to FormataImpressaoRelatorio with a timestamped file name.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Printing
Imports DevExpress.Utils
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraCharts
Imports DevExpress.XtraCharts.Designer
Imports DevExpress.XtraCharts.Localization
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPivotGrid
Imports System.Data.Odbc

Public Class frm_financeiro_fatanomes
    ''' <summary>
    ''' Data-area field bound to the "Valor" column of the report table. MontaBasePivo sets its
    ''' currency format and adds it to the pivot alongside the three local fields.
    ''' </summary>
    Dim fieldExtendedPrice As PivotGridField = New PivotGridField("Valor", PivotArea.DataArea)
    Dim CampoAno As PivotGridField = New PivotGridField("Ano", PivotArea.RowArea)


    ''' <summary>
    ''' Single exit point, shared by the Esc key handler and BarLargeButtonItem5.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Close()
    End Sub


    Private Sub frm_financeiro_fatanomes_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the company grid from scratch. The Check column holds the strings "0" and "1", not
    ''' Booleans, and GeraRelatorio compares against "1" when deciding which idloja values go into
    ''' the query.
    ''' </summary>
    Private Sub CarregaListaEmpresas()
        Try
            Dim columnView1 As DevExpress.XtraGrid.Views.Base.ColumnView = CType(grcempresa.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)

            ' Clearing first keeps the grid from collecting duplicate Check, Id and Fantasia
            ' columns if this runs again.
            columnView1.Columns.Clear()

            'Column1
            Dim coluna_marcado As GridColumn = columnView1.Columns.AddField("Check")
            coluna_marcado.VisibleIndex = 0

            coluna_marcado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric


            coluna_marcado.OptionsColumn.AllowEdit = True

            coluna_marcado.OptionsFilter.AllowFilter = False

            'Column1
            Dim column As GridColumn = columnView1.Columns.AddField("Id")
            column.VisibleIndex = 1

            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = False
            column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default 'alinhamento
            column.OptionsFilter.AllowFilter = False
            Dim codigoFormat = column.DisplayFormat.FormatType.ToString
            column.OptionsColumn.AllowEdit = False
            column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default 'alinhamento
            column.OptionsFilter.AllowFilter = False

            'Column3
            Dim column3 As GridColumn = columnView1.Columns.AddField("Fantasia")
            column3.VisibleIndex = 2
            Dim fantasiaFormat = column3.DisplayFormat.FormatType.ToString
            column3.OptionsColumn.AllowEdit = False
            column3.OptionsFilter.AllowFilter = False


            Dim g_dt As New DataTable
            Dim Linha As New ArrayList

            ' No type is given, so Check is a String column. This is why the check editor below
            ' maps "1" and "0" rather than True and False.
            g_dt.Columns.Add("Check")
            g_dt.Columns.Add("Id", GetType(Int32))
            g_dt.Columns.Add("Fantasia")

            'Carrega as empresas cadastradas 
            grcempresa.BeginUpdate()
            Sql = "select * from gw_empresasatende order by fantasia asc"
            Call RealizaConecaoMysql(Sql)

            ' With no companies the grid keeps its columns but gets no DataSource and no check
            ' editor, and GeraRelatorio then finds zero checked rows and stops with its message.
            If Rstabela.HasRows Then

                Do While Rstabela.Read
                    ' Every company starts unchecked ("0"), and the store key idloja is kept as Id
                    ' for the WHERE clauses built later.
                    g_dt.Rows.Add("0", Rstabela("idloja"), Rstabela("fantasia"))
                Loop
                grcempresa.DataSource = g_dt
                Rstabela.Close()

                ' The check editor writes "1" or "0" back into the string cell. A value of ""
                ' shows as grayed, which GeraRelatorio treats as unchecked.
                Dim repocheck As New RepositoryItemCheckEdit
                repocheck.ValueChecked = "1"
                repocheck.ValueUnchecked = "0"
                repocheck.ValueGrayed = ""
                ' Column 0 is the Check column because it was added first, with VisibleIndex 0.
                GridView2.Columns(0).ColumnEdit = repocheck
            End If


            grcempresa.EndUpdate()

        Catch ex As Exception
            ' Errors are handed to GravaErroGeral and the form stays open with whatever the grid
            ' holds.
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The company list is loaded before the pivot fields are defined. Neither depends on the
    ''' other, but both must exist before GeraRelatorio runs.
    ''' </summary>
    Private Sub frm_financeiro_fatanomes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call CarregaListaEmpresas()
        Call MontaBasePivo()
    End Sub

    Private Sub PivotGridControl1_BoundDataChanged(sender As Object, e As EventArgs)

        Dim obj As ChartControl = CType(sender, ChartControl)


    End Sub




    ''' <summary>
    ''' Counts the checked companies and then picks one of three SQL shapes from chkconciliado and
    ''' optdatavenda. It adds one OR-joined condition group per checked company, runs the query, and
    ''' turns each result row into Ano/Espécie/Mês/Valor rows for the pivot.
    ''' </summary>
    Private Sub GeraRelatorio()
        Dim strsql As String
        Dim GrupoSql As String
        Dim GrupoNome As String

        Dim strsqlentrada As String
        Dim GrupoSqlentrada As String
        Dim GrupoNomeentrada As String

        Try

            Dim totalempresas As Double

            ' Moving focus to an option button takes focus off the company grid before its Check
            ' values are read.
            If optanocorrente.Checked = True Then
                optanocorrente.Focus()
            Else : optanoperiodo.Focus()
            End If

            'Valida se há empresa selecionada
            For i = 0 To GridView2.DataRowCount - 1
                GridView2.SelectRow(i)
                ' A cell counts only if it equals the string "1". Unchecked "0" and grayed ""
                ' cells are skipped.
                If GridView2.GetRowCellValue(i, "Check") = "1" Then
                    totalempresas += 1
                End If
            Next

            ' With zero companies the method leaves before disabling the form, so the user can fix
            ' the selection right away.
            If totalempresas <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If


            ' The form is disabled while the query runs and the table is built. It is enabled
            ' again after the pivot is bound.
            Me.Enabled = False


            Dim dtRateio As New DataTable

            'Cria a Tabela
            dtRateio.Columns.Add("Ano", GetType(Date))
            dtRateio.Columns.Add("Espécie", GetType(String))
            dtRateio.Columns.Add("Mês", GetType(Date))
            dtRateio.Columns.Add("Valor", GetType(Double))

            Dim campoDataEntrada As String
            Dim campoFiltroEntrada As String
            Dim campoFiltroNumero2 As String
            Dim dataI As String
            Dim dataF As String

            Dim campoDataSaida As String
            Dim campoOrderEntrada As String
            Dim campoOrderSaida As String

            campoDataEntrada = ""
            GrupoSqlentrada = ""
            campoFiltroEntrada = ""
            GrupoSql = ""
            GrupoSqlentrada = ""
            campoFiltroNumero2 = ""
            ' Bounds of the current year, for example 01/01/2025 to 31/12/2025. They are used only
            ' when optanocorrente is checked and always go through FormataDataMysql before
            ' entering the SQL.
            dataI = "01/01/" + Date.Now.Year.ToString
            dataF = "31/12/" + Date.Now.Year.ToString

            strsql = ""
            strsqlentrada = ""


            'Variaveis da consulta
            campoOrderSaida = "data_base_abertura,codigo"
            campoOrderEntrada = "data_base_abertura,codigo"
            GrupoNomeentrada = "data_base_abertura,codigo"

            ' These replace the values set just above and are the ones the GROUP BY clauses use.
            ' The preconciliacao part groups by creditor/debtor and date, the prelancamento part
            ' by species and date, and the outer query by codigo and date.
            campoOrderSaida = "id_credordevedor,data_base_abertura"
            campoOrderEntrada = "id_especie,data_base"
            GrupoNomeentrada = "codigo,data_base_abertura"

            ' Conciliated mode joins two inner queries with UNION ALL inside an outer SELECT that
            ' re-sums bruto, desconto, acrescimo and liquido. The "from (" opened in strsqlentrada
            ' is closed by GrupoNome's ") AS UnionTable".
            If chkconciliado.Checked = True Then

                ' Sale-date mode takes the date from data_base_abertura and data_base. The other
                ' branch uses data_atualizacao and datahora. Both alias the chosen date as mes and
                ' ano, so the row reader below needs no branch.
                If optdatavenda.Checked = True Then


                    '--------------------Dados do Caixa Operador
                    strsqlentrada = "SELECT codigo_cliente,nome_fantasia,razao_social,id_credordevedor as codigo,sum(bruto) as bruto,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(liquido) as liquido,fantasia,numero_caixa,data_base_abertura,(data_base_abertura) as mes,(data_base_abertura) as ano,numero_fechamento from ( SELECT codigo_cliente,nome_fantasia,razao_social,id_credordevedor,sum(valor_bruto) as bruto,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(liquido) as liquido,fantasia,numero_caixa,data_base_abertura,(data_base_abertura) as mes,(data_base_abertura) as ano,numero_fechamento FROM gw_financeiro_preconciliacao where "
                    GrupoSql = " group by " + campoOrderSaida

                    '--------------------Dados do Caixa Operador
                    campoDataEntrada = " UNION ALL SELECT codigo_cliente,fantasia as nome_fantasia,razao as razao_social,id_especie as codigo,sum(valor) as bruto,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(liquido) as liquido, descricao_especie as fantasia,numero_caixa,data_base as data_base_abertura,(data_base) as mes,(data_base) as ano,numero_orcamento as numero_fechamento FROM gw_financeiro_prelancamento WHERE "
                    GrupoSqlentrada = " group by " + campoOrderEntrada

                    GrupoNome = " ) AS UnionTable GROUP BY " + GrupoNomeentrada

                Else

                    '--------------------Dados do Caixa Operador
                    strsqlentrada = "SELECT codigo_cliente,nome_fantasia,razao_social,id_credordevedor as codigo,sum(bruto) as bruto,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(liquido) as liquido,fantasia,numero_caixa,data_base_abertura,(data_base_abertura) as mes,(data_base_abertura) as ano,numero_fechamento from ( SELECT codigo_cliente,nome_fantasia,razao_social,id_credordevedor,sum(valor_bruto) as bruto,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(liquido) as liquido,fantasia,numero_caixa,data_atualizacao as data_base_abertura,(data_atualizacao) as mes,(data_atualizacao) as ano,numero_fechamento FROM gw_financeiro_preconciliacao where "
                    GrupoSql = " group by " + campoOrderSaida

                    '--------------------Dados do Caixa Operador
                    campoDataEntrada = " UNION ALL SELECT codigo_cliente,fantasia as nome_fantasia,razao as razao_social,id_especie as codigo,sum(valor) as bruto,sum(desconto) as desconto,sum(acrescimo) as acrescimo,sum(liquido) as liquido, descricao_especie as fantasia,numero_caixa,datahora as data_base_abertura,(datahora) as mes,(datahora) as ano,numero_orcamento as numero_fechamento FROM gw_financeiro_prelancamento WHERE "
                    GrupoSqlentrada = " group by " + campoOrderEntrada

                    GrupoNome = " ) AS UnionTable GROUP BY " + GrupoNomeentrada

                End If


            Else

                '---------------------------Recebimento Movimento
                strsql = "select id,sum(dinheiro) as dinheiro,sum(cheque) as cheque,sum(cartao) as cartao,sum(ticket) as ticket,sum(liquido) as liquido,sum(cortesia) as cortesia, sum(pendura) as pendura,numero_caixa,data_base,(data_base) as mes,(data_base) as ano,numero_abertura as numero_fechamento from gw_recebimento_mov where "
                GrupoNomeentrada = " group by data_base"

            End If

            campoDataSaida = ""

            'Adiciona as empresas selecionadas
            For i = 0 To GridView2.DataRowCount - 1
                GridView2.SelectRow(i)
                If GridView2.GetRowCellValue(i, "Check") = "1" Then

                    ' An empty campoDataSaida marks the first checked company. In conciliated mode
                    ' campoFiltroEntrada is built in step with it for the second half of the
                    ' union.
                    If campoDataSaida = "" Then


                        If chkconciliado.Checked = True Then

                            If optdatavenda.Checked = True Then

                                If optanocorrente.Checked = True Then

                                    ' Only finalized, non-deleted CREDITO rows of the store count,
                                    ' and prelancamento rows need only to be finalized and
                                    ' non-deleted. The year bounds compare the date columns
                                    ' directly.
                                    campoDataSaida = "finalizado=1 and excluido=0 and credito_debito='" & "CREDITO" & "' and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and data_base_abertura>='" & FormataDataMysql(dataI) & "' and data_base_abertura<='" & FormataDataMysql(dataF) & "'"
                                    campoFiltroEntrada = "finalizado=1 and excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and data_base>='" & FormataDataMysql(dataI) & "' and data_base<='" & FormataDataMysql(dataF) & "'"

                                Else

                                    ' Without optanocorrente no date bounds are added, so every
                                    ' date of the store is included.
                                    campoDataSaida = "finalizado=1 and excluido=0 and credito_debito='" & "CREDITO" & "' and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'"
                                    campoFiltroEntrada = "finalizado=1 and excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'"

                                End If

                            Else

                                If optanocorrente.Checked = True Then

                                    ' MySQL DATE() drops the time part, so entries at any hour on
                                    ' 31/12 still pass the upper bound.
                                    campoDataSaida = "finalizado=1 and excluido=0 and credito_debito='" & "CREDITO" & "' and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and date(data_base_abertura)>=('" & FormataDataMysql(dataI) & "') and date(data_base_abertura)<=('" & FormataDataMysql(dataF) & "')"
                                    campoFiltroEntrada = "finalizado=1 and excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and date(datahora)>=('" & FormataDataMysql(dataI) & "') and date(datahora)<=('" & FormataDataMysql(dataF) & "')"

                                Else

                                    campoDataSaida = "finalizado=1 and excluido=0 and credito_debito='" & "CREDITO" & "' and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'"
                                    campoFiltroEntrada = "finalizado=1 and excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'"

                                End If

                            End If


                        Else

                            If optanocorrente.Checked = True Then

                                ' The receipts table is filtered only on excluido, store and,
                                ' optionally, data_base. No finalizado or CREDITO condition
                                ' applies here.
                                campoDataSaida = "excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and data_base>='" & FormataDataMysql(dataI) & "' and data_base<='" & FormataDataMysql(dataF) & "'"

                            Else

                                campoDataSaida = "excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'"

                            End If

                        End If

                    Else

                        If chkconciliado.Checked = True Then

                            If optdatavenda.Checked = True Then

                                If optanocorrente.Checked = True Then

                                    campoDataSaida = campoDataSaida & " or ( " & "finalizado=1 and excluido=0 and credito_debito='" & "CREDITO" & "' and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and data_base_abertura>='" & FormataDataMysql(dataI) & "' and data_base_abertura<='" & FormataDataMysql(dataF) & "')"
                                    campoFiltroEntrada = campoFiltroEntrada & " or ( " & "finalizado=1 and excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and data_base>='" & FormataDataMysql(dataI) & "' and data_base<='" & FormataDataMysql(dataF) & "')"

                                Else

                                    campoDataSaida = campoDataSaida & " or ( " & "finalizado=1 and excluido=0 and credito_debito='" & "CREDITO" & "' and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'" & ")"
                                    campoFiltroEntrada = campoFiltroEntrada & " or ( " & "finalizado=1 and excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'" & ")"

                                End If

                            Else

                                If optanocorrente.Checked = True Then

                                    campoDataSaida = campoDataSaida & " or ( " & "finalizado=1 and excluido=0 and credito_debito='" & "CREDITO" & "' and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and date(data_base_abertura)>=('" & FormataDataMysql(dataI) & "') and date(data_base_abertura)<=('" & FormataDataMysql(dataF) & "'))"
                                    campoFiltroEntrada = campoFiltroEntrada & " or ( " & "finalizado=1 and excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and date(datahora)>=('" & FormataDataMysql(dataI) & "') and date(datahora)<=('" & FormataDataMysql(dataF) & "'))"

                                Else

                                    campoDataSaida = campoDataSaida & " or ( " & "finalizado=1 and excluido=0 and credito_debito='" & "CREDITO" & "' and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'" & ")"
                                    campoFiltroEntrada = campoFiltroEntrada & " or ( " & "finalizado=1 and excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'" & ")"

                                End If


                            End If

                        Else

                            If optanocorrente.Checked = True Then

                                campoDataSaida = campoDataSaida & " or ( " & "excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and data_base>='" & FormataDataMysql(dataI) & "' and data_base<='" & FormataDataMysql(dataF) & "')"

                            Else

                                campoDataSaida = campoDataSaida & " or ( " & "excluido=0 and idloja='" & GridView2.GetRowCellValue(i, "Id") & "'" & ")"

                            End If

                        End If
                    End If


                End If

            Next

            ' The order of concatenation is what makes the query valid. It runs outer select,
            ' first WHERE, its GROUP BY, UNION ALL select, second WHERE, its GROUP BY, then the
            ' closing outer GROUP BY. Non-conciliated mode is select, WHERE, GROUP BY.
            If chkconciliado.Checked = True Then

                Sql = strsqlentrada + campoDataSaida + GrupoSql + campoDataEntrada + campoFiltroEntrada + GrupoSqlentrada + GrupoNome

            Else

                Sql = strsql + campoDataSaida + GrupoNomeentrada

            End If


            Call RealizaConecaoMysql(Sql)

            ' Conciliated rows give one pivot row each, with fantasia as species and liquido as
            ' value. Each receipts row is split into six rows, one per payment type, so those six
            ' labels become the Espécie rows and the liquido total is not shown.
            If Rstabela.HasRows Then
                Do While Rstabela.Read


                    If chkconciliado.Checked = True Then

                        dtRateio.Rows.Add(Rstabela("ano"), Rstabela("fantasia"), Rstabela("mes"), Rstabela("liquido"))

                    Else

                        dtRateio.Rows.Add(Rstabela("ano"), "DINHEIRO", Rstabela("mes"), Rstabela("dinheiro"))
                        dtRateio.Rows.Add(Rstabela("ano"), "CHEQUE", Rstabela("mes"), Rstabela("cheque"))
                        dtRateio.Rows.Add(Rstabela("ano"), "CARTAO", Rstabela("mes"), Rstabela("cartao"))
                        dtRateio.Rows.Add(Rstabela("ano"), "TICKET", Rstabela("mes"), Rstabela("ticket"))
                        dtRateio.Rows.Add(Rstabela("ano"), "CORTESIA", Rstabela("mes"), Rstabela("cortesia"))
                        dtRateio.Rows.Add(Rstabela("ano"), "PENDURA", Rstabela("mes"), Rstabela("pendura"))

                    End If

                Loop
            End If
            ' The reader is closed whether or not rows came back. An empty result simply gives an
            ' empty pivot.
            Rstabela.Close()

            ' Clearing and reassigning the DataSource rebinds the pivot to the new table. The
            ' fields added once in MontaBasePivo stay in place and pick up the matching columns
            ' again.
            PivotGridControl1.DataSource = Nothing

            Dim FieldImportadoMarca As PivotGridField = New PivotGridField("Ano", PivotArea.RowArea)

            PivotGridControl1.DataSource = dtRateio
            PivotGridControl1.BestFit()
            ' The whole pivot is exposed as chart data after each new report. Clicking the pivot
            ' switches this to the selected cells only.
            PivotGridControl1.OptionsChartDataSource.SelectionOnly = False

            Me.Enabled = True

        Catch ex As Exception
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Defines the pivot layout once. Ano and Espécie are nested row levels, Mês forms the columns
    ''' grouped by calendar month, and Valor is summed in the cells. Every field name must equal a
    ''' column of the DataTable built in GeraRelatorio.
    ''' </summary>
    Private Sub MontaBasePivo()
        Try

            Dim FieldImportadoEsp As PivotGridField = New PivotGridField("Ano", PivotArea.RowArea)
            FieldImportadoEsp.Caption = "Ano"
            FieldImportadoEsp.GroupInterval = PivotGroupInterval.DateYear

            Dim FieldImportadoEsp2 As PivotGridField = New PivotGridField("Espécie", PivotArea.RowArea)
            FieldImportadoEsp2.Caption = "Espécie"

            Dim FieldImportadoMarca As PivotGridField = New PivotGridField("Mês", PivotArea.ColumnArea)
            FieldImportadoMarca.Caption = "Mês"
            FieldImportadoMarca.GroupInterval = PivotGroupInterval.DateMonth

            fieldExtendedPrice.CellFormat.FormatType = FormatType.Numeric
            fieldExtendedPrice.Caption = "Valor"
            ' "{0:c2}" shows values in the current culture's currency with two decimals.
            fieldExtendedPrice.CellFormat.FormatString = "{0:c2}"
            fieldExtendedPrice.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
            fieldExtendedPrice.Options.AllowFilter = DevExpress.Utils.DefaultBoolean.False

            PivotGridControl1.Fields.AddRange(FieldImportadoEsp, FieldImportadoEsp2, FieldImportadoMarca, fieldExtendedPrice)

            ' AreaIndex 0 keeps Ano as the outer row level, with Espécie nested under each year.
            FieldImportadoEsp.AreaIndex = 0

            ' Months cannot be re-sorted from their header and keep the pivot's default ordering.
            FieldImportadoMarca.Options.AllowSort = DevExpress.Utils.DefaultBoolean.False

            PivotGridControl1.OptionsView.ShowColumnGrandTotals = True ' Total por Ano
            PivotGridControl1.OptionsView.ShowColumnTotals = False
            PivotGridControl1.OptionsView.ShowColumnGrandTotalHeader = False
            PivotGridControl1.OptionsView.ShowGrandTotalsForSingleValues = False

            ' Row totals give a subtotal for each year across its species.
            PivotGridControl1.OptionsView.ShowRowTotals = True

            PivotGridControl1.Appearance.FieldValueGrandTotal.Options.UseTextOptions = True
            PivotGridControl1.Appearance.FieldValueGrandTotal.TextOptions.HAlignment = HorzAlignment.Default

            PivotGridControl1.Appearance.FieldHeader.TextOptions.HAlignment = HorzAlignment.Default
            PivotGridControl1.Appearance.FilterHeaderArea.TextOptions.HAlignment = HorzAlignment.Default
            PivotGridControl1.Appearance.FieldValue.TextOptions.HAlignment = HorzAlignment.Default
            PivotGridControl1.Appearance.GrandTotalCell.TextOptions.HAlignment = HorzAlignment.Default

        Catch ex As Exception
            Call GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Cells under ordinary column values that hold no number, such as a month with no rows for a
    ''' species, show 0 instead of blank. Total columns are not changed here.
    ''' </summary>
    Private Sub pivotGridControl1_CustomCellValue(sender As Object, e As PivotCellValueEventArgs) Handles PivotGridControl1.CustomCellValue

        If e.ColumnValueType = PivotGridValueType.Value Then

            If IsNumeric(e.Value) Then
                e.Value = e.Value
            Else
                e.Value = 0
            End If

        End If
    End Sub

    ''' <summary>
    ''' Builds or refreshes the report from the current selection and options.
    ''' </summary>
    Private Sub BarLargeButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick
        Call GeraRelatorio()
    End Sub


    ''' <summary>
    ''' Ensures the Relatorios\Pdf folder exists under the application folder, builds a
    ''' unique-per-moment file name, and passes the pivot, plus the chart when chkgrafico is
    ''' checked, to FormataImpressaoRelatorio.
    ''' </summary>
    Private Sub BarLargeButtonItem7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem7.ItemClick

        Dim strrecord_file_path As String
        Dim strtitulo As String

        Try

            If Directory.Exists(Application.StartupPath & "\Relatorios") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\Relatorios")
            End If
            If Directory.Exists(Application.StartupPath & "\Relatorios\Pdf") = False Then
                Directory.CreateDirectory(Application.StartupPath & "\Relatorios\Pdf")
            End If

            ' The title reflects only optdatavenda. It reads the same whether or not chkconciliado
            ' is checked.
            If optdatavenda.Checked = True Then
                strtitulo = "Faturamento (Data da Venda)"
            Else
                strtitulo = "Faturamento (Data da Conciliação)"
            End If

            ' The name joins the date string with hour, minute, second and millisecond, none
            ' zero-padded. With a dd/MM/yyyy culture, 15/03/2025 at 9:05:07.042 gives "15/03/2025"
            ' + "9" + "5" + "7" + "42", and removing "/" yields "1503202595742".
            Dim stroperador As String() = New String() {Date.Now.Date, Date.Now.Hour, Date.Now.Minute, Date.Now.Second, Date.Now.Millisecond}
            strrecord_file_path = String.Concat(stroperador)
            strrecord_file_path = Replace(strrecord_file_path, "/", "")
            strrecord_file_path = Replace(strrecord_file_path, ":", "")

            ' CodigoOperador and NumeroCaixa are prefixed to the timestamp, and the name ends in
            ' ".png".
            strrecord_file_path = Application.StartupPath & "\Relatorios\Pdf\" & CodigoOperador & NumeroCaixa & strrecord_file_path & ".png"


            ' The only difference between the two calls is whether ChartControl1 is passed as the
            ' seventh argument.
            If chkgrafico.Checked = False Then
                Call FormataImpressaoRelatorio(PivotGridControl1, strtitulo, "", True, strrecord_file_path, Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            Else

                Call FormataImpressaoRelatorio(PivotGridControl1, strtitulo, "", True, strrecord_file_path, Nothing, ChartControl1, Nothing, False, 100, 40, 0, 0)
            End If

        Catch ex As Exception
            ' Errors here are shown to the user in a message box, not logged through
            ' GravaErroGeral.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

    Private Sub BarLargeButtonItem5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarLargeButtonItem5.ItemClick
        Call VoltaTela()
    End Sub

    ''' <summary>
    ''' After a click, only the selected pivot cells are exposed as chart data. GeraRelatorio
    ''' switches this back to the whole pivot.
    ''' </summary>
    Private Sub PivotGridControl1_Click(sender As Object, e As EventArgs) Handles PivotGridControl1.Click
        PivotGridControl1.OptionsChartDataSource.SelectionOnly = True

    End Sub
End Class
