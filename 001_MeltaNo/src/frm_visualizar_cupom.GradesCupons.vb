' Builds and fills the grids and chart of the coupon viewing form from MySQL data.
' CarregaDadosCupons drives the main flow. It rebuilds the coupon grid columns through
' CriagridCupons and reads gw_recebimento_caixa rows for the current store into a local DataTable,
' optionally for one cash register chosen in cbocaixa. It then sums gw_caixa_detalha by payment
' description into a second table, which is bound both to GridControl4 and to ChartControl1.
' CarregaCaixas fills cbocaixa and sets its starting text, and that text decides which query
' branches run. The column-setup methods share one pattern: one CriaColunaGridGeral call per
' column, then a 10-point font for header, rows and footer, with any exception passed to
' GravaErroGeral.
Imports DevExpress.XtraCharts
Imports MeltaNo.DXSample
Imports MySql.Data.MySqlClient

Partial Public Class frm_visualizar_cupom
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sets up the coupon grid's columns with one CriaColunaGridGeral call per field of the table
    ''' built in CarregaDadosCupons, using the same captions in the same order; only the first call
    ''' passes True as third argument. Money columns use "{0:c2}", the current culture's currency
    ''' format with two decimals, so 12.5 shows as a currency amount with two decimal places.
    ''' </summary>
    Private Sub CriagridCupons()
        Try

            GridControl1.DataSource = Nothing

            CriaColunaGridGeral(GridView1, GridControl1, True, "Nº Caixa", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Cupom", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Data", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Nª Pedido", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Total Venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Dinheiro", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Cheque", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Cartão", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Ticket", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Cortesia", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Pendura", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Total Recebimento", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Repique", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Módulo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Periodo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Cpf/Cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "ECF/SAT/NFCe", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Nº Cupom", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView1, GridControl1, False, "Excluido", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            ' Reuses the row font when it is already 10 points and otherwise builds a new 10-point
            ' font of the same family. The Font(String, Single) constructor gives regular style,
            ' so a bold or italic row font loses its style. The same object then goes to header,
            ' rows and footer.
            Dim fonte = GridView1.Appearance.Row.Font
            If fonte.Size <> 10 Then fonte = New Font(fonte.Name, 10)
            GridView1.Appearance.HeaderPanel.Font = fonte
            GridView1.Appearance.Row.Font = fonte
            GridView1.Appearance.FooterPanel.Font = fonte
        Catch ex As Exception
            ' The exception is handed to GravaErroGeral and not rethrown, so a failure midway
            ' leaves the columns added so far in place and the caller carries on.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets up the two columns of the payment-method grid, "Espécie" and a currency "Valor",
    ''' matching the column names of the datarecebimento table built in CarregaDadosCupons. Unlike
    ''' CriagridCupons, it always creates a new 10-point font.
    ''' </summary>
    Private Sub CriagridFormasRecebimento()
        Try

            GridControl4.DataSource = Nothing

            CriaColunaGridGeral(GridView4, GridControl4, True, "Espécie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView4, GridControl4, False, "Valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            Dim fonte = New Font(GridView4.Appearance.Row.Font.Name, 10)
            GridView4.Appearance.HeaderPanel.Font = fonte
            GridView4.Appearance.Row.Font = fonte
            GridView4.Appearance.FooterPanel.Font = fonte
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the coupon list, then the payment totals, then the chart, all filtered by idloja and
    ''' by the register in cbocaixa. Both result tables are built locally and bound directly, so
    ''' each call replaces whatever the grids and chart showed before.
    ''' </summary>
    Private Sub CarregaDadosCupons()
        Try

            CriagridCupons()
            GridControl1.DataSource = Nothing

            ' The first value is passed as the second argument of the coupon query only; the other
            ' queries in this file pass 1 there.
            Dim xNumeroRandow = GeraNumeroRandow()
            Dim xnumeroRandow2 = GeraNumeroRandow()


            Dim data As DataTable
            Dim datarecebimento As DataTable

            ' Two-column table that feeds both GridControl4 and ChartControl1; its column names
            ' are the ones the chart binds to through SeriesDataMember and ValueDataMembers below.
            datarecebimento = New DataTable
            datarecebimento.Columns.Add("Espécie", GetType(String))
            datarecebimento.Columns.Add("Valor", GetType(Double))


            ' Column order here is the argument order of the data.Rows.Add call in the loop below,
            ' which fills rows by position; adding, removing or moving a column means changing
            ' that call the same way. Names match the captions given in CriagridCupons.
            data = New DataTable
            data.Columns.Add("Nº Caixa", GetType(Double))
            data.Columns.Add("Cupom", GetType(Double))
            data.Columns.Add("Operador", GetType(String))
            data.Columns.Add("Data", GetType(DateTime))
            data.Columns.Add("Nª Pedido", GetType(Double))
            data.Columns.Add("Total Venda", GetType(Double))
            data.Columns.Add("Dinheiro", GetType(Double))
            data.Columns.Add("Cheque", GetType(Double))
            data.Columns.Add("Cartão", GetType(Double))
            data.Columns.Add("Ticket", GetType(Double))
            data.Columns.Add("Cortesia", GetType(Double))
            data.Columns.Add("Pendura", GetType(Double))
            data.Columns.Add("Total Recebimento", GetType(Double))
            data.Columns.Add("Repique", GetType(Double))
            data.Columns.Add("Módulo", GetType(String))
            data.Columns.Add("Periodo", GetType(String))
            data.Columns.Add("Cpf/Cnpj", GetType(String))
            data.Columns.Add("ECF/SAT/NFCe", GetType(String))
            data.Columns.Add("Nº Cupom", GetType(String))
            data.Columns.Add("Excluido", GetType(String))

            Dim ds As DataTable = New DataTable

            If cbocaixa.Text = "" Then cbocaixa.Text = "Todos"
            If cbocaixa.Text = "Todos" Then

                ds = RealizaConecaoMysqlDinamicaDataTable("select * from gw_recebimento_caixa where idloja='" & idloja & "' order by cupom desc", xNumeroRandow, 30, True)

            Else

                ' The register number is escaped with MySqlHelper.EscapeString before it is joined
                ' into the query; descending order on cupom puts the highest coupon number first.
                ds = RealizaConecaoMysqlDinamicaDataTable("select * from gw_recebimento_caixa where idloja='" & idloja & "' and numero_caixa='" & MySqlHelper.EscapeString(cbocaixa.Text) & "' order by cupom desc", xNumeroRandow, 30, True)

            End If


            ' With no rows the table stays empty but is still bound, so the grid shows only
            ' headers and footer.
            If ds.Rows.Count > 0 Then

                For i As Integer = 0 To ds.Rows.Count - 1
                    ' Each source row becomes one grid row. Total Recebimento is 0 whenever
                    ' excluido is not 0, so a sum over that column leaves out excluded coupons;
                    ' for example, a row with excluido 1 and total_recebimento 50 shows 0 and
                    ' "SIM". Repique comes from CarregaValorRepique for the order number, one call
                    ' per row. Nº Cupom takes coo_ecf when status_ecf is "ECF" and
                    ' sat_numero_cupom otherwise; IIf evaluates both branches, so both columns
                    ' must exist in the result.
                    data.Rows.Add(ds.Rows(i)("numero_caixa"), ds.Rows(i)("cupom"), ds.Rows(i)("nome_operador"), (ds.Rows(i)("datahora")), ds.Rows(i)("numero_pedido"), ds.Rows(i)("total_produto"), ds.Rows(i)("dinheiro"), ds.Rows(i)("cheque"), ds.Rows(i)("cartao"), ds.Rows(i)("ticket"), ds.Rows(i)("cortesia"), ds.Rows(i)("pendura"), IIf(ds.Rows(i)("excluido") = 0, (ds.Rows(i)("total_recebimento")), 0), CarregaValorRepique(ds.Rows(i)("numero_pedido")), ds.Rows(i)("modulo"), ds.Rows(i)("periodo"), ds.Rows(i)("cpf"), ds.Rows(i)("status_ecf"), IIf(ds.Rows(i)("status_ecf") = "ECF", ds.Rows(i)("coo_ecf"), ds.Rows(i)("sat_numero_cupom")), IIf(ds.Rows(i)("excluido") = 0, "NÃO", "SIM"))
                Next
            End If

            ds = Nothing

            ' Bound only after the columns exist, since CriagridCupons ran at the start of this
            ' method.
            GridControl1.DataSource = data

            PadraoFiltro(GridView1)

            GridView1.OptionsView.ShowGroupPanel = False
            GridView1.OptionsView.RowAutoHeight = True
            ' With column auto width off and the horizontal scroll bar always shown, the 20
            ' columns keep their best-fit widths and scroll sideways instead of being squeezed
            ' into the view.
            GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
            GridView1.OptionsView.ColumnAutoWidth = False
            GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
            GridView1.OptionsView.ShowFooter = True
            ' Best fit runs after binding, so widths follow the loaded data.
            GridView1.BestFitColumns()



            'Carrega as formas de recebimento


            ds = Nothing

            If cbocaixa.Text = "Todos" Then

                ' For all registers, sums every entry of the store with excluido=0, fechado=0 and
                ' a nonzero numero_fechamento. For one register, it instead uses that register and
                ' the closing number in NumeroFechamentoCaixa. Rows are grouped by descricao and
                ' sorted largest total first; for example, entries Dinheiro 30, Dinheiro 20 and
                ' Cartão 40 give Dinheiro 50 then Cartão 40.
                ds = RealizaConecaoMysqlDinamicaDataTable("select descricao,sum(valor) as valor from gw_caixa_detalha where idloja='" & idloja & "' and excluido=0 and fechado=0 and numero_fechamento<>0 group by descricao order by valor desc", 1, 30, True)

            Else

                ds = RealizaConecaoMysqlDinamicaDataTable("select descricao,sum(valor) as valor from gw_caixa_detalha where idloja='" & idloja & "' and excluido=0 and fechado=0 and numero_caixa='" & MySqlHelper.EscapeString(cbocaixa.Text) & "' and numero_fechamento='" & NumeroFechamentoCaixa & "' group by descricao order by valor desc", 1, 30, True)

            End If


            If ds.Rows.Count > 0 Then

                For i As Integer = 0 To ds.Rows.Count - 1
                    datarecebimento.Rows.Add(ds.Rows(i)("descricao"), ds.Rows(i)("valor"))
                Next
            End If

            ' Clearing the data source before assigning the new table makes the grid drop its
            ' previous binding first.
            GridControl4.DataSource = Nothing
            GridControl4.DataSource = datarecebimento

            PadraoFiltro(GridView4)

            GridView4.OptionsView.ShowGroupPanel = False
            GridView4.OptionsView.RowAutoHeight = True
            ' Auto width is on here, so the two columns stretch to the grid width, unlike the
            ' coupon grid.
            GridView4.OptionsView.ColumnAutoWidth = True
            GridView4.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
            GridView4.OptionsView.ShowFooter = True
            GridView4.BestFitColumns()


            ' Data source, titles and series are cleared before rebinding, so a repeated load does
            ' not keep series from the previous call.
            ChartControl1.DataSource = Nothing

            ChartControl1.Titles.Clear()


            ChartControl1.Series.Clear()

            With ChartControl1

                .DataSource = datarecebimento

                ' With SeriesDataMember set to "Espécie", the chart creates one series per
                ' distinct description from SeriesTemplate. Each series uses that description as
                ' its argument and the summed Valor as its value, so every payment method becomes
                ' its own single-point series.
                .SeriesDataMember = "Espécie"
                .SeriesTemplate.ArgumentDataMember = "Espécie"

                .SeriesTemplate.ValueDataMembers.AddRange(New String() {"Valor"})

                ' An empty begin text leaves each generated series named only by its description
                ' value.
                .SeriesNameTemplate.BeginText = ""

                .Legend.Visible = False
                .Dock = DockStyle.Fill

            End With

            ' The loop reaches series already in the Series collection; setting LabelsVisibility
            ' on SeriesTemplate covers the series generated from the data.
            For i As Integer = 0 To ChartControl1.Series.Count - 1
                ChartControl1.Series(i).LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            Next
            ChartControl1.SeriesTemplate.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True

            ChartControl1.ToolTipEnabled = DevExpress.Utils.DefaultBoolean.False


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub CarregaCaixas()
        Try


            Dim xNumeroRandow2 = GeraNumeroRandow()


            Dim ds As DataTable = New DataTable

            ' Grouping by numero_caixa yields each register once, however many coupons it has.
            ds = RealizaConecaoMysqlDinamicaDataTable("select numero_caixa from gw_recebimento_caixa where idloja='" & idloja & "' group by numero_caixa order by numero_caixa asc", 1, 30, True)

            If ds.Rows.Count > 0 Then

                For i As Integer = 0 To ds.Rows.Count - 1
                    cbocaixa.Items.Add(ds.Rows(i)("numero_caixa"))
                Next
            End If

            cbocaixa.Items.Add("Todos")

            cbocaixa.Text = NumeroCaixa

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the eleven columns of the product-detail grid GridView3. Qtd uses "{0:n3}", three
    ''' decimals, so 2 shows as 2.000 in a culture with a period separator, while the money columns
    ''' use currency with two decimals. Código is the only call here that passes False as tenth
    ''' argument, as in CriaColunasProdutos.
    ''' </summary>
    Private Sub CriaColunasProdutosDetalhe()

        Try

            CriaColunaGridGeral(GridView3, GridControl3, True, "Data", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView3, GridControl3, False, "Atendente", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView3, GridControl3, False, "Terminal", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView3, GridControl3, False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView3, GridControl3, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView3, GridControl3, False, "V.Unitário", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView3, GridControl3, False, "Und", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView3, GridControl3, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView3, GridControl3, False, "Desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView3, GridControl3, False, "Acréscimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView3, GridControl3, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            ' A new 10-point font of the row font's family, regular style, shared by header, rows
            ' and footer.
            Dim fonte = New Font(GridView3.Appearance.Row.Font.Name, 10)
            GridView3.Appearance.HeaderPanel.Font = fonte
            GridView3.Appearance.Row.Font = fonte
            GridView3.Appearance.FooterPanel.Font = fonte

        Catch ex As Exception
            ' Errors are logged through GravaErroGeral and swallowed, so the form keeps running
            ' with whichever columns were added.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Sets up the six columns of the product summary grid GridView5: code, description, group,
    ''' subgroup, a three-decimal quantity and a currency total. It then gives header, rows and
    ''' footer the same new 10-point font.
    ''' </summary>
    Private Sub CriaColunasProdutos()

        Try

            CriaColunaGridGeral(GridView5, GridControl5, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView5, GridControl5, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView5, GridControl5, False, "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView5, GridControl5, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView5, GridControl5, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, True, "{0:n3}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(GridView5, GridControl5, False, "Total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, False, 0.0F, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            Dim fonte = New Font(GridView5.Appearance.Row.Font.Name, 10)
            GridView5.Appearance.HeaderPanel.Font = fonte
            GridView5.Appearance.Row.Font = fonte
            GridView5.Appearance.FooterPanel.Font = fonte

        Catch ex As Exception
            ' As in the other setup methods, the exception goes to GravaErroGeral and is not
            ' rethrown.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


End Class
