''' <summary>
''' Builds DevExpress charts of sales totals for a period and a grouping, and draws them into the
''' ChartControl held in Grafico. Callers first set the properties: the dates, the chart, the chart
''' type and the sector, or the sales table in DtDadosVendaProduto. Each chart method then sums the
''' source rows per label into a two-column table and sorts it so the smallest total comes first. It
''' then clears the chart's series and titles, adds one single-point series per label, and writes
''' the grand total in the title. CarregaVendaPeriodoGrafico and CarregaVendaProduto fetch rows
''' through the shared vendasProduto object, while the other chart methods read DtDadosVendaProduto.
''' Each Carrega method rethrows any error as a plain Exception that carries only the original
''' message.
''' </summary>
Public Class cls_informacoes_alertas
    Public Filtro As New cls_rpt_financeiro_contas_filtro
    ''' <summary>
    ''' Shared by CarregaVendaPeriodoGrafico and CarregaVendaProduto; each call overwrites its store
    ''' id and period before loading, so no earlier setting survives between calls.
    ''' </summary>
    Private vendasProduto As New cls_rpt_vendas_produtos
    ''' <summary>
    ''' Reused for every row in CarregaVendaPeriodoGrafico; each lookup reloads its product fields,
    ''' so the label is read right after the lookup that filled it.
    ''' </summary>
    Private cadastroProduto As New cls_produto_venda
    Private _dataInicial As Date
    Private _dataFinal As Date
    ''' <summary>
    ''' Every chart method dereferences this directly, so Grafico must be assigned before any of
    ''' them runs; otherwise the resulting error surfaces as the rethrown plain Exception.
    ''' </summary>
    Private _grafico As DevExpress.XtraCharts.ChartControl
    Private _tipoGrafico As DevExpress.XtraCharts.ViewType
    ''' <summary>
    ''' Picks both the column names and the product field used as label in
    ''' CarregaVendaPeriodoGrafico; only Descricao, Grupo and SubGrupo are handled there.
    ''' </summary>
    Private _setorGraficoInformacoes As SetorGrafico
    Private _dtDadosVendaProduto As DataTable
    ''' <summary>
    ''' Source table for the chart methods that do not query by themselves. Each method expects a
    ''' Total column convertible by CDbl plus its own label column: Descrição, SubGrupo, Módulo or
    ''' Vendedor.
    ''' </summary>
    Public Property DtDadosVendaProduto As DataTable
        Get
            Return _dtDadosVendaProduto
        End Get
        Set(value As DataTable)
            _dtDadosVendaProduto = value
        End Set
    End Property
    Public Property SetorGraficoInformacoes As SetorGrafico
        Get
            Return _setorGraficoInformacoes
        End Get
        Set(value As SetorGrafico)
            _setorGraficoInformacoes = value
        End Set
    End Property
    Public Property TipoGrafico As DevExpress.XtraCharts.ViewType
        Get
            Return _tipoGrafico
        End Get
        Set(value As DevExpress.XtraCharts.ViewType)
            _tipoGrafico = value
        End Set
    End Property
    Public Property Grafico As DevExpress.XtraCharts.ChartControl
        Get
            Return _grafico
        End Get
        Set(value As DevExpress.XtraCharts.ChartControl)
            _grafico = value
        End Set
    End Property
    Public Property DataFinal As Date
        Get
            Return _dataFinal
        End Get
        Set(value As Date)
            _dataFinal = value
        End Set
    End Property
    Public Property DataInicial As Date
        Get
            Return _dataInicial
        End Get
        Set(value As Date)
            _dataInicial = value
        End Set
    End Property

    ''' <summary>
    ''' Loads the period's sales through vendasProduto and totals them per label chosen by the
    ''' sector. The totals become an ascending bar set in the chart, with the sum of every row in
    ''' the title.
    ''' </summary>
    Sub CarregaVendaPeriodoGrafico()
        Try
            Dim dtSoma, dt, dvProduto As DataTable, textoGrafico As String
            Dim dv As DataView, campoArg, campoVal As String
            Dim series As DevExpress.XtraCharts.Series
            dt = New DataTable
            dtSoma = New DataTable
            textoGrafico = ""
            campoArg = ""
            campoVal = ""
            Dim somaTotal As Double = 0.0
            ' Each sector sets the column names here. The names chosen become the sum
            ' table columns and the series name.
            Select Case _setorGraficoInformacoes
                Case SetorGrafico.Descricao
                    campoArg = "Descrição"
                    campoVal = "Total"
                Case SetorGrafico.Grupo
                    campoArg = "Grupo"
                    campoVal = "Total"
                Case SetorGrafico.SubGrupo
                    campoArg = "SubGrupo"
                    campoVal = "Total"
            End Select
            '=======================================================================
            ' INICIALIZA A DATA TABLE RETORNO DA SOMA
            '-----------------------------------------------------------------------
            Dim passagem As Boolean = False
            ' The sum table takes the sector's names, so the later lookups by campoArg and
            ' campoVal and the series name all refer to these same two columns.
            dtSoma.Columns.Add(campoArg, GetType(String))
            dtSoma.Columns.Add(campoVal, GetType(Double))
            '=======================================================================
            '  PASSA OS PARAMETROS PAR A FUNÇÃO DE GERAR
            '-----------------------------------------------------------------------------------
            vendasProduto.IdLojaCadastro = Idloja
            ' The period is set on vendasProduto itself here, not on its Filtro as in
            ' CarregaVendaProduto.
            vendasProduto.DataInicial = _dataInicial
            vendasProduto.DataFinal = _dataFinal
            ' The result must offer codigo_produto and total columns; several rows can resolve to
            ' the same label, which is why totals are merged below.
            dt = vendasProduto.CarregaInformacoesVendasAgrupadoAnoMesProduto
            For linha As Integer = 0 To dt.Rows.Count - 1
                ' A product code of "0" skips the product lookup and takes the fixed label, as
                ' does a product that fails to load.
                If dt.Rows(linha).Item("codigo_produto") = "0" Then
                    textoGrafico = "Gw"
                Else
                    cadastroProduto.IdLojaCadastro = Idloja
                    ' The lookup fills cadastroProduto's fields; the label is taken from them only
                    ' when it reports success.
                    If cadastroProduto.CarregaVariaveisProdutoSelecionado(dt.Rows(linha).Item("codigo_produto"), "") Then
                        Select Case _setorGraficoInformacoes
                            Case SetorGrafico.Descricao
                                textoGrafico = cadastroProduto.DescricaoProduto
                            Case SetorGrafico.Grupo
                                textoGrafico = cadastroProduto.SubGrupo
                            Case SetorGrafico.SubGrupo
                                textoGrafico = cadastroProduto.SubGrupo
                        End Select
                    Else
                        textoGrafico = "Gw"
                    End If
                End If
                '-----------------------------------------------------------------------------------
                ' SOMA A DATA TABLE DE RETORNO DAS VENDAS POR PRODUTO NO PERIDO
                passagem = False
                ' Linear search for an existing row with the same label; the cost grows with rows
                ' times distinct labels, which stays small for typical label counts.
                For soma As Integer = 0 To dtSoma.Rows.Count - 1
                    If dtSoma.Rows(soma).Item(campoArg).ToString = textoGrafico Then
                        ' Adds this row's total to the running sum for its label. For example,
                        ' rows A 10, B 5 and A 3 end as A 13 and B 5.
                        dtSoma.Rows(soma).Item(campoVal) = CDbl(dtSoma.Rows(soma).Item(campoVal)) + CDbl(dt.Rows(linha).Item("total"))
                        passagem = True
                        Exit For
                    End If
                Next
                ' No matching label was found, so the label starts a new row with its first total.
                If passagem = False Then
                    dtSoma.Rows.Add(textoGrafico, dt.Rows(linha).Item("total"))
                End If
                ' The grand total counts every source row, including rows whose label is later
                ' left off the chart for being empty.
                somaTotal += CDbl(dt.Rows(linha).Item("total"))
            Next
            dv = New DataView(dtSoma)
            ' Ascending order means the largest total is added last. Continuing the example, the
            ' order is B 5 then A 13, and the title shows the formatted 18.
            dv.Sort = " " & campoVal & " ASC"
            dvProduto = dv.ToTable
            series = New DevExpress.XtraCharts.Series(campoArg, _tipoGrafico)
            series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
            ' Clearing first keeps repeated calls from stacking old series and titles on the same
            ' chart.
            _grafico.Series.Clear()
            _grafico.Titles.Clear()
            Dim title As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
            ' Formatting of the amount is delegated to FormataMoedaBrasil2CasasDecimais.
            title.Text = ("Total R$ " & FormataMoedaBrasil2CasasDecimais(somaTotal))
            _grafico.Titles.Add(title)
            For linha As Integer = 0 To dvProduto.Rows.Count - 1
                ' A fresh series per label, each holding one point under the same series name; the
                ' legend is hidden afterwards, so the repeated names never show.
                series = New DevExpress.XtraCharts.Series(campoArg, _tipoGrafico)
                ' Rows with an empty label get no bar, though their value is still in the title
                ' total.
                If dvProduto.Rows(linha).Item(campoArg).ToString <> "" Then
                    series.Points.Add(New DevExpress.XtraCharts.SeriesPoint(dvProduto.Rows(linha).Item(campoArg).ToString, dvProduto.Rows(linha).Item(campoVal).ToString))
                    series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True 'Define como visivel o label do grafico
                    _grafico.Series.Add(series)
                End If
                series = Nothing
            Next

            _grafico.Legend.Visible = False
            'ARROA DATA TABLE QUE RECEBE O TRABALHO DE SOMA
            dt = Nothing
        Catch ex As Exception
            ' Only the message survives; the original exception type and stack trace are not
            ' carried to the caller.
            Throw New Exception(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Bar chart of the ten best-selling products (totals per Descrição of DtDadosVendaProduto), smallest
    ''' first, with the total of all sales in the title.
    ''' </summary>
    Sub CarregaGraficoDezMaisVendidos()
        Try
            Dim dt As New DataTable
            dt.Columns.Add("Descrição", GetType(String))
            dt.Columns.Add("Total", GetType(Double))
            Dim total As Double = 0
            ' Totals are merged per description with DataTable.Select instead of a nested loop;
            ' the column name is bracketed so the expression parser reads the accented name as one
            ' identifier.
            For Each linha As DataRow In DtDadosVendaProduto.Rows
                ' Doubling single quotes lets a description containing an apostrophe match its own
                ' row instead of breaking the filter expression.
                Dim achado() As DataRow = dt.Select("[Descrição] = '" & Replace(linha("Descrição").ToString, "'", "''") & "'")
                If achado.Length > 0 Then
                    ' The matched row is updated in place, so later rows with the same description
                    ' keep adding to it.
                    achado(0)("Total") = CDbl(achado(0)("Total")) + CDbl(linha("Total"))
                Else
                    dt.Rows.Add(linha("Descrição").ToString, CDbl(linha("Total")))
                End If
                ' The title total covers every product, not only the ten that get a bar.
                total += CDbl(linha("Total"))
            Next
            _grafico.Series.Clear()
            _grafico.Titles.Clear()
            ' Sorts all summed rows by Total descending, keeps the first ten and reverses them, so
            ' the smallest of the ten is drawn first. With twelve products at 50, 45, ... down to
            ' 5, the two lowest are dropped and the bars run from 10 up to 50.
            Dim maiores = dt.Select("", "Total DESC").Take(10).Reverse()
            For Each linha As DataRow In maiores
                ' One single-point series per product; the qualitative scale treats each
                ' description as a category instead of trying to parse it as a number or date.
                Dim series As New DevExpress.XtraCharts.Series("Produto", DevExpress.XtraCharts.ViewType.Bar)
                series.Points.Add(New DevExpress.XtraCharts.SeriesPoint(linha("Descrição").ToString, linha("Total").ToString))
                series.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Qualitative
                series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True
                _grafico.Series.Add(series)
            Next
            _grafico.Legend.Visible = False
            Dim title As New DevExpress.XtraCharts.ChartTitle()
            title.Text = ("Total R$ " & FormataMoedaBrasil2CasasDecimais(total))
            _grafico.Titles.Add(title)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Totals DtDadosVendaProduto per SubGrupo and draws them as bars, smallest first, with the sum
    ''' of all rows in the title.
    ''' </summary>
    Sub CarregaGraficoSubGrupo()
        Try
            Dim title As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
            Dim series As New DevExpress.XtraCharts.Series("SubGrupo", DevExpress.XtraCharts.ViewType.Bar)
            Dim dt As New DataTable
            '--------------------------------------------------------------------------------------
            ' DECLARAÇAO DE VARIAVEIS
            Dim passagem As Boolean = False
            Dim somaTotal, total As Double
            somaTotal = 0.0
            total = 0
            dt.Columns.Add("SubGrupo", GetType(String))
            dt.Columns.Add("Total", GetType(Double))
            _grafico.Series.Clear()
            _grafico.Titles.Clear()
            dt.Rows.Clear()
            '--------------------------------------------------------------------------------------
            '-------------------------------------------------------------------------------------------------
            ' SOMA AS VENDAS POR PRODUTO
            '-------------------------------------------------------------------------------------------------
            For linha As Integer = 0 To DtDadosVendaProduto.Rows.Count - 1
                passagem = False
                For linhaTotal As Integer = 0 To dt.Rows.Count - 1
                    ' The match is done with late-bound equality on the raw column values, so the
                    ' labels are compared as stored in the source table.
                    If dt.Rows(linhaTotal).Item("SubGrupo") = DtDadosVendaProduto.Rows(linha).Item("SubGrupo") Then
                        dt.Rows(linhaTotal).Item("Total") = CDbl(dt.Rows(linhaTotal).Item("Total")) + CDbl(DtDadosVendaProduto.Rows(linha).Item("Total"))
                        passagem = True
                        Exit For
                    End If
                Next
                '--------------------------------------------------------------------------------------------------------------
                If passagem = False Then
                    dt.Rows.Add(DtDadosVendaProduto.Rows(linha).Item("SubGrupo"), DtDadosVendaProduto.Rows(linha).Item("Total"))
                End If
                ' Every source row adds to the title total, even one whose SubGrupo is later
                ' skipped for being empty.
                total += CDbl(DtDadosVendaProduto.Rows(linha).Item("Total"))
                '--------------------------------------------------------------------------------------------------------------
            Next
            '------------------------------------------------------------------------------------------------------------
            ' GRAVA AS INFORMAÇOES EM GRAFICO PARA APRESENTAÇAO
            '------------------------------------------------------------------------------------------------------------
            Dim dv1 As New DataView(dt)
            dv1.Sort = " Total DESC"
            Dim dt1 = dv1.ToTable
            dv1 = Nothing
            '---------------------------------------------------------
            Dim dv2 As New DataView(dt)
            ' The table actually drawn is this ascending copy, so bars grow from left to right in
            ' the order they are added.
            dv2.Sort = " Total ASC"
            dt1 = Nothing
            dt1 = dv2.ToTable
            For linha As Integer = 0 To dt1.Rows.Count - 1
                series = New DevExpress.XtraCharts.Series("SubGrupo", DevExpress.XtraCharts.ViewType.Bar)
                ' Unlike the Módulo and Vendedor charts, an empty SubGrupo gets no bar at all
                ' rather than a placeholder label.
                If dt1.Rows(linha).Item("SubGrupo").ToString <> "" Then
                    series.Points.Add(New DevExpress.XtraCharts.SeriesPoint(dt1.Rows(linha).Item("SubGrupo").ToString, dt1.Rows(linha).Item("Total").ToString))
                    series.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Qualitative
                    series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True 'Define como visivel o label do grafico
                    _grafico.Series.Add(series)
                End If
                series = Nothing
            Next
            _grafico.Legend.Visible = False
            title = Nothing
            title = New DevExpress.XtraCharts.ChartTitle()
            title.Text = ("Total R$ " & FormataMoedaBrasil2CasasDecimais(total))
            ' Titles are cleared again right before adding, so the chart ends with exactly one
            ' title.
            _grafico.Titles.Clear()
            _grafico.Titles.Add(title)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same totalling and drawing as CarregaGraficoSubGrupo, but grouped by the Módulo column of
    ''' DtDadosVendaProduto.
    ''' </summary>
    Sub CarregaGraficoModulo()
        Try
            Dim title As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
            Dim series As New DevExpress.XtraCharts.Series("Módulo", DevExpress.XtraCharts.ViewType.Bar)
            Dim dt As New DataTable
            '--------------------------------------------------------------------------------------
            ' DECLARAÇAO DE VARIAVEIS
            Dim passagem As Boolean = False
            Dim somaTotal, total As Double
            somaTotal = 0.0
            total = 0
            dt.Columns.Add("Módulo", GetType(String))
            dt.Columns.Add("Total", GetType(Double))
            _grafico.Series.Clear()
            _grafico.Titles.Clear()
            dt.Rows.Clear()
            '--------------------------------------------------------------------------------------
            '-------------------------------------------------------------------------------------------------
            ' SOMA AS VENDAS POR PRODUTO
            '-------------------------------------------------------------------------------------------------
            For linha As Integer = 0 To DtDadosVendaProduto.Rows.Count - 1
                passagem = False
                For linhaTotal As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(linhaTotal).Item("Módulo") = DtDadosVendaProduto.Rows(linha).Item("Módulo") Then
                        dt.Rows(linhaTotal).Item("Total") = CDbl(dt.Rows(linhaTotal).Item("Total")) + CDbl(DtDadosVendaProduto.Rows(linha).Item("Total"))
                        passagem = True
                        Exit For
                    End If
                Next
                '--------------------------------------------------------------------------------------------------------------
                If passagem = False Then
                    ' A Módulo seen for the first time starts its own row with that row's total.
                    dt.Rows.Add(DtDadosVendaProduto.Rows(linha).Item("Módulo"), DtDadosVendaProduto.Rows(linha).Item("Total"))
                End If
                total += CDbl(DtDadosVendaProduto.Rows(linha).Item("Total"))
                '--------------------------------------------------------------------------------------------------------------
            Next
            '------------------------------------------------------------------------------------------------------------
            ' GRAVA AS INFORMAÇOES EM GRAFICO PARA APRESENTAÇAO
            '------------------------------------------------------------------------------------------------------------
            Dim dv1 As New DataView(dt)
            dv1.Sort = " Total DESC"
            Dim dt1 = dv1.ToTable
            dv1 = Nothing
            '---------------------------------------------------------
            Dim dv2 As New DataView(dt)
            dv2.Sort = " Total ASC"
            dt1 = Nothing
            dt1 = dv2.ToTable
            Dim Modulo As String = ""
            For linha As Integer = 0 To dt1.Rows.Count - 1
                series = New DevExpress.XtraCharts.Series("Módulo", DevExpress.XtraCharts.ViewType.Bar)
                ' An empty Módulo still gets a bar, shown under the N.DEFINIDO label so its share
                ' stays visible.
                If dt1.Rows(linha).Item("Módulo").ToString <> "" Then
                    Modulo = dt1.Rows(linha).Item("Módulo").ToString
                Else
                    Modulo = "N.DEFINIDO"
                End If
                ' The total is passed as text and the chart parses it as the point value; the
                ' qualitative scale keeps each label as its own category.
                series.Points.Add(New DevExpress.XtraCharts.SeriesPoint(Modulo, dt1.Rows(linha).Item("Total").ToString))
                series.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Qualitative
                series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True 'Define como visivel o label do grafico
                _grafico.Series.Add(series)
                series = Nothing
            Next
            _grafico.Legend.Visible = False
            title = Nothing
            title = New DevExpress.XtraCharts.ChartTitle()
            title.Text = ("Total R$ " & FormataMoedaBrasil2CasasDecimais(total))
            _grafico.Titles.Clear()
            _grafico.Titles.Add(title)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same totalling and drawing as CarregaGraficoModulo, grouped by the Vendedor column of
    ''' DtDadosVendaProduto.
    ''' </summary>
    Sub CarregaGraficoVendedor()
        Try
            Dim title As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle()
            Dim series As New DevExpress.XtraCharts.Series("Vendedor", DevExpress.XtraCharts.ViewType.Bar)
            Dim dt As New DataTable
            '--------------------------------------------------------------------------------------
            ' DECLARAÇAO DE VARIAVEIS
            Dim passagem As Boolean = False, somaTotal, total As Double
            somaTotal = 0.0
            total = 0
            dt.Columns.Add("Vendedor", GetType(String))
            dt.Columns.Add("Total", GetType(Double))
            _grafico.Series.Clear()
            _grafico.Titles.Clear()
            dt.Rows.Clear()
            '--------------------------------------------------------------------------------------
            '-------------------------------------------------------------------------------------------------
            ' SOMA AS VENDAS POR PRODUTO
            '-------------------------------------------------------------------------------------------------
            For linha As Integer = 0 To DtDadosVendaProduto.Rows.Count - 1
                passagem = False
                For linhaTotal As Integer = 0 To dt.Rows.Count - 1
                    ' Rows of the same seller are merged by comparing the raw Vendedor values; the
                    ' first match ends the search.
                    If dt.Rows(linhaTotal).Item("Vendedor") = DtDadosVendaProduto.Rows(linha).Item("Vendedor") Then
                        dt.Rows(linhaTotal).Item("Total") = CDbl(dt.Rows(linhaTotal).Item("Total")) + CDbl(DtDadosVendaProduto.Rows(linha).Item("Total"))
                        passagem = True
                        Exit For
                    End If
                Next
                '--------------------------------------------------------------------------------------------------------------
                If passagem = False Then
                    dt.Rows.Add(DtDadosVendaProduto.Rows(linha).Item("Vendedor"), DtDadosVendaProduto.Rows(linha).Item("Total"))
                End If
                ' The title total adds up every source row in the table.
                total += CDbl(DtDadosVendaProduto.Rows(linha).Item("Total"))
                '--------------------------------------------------------------------------------------------------------------
            Next
            '------------------------------------------------------------------------------------------------------------
            ' GRAVA AS INFORMAÇOES EM GRAFICO PARA APRESENTAÇAO
            '------------------------------------------------------------------------------------------------------------
            Dim dv1 As New DataView(dt)
            dv1.Sort = " Total DESC"
            Dim dt1 = dv1.ToTable
            dv1 = Nothing
            '---------------------------------------------------------
            Dim dv2 As New DataView(dt)
            dv2.Sort = " Total ASC"
            dt1 = Nothing
            dt1 = dv2.ToTable
            Dim Modulo As String = ""
            For linha As Integer = 0 To dt1.Rows.Count - 1
                series = New DevExpress.XtraCharts.Series("Vendedor", DevExpress.XtraCharts.ViewType.Bar)
                ' Empty seller names are drawn under N.DEFINIDO instead of being dropped.
                If dt1.Rows(linha).Item("Vendedor").ToString <> "" Then
                    Modulo = dt1.Rows(linha).Item("Vendedor").ToString
                Else
                    Modulo = "N.DEFINIDO"
                End If
                series.Points.Add(New DevExpress.XtraCharts.SeriesPoint(Modulo, dt1.Rows(linha).Item("Total").ToString))
                series.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.Qualitative
                series.LabelsVisibility = DevExpress.Utils.DefaultBoolean.True 'Define como visivel o label do grafico
                _grafico.Series.Add(series)
                series = Nothing
            Next
            _grafico.Legend.Visible = False
            title = Nothing
            title = New DevExpress.XtraCharts.ChartTitle()
            title.Text = ("Total R$ " & FormataMoedaBrasil2CasasDecimais(total))
            _grafico.Titles.Clear()
            ' The chart's title is replaced with the formatted grand total, leaving a single
            ' title.
            _grafico.Titles.Add(title)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fetches the alert sales data for the current store and period and returns the table
    ''' unchanged; no summing happens here.
    ''' </summary>
    Function CarregaVendaProduto() As DataTable
        Try
            Dim respProduto, filtroProduto As String
            Dim dtSoma As New DataTable
            respProduto = ""
            filtroProduto = ""
            Dim passagem As Boolean = False
            '=======================================================================
            '  PASSA OS PARAMETROS PAR A FUNÇÃO DE GERAR
            '-----------------------------------------------------------------------------------
            vendasProduto.IdLojaCadastro = Idloja
            ' The period goes through the Filtro object of vendasProduto, so the dates set
            ' directly on vendasProduto by CarregaVendaPeriodoGrafico do not take part in this
            ' query.
            vendasProduto.Filtro.DataInicial = _dataInicial
            vendasProduto.Filtro.DataFinal = _dataFinal
            ' Whatever GerarInformacoesAlerta returns is handed straight to the caller; its
            ' columns decide which chart methods can use it as DtDadosVendaProduto.
            dtSoma = vendasProduto.GerarInformacoesAlerta
            Return dtSoma
        Catch ex As Exception
            ' As elsewhere, the caller receives a new plain Exception holding only the message
            ' text.
            Throw New Exception(ex.Message)
        End Try

    End Function

End Class
