' Builds a purchase-suggestion report for one store over a date range, from sales recorded in
' gw_produto_mov. On load the store grid is filled with an unchecked Check column. The report
' button checks the dates and requires exactly one checked store. It then sums sold quantities per
' product and expands each product through gw_estoque_fichatecnica into ingredient quantities, or
' keeps the product itself when it has no entries. Those quantities are converted to purchase
' units and staged in gw_relatorio_analisecompra under NumeroCaixa. A second query regroups the
' staged rows per ingredient, optionally subtracts current stock, and binds the result to
' grdcontrol. The readers RsTabela, RsTabela2 and RsTabela3 are nested in that order, so the outer
' reader stays open while the inner ones run.
Imports DevExpress.XtraPrinting.Export.Pdf
Imports MySql.Data.MySqlClient
Public Class frm_compras_analise
    ''' <summary>
    ''' Rebuilds the store grid's columns and fills it from gw_empresasatende, sorted by fantasia,
    ''' with every row starting unchecked as "0". Any exception is passed to GravaErroGeral, leaving
    ''' the grid as far as it was built.
    ''' </summary>
    Private Sub CarregaListaEmpresas()
        Try
            Dim ViewGrid1 = CType(grcempresa.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            Dim coluna As DevExpress.XtraGrid.Columns.GridColumn

            ViewGrid1.Columns.Clear()

            ' Check is the only editable column. It holds the text "0" or "1", and GerarRelatorio
            ' compares it against "1" to find the chosen store.
            coluna = ViewGrid1.Columns.AddField("Check")
            coluna.VisibleIndex = 0
            coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = True
            coluna.OptionsFilter.AllowFilter = False
            coluna = ViewGrid1.Columns.AddField("Id")
            coluna.VisibleIndex = 1
            coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            coluna.OptionsFilter.AllowFilter = False
            coluna.DisplayFormat.FormatType.ToString()
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            coluna.OptionsFilter.AllowFilter = False

            coluna = ViewGrid1.Columns.AddField("Fantasia")
            coluna.VisibleIndex = 2
            coluna.DisplayFormat.FormatType.ToString()
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = False

            Dim dt As New DataTable
            Dim ArrayList As New ArrayList

            ' These DataTable column names must match the grid field names added above so binding
            ' fills them. Check has no type, so it stores strings like the check editor's values.
            dt.Columns.Add("Check")
            dt.Columns.Add("Id", GetType(Integer))
            dt.Columns.Add("Fantasia")

            ' Repainting is suspended while the columns and rows are replaced, and resumed by
            ' EndUpdate below.
            grcempresa.BeginUpdate()
            Sql = "select * from gw_empresasatende order by fantasia asc"
            RealizaConecaoMysql(Sql)
            ' When the query returns no stores, the grid keeps its columns but gets neither a data
            ' source nor the check editor.
            If RsTabela.HasRows Then
                Do While RsTabela.Read
                    dt.Rows.Add("0", RsTabela("idloja"), RsTabela("fantasia"))
                Loop
                grcempresa.DataSource = dt
                RsTabela.Close()
                ' The editor maps checked to "1", unchecked to "0", and an empty cell to the
                ' grayed state. Those are the same strings written into the Check column. It goes
                ' on column 0 of GridView2, the view GerarRelatorio reads the store rows from.
                Dim item As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
                item.ValueChecked = "1"
                item.ValueUnchecked = "0"
                item.ValueGrayed = ""
                Dim it = item
                GridView2.Columns(0).ColumnEdit = it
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
    ''' Escape closes the form. Enter is turned into Tab, so it moves focus to the next control
    ''' instead of submitting anything.
    ''' </summary>
    Private Sub frm_compras_analise_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Both dates start at the current date and time before the store list is loaded.
    ''' </summary>
    Private Sub frm_compras_analise_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        dtpinicial.DateTime = Now
        dtpfinal.DateTime = Now
        CarregaListaEmpresas()
        prgbarra.Visible = False
    End Sub
    ''' <summary>
    ''' Validates the inputs, builds the result grid, computes quantities through the staging table
    ''' and binds the final DataTable. Every early exit happens before the form is disabled, so
    ''' those paths leave nothing to restore.
    ''' </summary>
    Private Sub GerarRelatorio()
        Try
            Dim TotalExcutados As Double
            ' Dates are checked on the editors' text and then converted to Date, so anything
            ' IsDate rejects is refused before any query runs.
            If Not IsDate(dtpinicial.Text) Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If Not IsDate(dtpfinal.Text) Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim dataini As Date
            Dim datafin As Date
            dataini = dtpinicial.Text
            datafin = dtpfinal.Text
            If dataini > datafin Then
                MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            dtpinicial.Focus()

            ' Counts checked store rows. For example, two checked rows give TotalExcutados = 2 and
            ' hit the one-store message, while zero hits the first message. Only exactly one lets
            ' the report continue.
            For x = 0 To GridView2.DataRowCount - 1
                GridView2.SelectRow(x)
                If GridView2.GetRowCellValue(x, "Check") = "1" Then
                    TotalExcutados = TotalExcutados + 1
                End If

            Next
            If TotalExcutados <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If TotalExcutados > 1 Then
                MsgBox("Selecione apenas 1 Empresa por vez,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' The form stays disabled during the long query loops. Both the normal end and the
            ' Catch block enable it again.
            Me.Enabled = False
            grdcontrol.DataSource = Nothing
            ' VisibleIndex is set to GridView1's column count right after each add. That puts each
            ' column after the ones already added, so the display order follows these AddField
            ' calls, not the DataTable's column order.
            Dim ViewGrid = CType(grdcontrol.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            Dim coluna As DevExpress.XtraGrid.Columns.GridColumn

            ViewGrid.Columns.Clear()

            coluna = ViewGrid.Columns.AddField("Código")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = True
            coluna.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            coluna = ViewGrid.Columns.AddField("Produto")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType.ToString()
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = True
            coluna.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            coluna = ViewGrid.Columns.AddField("Grupo")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType.ToString()
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = True
            coluna.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            coluna = ViewGrid.Columns.AddField("SubGrupo")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType.ToString()
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = True
            coluna.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            coluna = ViewGrid.Columns.AddField("Qtd Vendida")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = False
            ' "{0:n3}" shows three decimals with group separators, for example 1234.5 as 1,234.500
            ' under an English culture.
            coluna.DisplayFormat.FormatString = "{0:n3}"

            coluna = ViewGrid.Columns.AddField("Und Venda")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType.ToString()
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = True
            coluna.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            coluna = ViewGrid.Columns.AddField("Fator")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = True
            coluna.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            coluna.DisplayFormat.FormatString = "{0:n3}"
            ' The stock column exists only when chkestoque is checked. The DataTable below adds
            ' its matching column under the same condition, and the row-filling branch must agree
            ' with it.
            If chkestoque.Checked = True Then
                coluna = ViewGrid.Columns.AddField("Estoque Atual")
                coluna.VisibleIndex = GridView1.Columns.Count
                coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                coluna.OptionsColumn.AllowEdit = False
                coluna.OptionsFilter.AllowFilter = False
                coluna.DisplayFormat.FormatString = "{0:n3}"
            End If
            coluna = ViewGrid.Columns.AddField("Quantidade Minima")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = False
            coluna.DisplayFormat.FormatString = "{0:n3}"
            coluna = ViewGrid.Columns.AddField("Sugestão de Compra")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = False
            coluna.DisplayFormat.FormatString = "{0:n3}"
            coluna = ViewGrid.Columns.AddField("Und Compra")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType.ToString()
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = True
            coluna.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

            grdcontrol.DataSource = Nothing

            ' Rows are later added by position in this order: Código, Produto, Qtd Vendida, Und
            ' Venda, Fator, Estoque Atual if enabled, Quantidade Minima, Sugestão de Compra, Und
            ' Compra, Grupo, SubGrupo. That is 11 values with stock and 10 without, so any change
            ' here must be mirrored in both Rows.Add calls.
            Dim DtReporte As New DataTable
            DtReporte.Columns.Add("Código", GetType(Double))
            DtReporte.Columns.Add("Produto", GetType(String))
            DtReporte.Columns.Add("Qtd Vendida", GetType(Double))
            DtReporte.Columns.Add("Und Venda", GetType(String))
            DtReporte.Columns.Add("Fator", GetType(Double))
            If chkestoque.Checked = True Then
                DtReporte.Columns.Add("Estoque Atual", GetType(Double))
            End If
            DtReporte.Columns.Add("Quantidade Minima", GetType(Double))
            DtReporte.Columns.Add("Sugestão de Compra", GetType(Double))
            DtReporte.Columns.Add("Und Compra", GetType(String))
            DtReporte.Columns.Add("Grupo", GetType(String))
            DtReporte.Columns.Add("SubGrupo", GetType(String))
            Dim newItens As String = ""

            ' Clears staging rows for this NumeroCaixa first. Rows left from an earlier run would
            ' otherwise be added into the sums below.
            Sql = "delete from gw_relatorio_analisecompra where numero_caixa='" & NumeroCaixa & "'"
            RealizaConecaoMysql(Sql)
            RsTabela.Close()

            Dim sqlFiltro As String = ""
            Dim sqlSelect As String = ""
            Dim sqlAgrupamento As String = ""

            ' Sales are summed per codigo_produto. descricao and idloja are taken from a row of
            ' each group. The largest sellers come first.
            sqlSelect = "select sum(qtd) as qtd,codigo_produto,descricao,idloja from gw_produto_mov where "
            sqlAgrupamento = " group by codigo_produto order by qtd desc"

            ' With exactly one checked store, only the first branch runs and the filter covers one
            ' store and the inclusive date range. The "or (...)" branch would append further
            ' stores. newItens is empty here, so it adds nothing.
            For x = 0 To GridView2.DataRowCount - 1
                GridView2.SelectRow(x)
                If GridView2.GetRowCellValue(x, "Check") = "1" Then
                    If sqlFiltro = "" Then
                        sqlFiltro = " excluido=0 and idloja='" & GridView2.GetRowCellValue(x, "Id") & "' and data_base>='" & FormataDataMysql(dtpinicial.Text) & "' and data_base<='" & FormataDataMysql(dtpfinal.Text) & "'" & newItens
                    Else
                        sqlFiltro = sqlFiltro & " or ( " & " excluido=0 and idloja='" & GridView2.GetRowCellValue(x, "Id") & "' and data_base>='" & FormataDataMysql(dtpinicial.Text) & "' and data_base<='" & FormataDataMysql(dtpfinal.Text) & "'" & newItens & ")"
                    End If
                End If
            Next

            Sql = sqlSelect & sqlFiltro & sqlAgrupamento
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                Do While RsTabela.Read
                    ' Products whose summed quantity is null are skipped entirely.
                    If Not IsDBNull(RsTabela("qtd")) Then
                        ' Finds the technical-sheet rows where this product is the master for the
                        ' same store. Each row names an ingredient and its quantity per unit of
                        ' the master.
                        Sql = "select * from gw_estoque_fichatecnica where excluido=0 and idloja='" & RsTabela("idloja") & "' and codigo_produtomaster='" & RsTabela("codigo_produto") & "'"
                        RealizaConecaoMysql2(Sql)
                        If RsTabela2.HasRows Then
                            Do While RsTabela2.Read
                                Dim qtdmaster As Double
                                Dim qtdingre As Double
                                Dim qtdfinal As Double
                                qtdmaster = RsTabela("qtd")
                                qtdingre = RsTabela2("qtd")
                                ' The ingredient need is the sold quantity times the per-unit
                                ' amount. For example, 40 sold times 0.25 gives 10.
                                qtdfinal = qtdmaster * qtdingre
                                ' The ingredient's details come from gw_produto for the same
                                ' store. If no row is found, nothing is staged for that
                                ' ingredient.
                                Sql = "select descricao,und_venda,und_compra,fator_conversao,qtd_estoque_minima,grupo,subgrupo from gw_produto where excluido=0 and idloja='" & RsTabela("idloja") & "' and codigo='" & RsTabela2("codigo_insumo") & "'"
                                RealizaConecaoMysql3(Sql)
                                If RsTabela3.HasRows Then
                                    RsTabela3.Read()
                                    Dim fator As Double
                                    fator = RsTabela3("fator_conversao")
                                    Dim qtdcompra As Double
                                    ' Converts sale units to purchase units. For example, 2500
                                    ' with fator_conversao 1000 gives 2.5. A zero fator counts as
                                    ' 1, so the sale quantity is kept as is.
                                    qtdcompra = qtdfinal / IIf(fator = 0, 1, fator)
                                    ' One staging row is inserted per ingredient per master
                                    ' product, so the same ingredient can be staged several times
                                    ' and is summed in the regrouping query. Text fields go
                                    ' through MySqlHelper.EscapeString, and numbers through
                                    ' FormataMoedaMysql.
                                    Sql = "insert into gw_relatorio_analisecompra (idloja,numero_caixa,codigo_insumo,descricao,qtd_venda,und_venda,fator,qtd_compra,und_compra,qtd_minima,grupo,subgrupo) values ('" & RsTabela("idloja") & "','" & NumeroCaixa & "','" & RsTabela2("codigo_insumo") & "','" & MySqlHelper.EscapeString(RsTabela3("descricao").ToString()) & "','" & FormataMoedaMysql(qtdfinal) & "','" & MySqlHelper.EscapeString(RsTabela3("und_venda").ToString()) & "','" & FormataMoedaMysql(fator) & "','" & FormataMoedaMysql(qtdcompra) & "','" & MySqlHelper.EscapeString(RsTabela3("und_compra").ToString()) & "','" & FormataMoedaMysql(RsTabela3("qtd_estoque_minima")) & "','" & MySqlHelper.EscapeString(RsTabela3("grupo").ToString()) & "','" & MySqlHelper.EscapeString(RsTabela3("subgrupo").ToString()) & "')"
                                    RealizaConecaoMysql3(Sql)
                                    RsTabela3.Close()
                                End If
                                RsTabela3.Close()
                            Loop
                        Else
                            ' With no sheet rows, the product counts as its own ingredient, and
                            ' the sold total is used unchanged as qtdfinal. It is stored under
                            ' codigo_insumo, so it merges with the same code staged as an
                            ' ingredient of another product.
                            RsTabela2.Close()
                            Dim qtdmaster As Double
                            Dim qtdingre As Double
                            Dim qtdfinal As Double
                            qtdmaster = RsTabela("qtd")
                            qtdingre = RsTabela("qtd")
                            qtdfinal = qtdmaster
                            Sql = "select descricao,und_venda,und_compra,fator_conversao,qtd_estoque_minima,grupo,subgrupo from gw_produto where excluido=0 and idloja='" & RsTabela("idloja") & "' and codigo='" & RsTabela("codigo_produto") & "'"
                            RealizaConecaoMysql3(Sql)
                            If RsTabela3.HasRows Then
                                RsTabela3.Read()
                                Dim fator As Double
                                fator = RsTabela3("fator_conversao")
                                Dim qtdcompra As Double
                                ' Same conversion as above. For example, 12 with fator_conversao 6
                                ' gives 2, and a zero fator leaves 12.
                                qtdcompra = qtdfinal / IIf(fator = 0, 1, fator)
                                Sql = "insert into gw_relatorio_analisecompra (idloja,numero_caixa,codigo_insumo,descricao,qtd_venda,und_venda,fator,qtd_compra,und_compra,qtd_minima,grupo,subgrupo) values ('" & RsTabela("idloja") & "','" & NumeroCaixa & "','" & RsTabela("codigo_produto") & "','" & MySqlHelper.EscapeString(RsTabela3("descricao").ToString()) & "','" & FormataMoedaMysql(qtdfinal) & "','" & MySqlHelper.EscapeString(RsTabela3("und_venda").ToString()) & "','" & FormataMoedaMysql(fator) & "','" & FormataMoedaMysql(qtdcompra) & "','" & MySqlHelper.EscapeString(RsTabela3("und_compra").ToString()) & "','" & FormataMoedaMysql(RsTabela3("qtd_estoque_minima")) & "','" & MySqlHelper.EscapeString(RsTabela3("grupo").ToString()) & "','" & MySqlHelper.EscapeString(RsTabela3("subgrupo").ToString()) & "')"
                                RealizaConecaoMysql3(Sql)
                                RsTabela3.Close()
                            End If
                            RsTabela3.Close()
                        End If
                        RsTabela2.Close()
                    End If
                Loop
            End If
            RsTabela.Close()

            Dim qtdcompraprd As Double = 0
            Dim qtdminima As Double = 0


            ' Regroups the staged rows per ingredient code. qtd_compra and qtd_venda are summed,
            ' while qtd_minima, fator, the units, grupo and subgrupo come from one row of each
            ' group. Results are ordered by descending purchase quantity.
            Sql = "select sum(qtd_compra) as qtd_compra,qtd_minima,codigo_insumo,descricao,sum(qtd_venda) as qtd_venda,und_venda,fator,und_compra,grupo,subgrupo,idloja from gw_relatorio_analisecompra where numero_caixa='" & NumeroCaixa & "' group by codigo_insumo order by qtd_compra desc"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows Then
                Do While RsTabela.Read
                    ' Lets the message loop run on each row so the window keeps repainting while
                    ' the form is disabled.
                    My.Application.DoEvents()

                    Dim Estoque As Double
                    ' Current stock is fetched only when chkestoque is checked. A negative stock
                    ' is treated as 0, so it never raises the suggestion.
                    If chkestoque.Checked = True Then
                        Estoque = ObtemQtdEstoqueProduto(RsTabela("codigo_insumo"), RsTabela("idloja"))
                        If Estoque < 0 Then
                            Estoque = 0
                        End If
                    Else
                        Estoque = 0
                    End If
                    qtdcompraprd = RsTabela("qtd_compra")
                    qtdminima = RsTabela("qtd_minima")
                    Dim totalcompra As Double
                    ' The suggestion is the need plus the minimum, less stock, and never below
                    ' zero. For example, qtd_compra 2.5, minimum 1 and stock 3 give 0.5, while
                    ' stock 4 gives 0.
                    If (qtdcompraprd + qtdminima) > Estoque Then
                        totalcompra = (qtdcompraprd + qtdminima) - Estoque

                    Else
                        totalcompra = 0
                    End If
                    If chkestoque.Checked = True Then
                        ' The two calls differ only by the Estoque value. Their argument order
                        ' must follow the DataTable's columns, not the grid's display order.
                        DtReporte.Rows.Add(RsTabela("codigo_insumo"), RsTabela("descricao"), RsTabela("qtd_venda"), RsTabela("und_venda"), RsTabela("fator"), Estoque, RsTabela("qtd_minima"), totalcompra, RsTabela("und_compra"), RsTabela("grupo"), RsTabela("subgrupo"))
                    Else
                        DtReporte.Rows.Add(RsTabela("codigo_insumo"), RsTabela("descricao"), RsTabela("qtd_venda"), RsTabela("und_venda"), RsTabela("fator"), RsTabela("qtd_minima"), totalcompra, RsTabela("und_compra"), RsTabela("grupo"), RsTabela("subgrupo"))
                    End If

                Loop
            End If
            RsTabela.Close()

            ' Staging rows for this NumeroCaixa are removed once read, so the table only holds
            ' data while a report is running.
            Sql = "delete from gw_relatorio_analisecompra where numero_caixa='" & NumeroCaixa & "'"
            RealizaConecaoMysql(Sql)
            RsTabela.Close()
            ' Clearing the data source before assigning the new table makes the grid rebind to the
            ' new columns.
            grdcontrol.DataSource = Nothing
            grdcontrol.DataSource = DtReporte
            ' Groups are expanded and column widths fitted to the loaded data.
            GridView1.ExpandAllGroups()
            GridView1.BestFitColumns()
            Me.Enabled = True
            ' prgpainel is hidden on both the normal and the error path.
            prgpainel.Visible = False
        Catch ex As Exception
            Me.Enabled = True
            prgpainel.Visible = False
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the report with the current dates, store check and stock option.
    ''' </summary>
    Private Sub BarLargeButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem1.ItemClick
        GerarRelatorio()
    End Sub
    Private Sub BarLargeButtonItem5_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem5.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Expands every group in the result view. The button below collapses them.
    ''' </summary>
    Private Sub BarLargeButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem3.ItemClick
        GridView1.ExpandAllGroups()
    End Sub

    Private Sub BarLargeButtonItem4_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem4.ItemClick
        GridView1.CollapseAllGroups()
    End Sub

    Private Sub BarLargeButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarLargeButtonItem2.ItemClick
        ' Printing follows the groups' current expanded or collapsed state, with group footers and
        ' the footer panel printed bold on white. The report title and a period line built from
        ' both date texts are passed to FormataImpressaoRelatorio together with grdcontrol and
        ' GridView2.
        GridView1.OptionsPrint.ExpandAllGroups = False
        GridView1.OptionsPrint.UsePrintStyles = True
        GridView1.AppearancePrint.GroupFooter.BackColor = Color.White
        GridView1.AppearancePrint.GroupFooter.Font = New Font(GridView1.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
        GridView1.AppearancePrint.FooterPanel.Font = New Font(GridView1.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
        GridView1.AppearancePrint.FooterPanel.BackColor = Color.White
        MdlFuncoesGerais.FormataImpressaoRelatorio(grdcontrol, "Análise de Compras", "Periodo de " & dtpinicial.Text & " a " & dtpfinal.Text, True, "", GridView2, Nothing, Nothing, False, 100, 40, 0, 0)
    End Sub
End Class
