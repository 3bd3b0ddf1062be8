Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Collections
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

''' <summary>
''' Form for a purchase-request report: the user ticks companies in one grid, picks a date range,
''' and gets matching requests in a second, grouped grid or sends the same selection to printing.
''' </summary>
Public Class frm_relatorio_compras_solicitacao

    ''' <summary>
    ''' Created fresh on each print request; it does the actual report printing from the filter text
    ''' built here.
    ''' </summary>
    Private solicitacaoCompra As cls_solicitacao_compras
    ''' <summary>
    ''' Created on each print request; it supplies the company name shown on the printed report.
    ''' </summary>
    Private utilitarios As cls_utilitarios

    '*************************************************************************************
    'Metodos Pessoais
    '*************************************************************************************
    Private Sub CarregaListaEmpresas()
        ' Builds the company selection grid: three columns (Check, Id, Fantasia), then rows from
        ' CarregaDadosEmpresaGrid, then a check editor on the first column of GridView2, the view
        ' later code reads for the "Check" and "Id" values.
        Try
            Dim visao As ColumnView
            visao = grcempresa.MainView
            visao.Columns.Clear()

            'adicionando coluna
            Dim coluna As GridColumn

            'Adicionando coluna check
            coluna = visao.Columns.AddField("Check")
            ' Only the Check column is editable, so ticking a company is the single user action
            ' this grid allows.
            coluna.VisibleIndex = 0
            coluna.DisplayFormat.FormatType = FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = True
            coluna.OptionsFilter.AllowFilter = False
            coluna.Width = 35

            'Adicionando coluna Id
            coluna = visao.Columns.AddField("Id")
            coluna.VisibleIndex = 1
            coluna.DisplayFormat.FormatType = FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default
            coluna.OptionsFilter.AllowFilter = False
            coluna.Width = 20
            Dim t As String = coluna.DisplayFormat.FormatType.ToString

            'Adicionando coluna de Empresas
            coluna = visao.Columns.AddField("Fantasia")
            coluna.VisibleIndex = 2
            Dim s As String = coluna.DisplayFormat.FormatType.ToString
            coluna.OptionsColumn.AllowEdit = False
            coluna.OptionsFilter.AllowFilter = False
            coluna.Width = 115

            'Carregando dados do banco de dados
            Dim al As New ArrayList()
            grcempresa.BeginUpdate()
            ' The data is bound between BeginUpdate and EndUpdate so the grid repaints once, after
            ' both the data and the check editor are in place.
            grcempresa.DataSource = MdlFuncoesGerais.CarregaDadosEmpresaGrid()

            'Definindo CheckEdit
            Dim chk As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
            ' The checkbox stores the strings "1" and "0", not Booleans; the report and print code
            ' both test GetRowCellValue(i, "Check") = "1", so these values must stay in step.
            chk.ValueChecked = "1"
            chk.ValueUnchecked = "0"
            chk.ValueGrayed = ""
            ' Columns(0) is the first column of GridView2; the check editor only lands on Check if
            ' that view holds the columns added above in that order.
            Me.GridView2.Columns(0).ColumnEdit = chk
            Me.grcempresa.EndUpdate()
            DirectCast(grcempresa.FocusedView, GridView).BestFitColumns()
        Catch ex As Exception
            ' Any failure while loading the company list is logged through GravaErroGeral instead
            ' of being shown, and the form still opens.
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the Escape key and the exit button, so both close the form the same way.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Close()
    End Sub
    Private Sub FormatacaoGridRelatorioComprasSolicitacao()
        ' Defines the columns of the result grid before any data is loaded; field names must match
        ' the DataTable column names built in CriaPreencheColunasRelatorioComprasSolicitacao, or
        ' the grid will not show those values.
        Try
            'Cria Colunas Grid
            Dim visao As ColumnView
            visao = grdcontrol.MainView
            visao.Columns.Clear()
            'adicionando coluna
            Dim coluna As GridColumn

            'Adicionando coluna Numero Solicitacao
            coluna = visao.Columns.AddField("Nº da Solicitação")
            ' Each new column takes the current column count as its visible index, which places it
            ' after the columns already added; the order of the AddField calls is therefore the
            ' order shown on screen.
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default
            coluna.Visible = True

            'Adicionando a coluna Codigo do Operador
            coluna = visao.Columns.AddField("Código Operador")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default
            ' The operator code is loaded but hidden; the name column next to it is the one shown.
            coluna.Visible = False

            'Adicionando a coluna nome do Operador
            coluna = visao.Columns.AddField("Nome do Operador")
            coluna.VisibleIndex = GridView1.Columns.Count
            Dim t As String = coluna.DisplayFormat.FormatType.ToString
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default
            coluna.Visible = True

            'Adicionando a coluna Data Hora
            coluna = visao.Columns.AddField("Data Hora")
            coluna.VisibleIndex = GridView1.Columns.Count
            Dim t2 As String = coluna.DisplayFormat.FormatType.ToString
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default
            coluna.Visible = True


            'Adicionando a coluna Codigo do Produto
            coluna = visao.Columns.AddField("Código do Produto")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default
            coluna.Visible = True

            'Adicionando a coluna Descrição do Produto
            coluna = visao.Columns.AddField("Descrição do Produto")
            coluna.VisibleIndex = GridView1.Columns.Count
            Dim t0 As String = coluna.DisplayFormat.FormatType.ToString
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default
            coluna.Visible = True

            'Adicionando a coluna Quantidade
            coluna = visao.Columns.AddField("Quantidade")
            coluna.VisibleIndex = GridView1.Columns.Count
            coluna.DisplayFormat.FormatType = FormatType.Numeric
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default
            coluna.OptionsFilter.AllowFilter = True

            'Adiciona somatorio 
            coluna.DisplayFormat.FormatString = ("{0:n3}")
            coluna.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
            coluna.SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Sum, "{0:n3}")
            'rodapé do grupo
            Dim gcoluna As New DevExpress.XtraGrid.GridGroupSummaryItem
            gcoluna.FieldName = "Quantidade"
            gcoluna.SummaryType = DevExpress.Data.SummaryItemType.Sum
            gcoluna.DisplayFormat = "{0:n3}"
            ' ShowInGroupColumnFooter takes the Quantidade column, so each group's sum appears in
            ' the group footer under that column.
            gcoluna.ShowInGroupColumnFooter = GridView1.Columns("Quantidade")
            GridView1.GroupSummary.Add(gcoluna)

            'Adicionando a coluna Unidade
            coluna = visao.Columns.AddField("Unidade")
            coluna.VisibleIndex = GridView1.Columns.Count
            Dim t11 As String = coluna.DisplayFormat.FormatType.ToString
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default
            coluna.Visible = True

            'Adicionando a coluna Observação
            Dim txtfornecedor As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            coluna = visao.Columns.AddField("Observação")
            coluna.VisibleIndex = GridView1.Columns.Count
            Dim t10 As String = coluna.DisplayFormat.FormatType.ToString
            coluna.OptionsColumn.AllowEdit = False
            coluna.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Default
            coluna.Visible = True
            coluna.ColumnEdit = CType(txtfornecedor, DevExpress.XtraEditors.Repository.RepositoryItem)
            Me.GridView1.OptionsView.RowAutoHeight = True
            Me.GridView1.GroupRowHeight = 20
        Catch ex As Exception
            ' Formatting errors are only logged, so the grid may open with fewer columns than
            ' expected.
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the report: checks that a company is ticked, builds a DataTable, queries the request
    ''' table for the ticked companies and date range, binds the result, and then groups and expands
    ''' the grid.
    ''' </summary>
    Private Sub CriaPreencheColunasRelatorioComprasSolicitacao()

        '********************************************************************************
        'validando seleção de empresas                        
        '********************************************************************************
        Dim validacao As Double
        Me.grdcontrol.Focus()
        ' Counts the ticked companies; the count only decides whether to go on, so any number of
        ' ticks above zero passes.
        For i As Integer = 0 To Me.GridView2.DataRowCount - 1
            Me.GridView2.SelectRow(i)
            If Me.GridView2.GetRowCellValue(i, "Check") = "1" Then
                validacao = validacao + 1
            End If
        Next

        ' With no company ticked the query would have an empty WHERE clause, so the report stops
        ' here with a message and the grid keeps what it already showed.
        If validacao <= 0 Then
            MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If

        '********************************************************************************
        'Definindo Variáveis
        '********************************************************************************
        Me.grdcontrol.DataSource = Nothing
        'Criando datatable para o grid
        Dim table = New DataTable
        ' The table is filled positionally by Rows.Add below, so the order of these column
        ' definitions must match the order of the reader fields passed there; moving one shifts
        ' every value after it.
        Dim al As New ArrayList
        '*********************************************************************************

        '*********************************************************************************
        'Definindo tipos de colunas                        
        '*********************************************************************************
        table.Columns.Add("Nº da Solicitação", GetType(Integer))
        table.Columns.Add("Número Caixa", GetType(Integer))
        table.Columns.Add("ID Loja", GetType(Integer))
        table.Columns.Add("Código Operador", GetType(Integer))
        table.Columns.Add("Nome do Operador", GetType(String))
        ' Columns added without a type default to String, so the date and time values are stored
        ' as text.
        table.Columns.Add("Data Hora")
        table.Columns.Add("Data Base")
        table.Columns.Add("Finalizado", GetType(Integer))
        table.Columns.Add("Código do Produto", GetType(Integer))
        table.Columns.Add("Descrição do Produto", GetType(String))
        table.Columns.Add("Quantidade", GetType(Double))
        table.Columns.Add("Unidade", GetType(String))
        table.Columns.Add("Contato", GetType(Integer))
        table.Columns.Add("Código Operador Contato", GetType(Integer))
        table.Columns.Add("Nome Operador Contato", GetType(String))
        table.Columns.Add("Data Hora Contato")
        table.Columns.Add("Observação", GetType(String))
        table.Columns.Add("Número Cotação", GetType(Integer))
        '********************************************************************************
        'Selecionando Empresas para realizar o sistema de cotação 
        '********************************************************************************
        Dim selecao As String
        selecao = ""
        Dim filtro As String
        filtro = "select * from gw_compras_solicitacao where  "
        Dim ordem As String
        ordem = " order by numero_solicitacao desc"
        ' Each ticked company adds its own idloja and date range test; later ones are joined with
        ' OR in parentheses. For companies 1 and 3 the clause reads idloja='1' and the dates, then
        ' or ( idloja='3' and the dates ), and since AND binds tighter than OR each company keeps
        ' its own range.
        For i As Integer = 0 To Me.GridView2.DataRowCount - 1
            Me.GridView2.SelectRow(i)
            If Me.GridView2.GetRowCellValue(i, "Check") = "1" Then
                If selecao = "" Then
                    ' Picker dates pass through FormataDataMysql before they go into the SQL text,
                    ' and both ends are inclusive (>= and <=) on data_base.
                    selecao = " idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and data_base>='" & FormataDataMysql(dtpinicial.Text) & "' and data_base<='" & FormataDataMysql(dtpfinal.Text) & "'"
                Else
                    selecao = selecao & " or ( " & " idloja='" & GridView2.GetRowCellValue(i, "Id") & "' and data_base>='" & FormataDataMysql(dtpinicial.Text) & "' and data_base<='" & FormataDataMysql(dtpfinal.Text) & "')"
                End If
            End If
        Next
        '********************************************************************************
        Sql = filtro + selecao + ordem
        ' Sql and RsTabela are not declared in this form; the code here reads RsTabela as the
        ' reader holding this query's result.
        RealizaConecaoMysql(Sql)
        If RsTabela.HasRows Then
            Do While RsTabela.Read
                ' Values are read by database column name, and each one lands in the table column
                ' at the same position.
                table.Rows.Add(RsTabela("numero_solicitacao"), RsTabela("numero_caixa"), RsTabela("idloja"), RsTabela("codigo_operador"), RsTabela("nome_operador"), RsTabela("datahora"), RsTabela("data_base"), RsTabela("finalizado"), RsTabela("codigo_produto"), RsTabela("descricao_produto"), RsTabela("qtd"), RsTabela("und"), RsTabela("cotato"), RsTabela("codigo_operador_cotato"), RsTabela("nome_operador_cotato"), RsTabela("datahora_cotato"), RsTabela("observacao"), RsTabela("numero_cotacao"))
            Loop
            RsTabela.Close()
            ' The grid is bound only when rows exist; with no matches the DataSource stays Nothing
            ' from the reset above, and the grid is left empty.
            Me.grdcontrol.DataSource = table
        End If

        RsTabela.Close()

        '********************************************************************************
        PadraoFiltro(Me.GridView1)
        ' Rows are grouped first by request number and then by observation, so every item of one
        ' request appears together under its note, and all groups start expanded.
        Me.GridView1.Columns("Nº da Solicitação").GroupIndex = 0
        Me.GridView1.Columns("Observação").GroupIndex = 1
        Me.GridView1.ExpandAllGroups()

        'Adiciona linha rodapé grid 
        Me.GridView1.OptionsView.GroupFooterShowMode = GroupFooterShowMode.VisibleAlways
        Me.GridView1.OptionsView.ShowFooter = True
        DirectCast(grdcontrol.FocusedView, GridView).BestFitColumns()
    End Sub
    ''' <summary>
    ''' Prints the report using the same ticked companies; unlike the on-screen query, the date
    ''' range is not put into the filter but passed separately as the raw picker text.
    ''' </summary>
    Public Sub Imprimir()
        'começar personaliza relatorio
        Try
            ' Runs only when the company list has rows; it does not check that any company is
            ' ticked.
            If GridView2.RowCount > 0 Then
                Dim selecao As String
                solicitacaoCompra = New cls_solicitacao_compras
                utilitarios = New cls_utilitarios

                Dim nome_empresa As String
                Dim datainicio As String
                Dim datafim As String
                nome_empresa = utilitarios.ObtemNomeEmpresaRelatorio(GridView2, False)

                For i As Integer = 0 To Me.GridView2.DataRowCount - 1
                    Me.GridView2.SelectRow(i)
                    If Me.GridView2.GetRowCellValue(i, "Check") = "1" Then
                        If selecao = "" Then
                            selecao = " idloja='" & GridView2.GetRowCellValue(i, "Id") & "'"
                        Else
                            selecao = selecao & " or idloja='" & GridView2.GetRowCellValue(i, "Id") & "'"

                        End If
                    End If
                Next

                selecao = "(" & selecao & ")"
                datainicio = Me.dtpinicial.Text
                datafim = Me.dtpfinal.Text
                nome_empresa = utilitarios.ObtemNomeEmpresaRelatorio(GridView2, False)

                Call solicitacaoCompra.imprimirSolicitacaoRelatorio(selecao, nome_empresa, datainicio, datafim)
            End If
        Catch ex As Exception
            ' Print failures are logged with the error number, description and exception, and no
            ' message is shown to the user.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    '***********************************************
    ' PROCEDIMENTOS LOAD e KEY DOWN
    '***********************************************
    Private Sub frm_relatorio_compras_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form.
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter is turned into Tab, so pressing Enter moves focus to the next control.
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_relatorio_compras_solicitacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The company grid and the result grid columns are set up first, then both pickers are set
        ' to now, so the default range covers only the current day.
        CarregaListaEmpresas()
        FormatacaoGridRelatorioComprasSolicitacao()
        dtpinicial.DateTime = DateTime.Now
        dtpfinal.DateTime = DateTime.Now
    End Sub

    '***********************************************
    ' BOTÕES
    '***********************************************
    Private Sub btnSair_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSair.ItemClick
        VoltaTela()
    End Sub
    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub
    Private Sub btnGerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        ' Generates the on-screen report from the current company ticks and dates.
        CriaPreencheColunasRelatorioComprasSolicitacao()
    End Sub
    Private Sub btnExpandir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        ' Expand and collapse act on the request and observation groups created when the report
        ' runs.
        GridView1.ExpandAllGroups()
    End Sub
    Private Sub btnContrair_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        GridView1.CollapseAllGroups()
    End Sub
    Private Sub btnCampos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCampos.ItemClick
        ' Opens the grid's column chooser, where the user can bring back hidden columns such as
        ' the operator code.
        GridView1.ColumnsCustomization()
    End Sub
End Class
