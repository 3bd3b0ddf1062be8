Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars

Public Class frm_relatorio_servicoAtendimento

    Dim relatorioServicoAtendimento As New cls_relatorio_servicoAtendimento
    Dim utilitarios As New cls_utilitarios

#Region "Rotinas de Uso Geral"
    Private Sub VoltaTela()
        Me.Close()
    End Sub
    Private Sub Imprimir()
        Try
            ' An empty grid is not printed and no message is shown.
            If grdViewServicoAtendimento.RowCount > 0 Then
                grdViewServicoAtendimento.OptionsPrint.ExpandAllGroups = False
                FormataImpressaoRelatorio(grdControlServicoAtendimento, "Relatório de Servicos/Atendimentos", "", False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Loads the gw_cadservico rows of every ticked store, filtered by active or deleted, into the
    ''' report grid.
    ''' </summary>
    Private Sub CarregaTaxaServicos()

        'Chamada para o Servidor
        Dim contalinhaFiltro As Double = 0
        Dim contalinha As Integer = 0
        Dim stringPesquisa As String
        Dim filtrotodas As String
        Try
            ' The grid is cleared first so an empty result or an error never leaves the previous
            ' stores' rows on screen.
            grdControlServicoAtendimento.DataSource = Nothing
            ' Lets the cleared grid repaint before the blocking query runs on the UI thread.
            My.Application.DoEvents()
            grdControlServicoAtendimento.Focus()

            'Valida Empresas Selecionadas
            For contalinha = 0 To grdViewEmpresa.DataRowCount - 1
                grdViewEmpresa.SelectRow(contalinha)
                ' Only cells holding the string "1" count as ticked, because the check editor
                ' stores "1" and "0" rather than booleans.
                If grdViewEmpresa.GetRowCellValue(contalinha, "Check") = "1" Then
                    contalinhaFiltro += 1
                End If
            Next
            ' With no store ticked the query would end up with an empty "()" clause and fail, so
            ' the load stops here.
            If contalinhaFiltro <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            'Valida Operação

            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' The form stays disabled while the query runs. Both the success path and the Catch
            ' re-enable it and hide the progress bar, and any new exit must do the same.
            Me.Enabled = False
            Dim filtroexcluido As String = ""
            ' Any text other than "ATIVO" selects deleted records, including an empty combo.
            If cboFiltrar.Text = "ATIVO" Then
                filtroexcluido = "0"
            Else
                filtroexcluido = "1"
            End If

            'gw_cadservico com idloja = qualquer dentre as empresas selecionadas

            stringPesquisa = ""
            filtrotodas = "select * from gw_cadservico where  "
            Dim filtro As String = " and excluido = " & filtroexcluido & " order by id asc"
            For contalinha = 0 To grdViewEmpresa.DataRowCount - 1
                My.Application.DoEvents()
                grdViewEmpresa.SelectRow(contalinha)
                If grdViewEmpresa.GetRowCellValue(contalinha, "Check") = "1" Then
                    If stringPesquisa = "" Then
                        ' Each Id is escaped because it is placed inside a quoted SQL literal.
                        stringPesquisa = " idloja='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(grdViewEmpresa.GetRowCellValue(contalinha, "Id"))) & "'"
                    Else
                        stringPesquisa = stringPesquisa & " or ( " & " idloja='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Convert.ToString(grdViewEmpresa.GetRowCellValue(contalinha, "Id"))) & "')"
                    End If
                End If
            Next
            ' With stores 3 and 7 ticked and ATIVO chosen this gives "select * from gw_cadservico
            ' where (idloja='3' or (idloja='7')) and excluido = 0 order by id asc". The brackets
            ' keep the excluido condition applying to every store and not just the last one.
            sql = filtrotodas & "(" & stringPesquisa & ")" & filtro

            RealizaConecaoMysql(sql)
            ' When no rows come back the grid keeps the Nothing set above and shows empty.
            If RsTabela.HasRows Then
                Dim tabelaServicos As New System.Data.DataTable
                tabelaServicos.Load(RsTabela)
                grdControlServicoAtendimento.DataSource = tabelaServicos
            End If
            RsTabela.Close()
            PadraoFiltro(grdViewServicoAtendimento)
            Me.Enabled = True
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
            Me.Enabled = True
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End Try

    End Sub
    Private Sub CarregaListaEmpresas()
        Try
            Dim column As DevExpress.XtraGrid.Columns.GridColumn
            Dim arrayListGravaLarguraColuna As System.Collections.ArrayList
            Dim GridView = DirectCast(Me.grdControlEmpresa.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            GridView.Columns.Clear()

            '--------------------------------------------------
            'Check
            '--------------------------------------------------
            column = GridView.Columns.AddField("Check")
            column.VisibleIndex = 0
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = True
            column.OptionsFilter.AllowFilter = False
            column.Width = 35

            '----------------------------------------------------
            'Matriz/Filial
            '----------------------------------------------------
            column = GridView.Columns.AddField("Id")
            column.VisibleIndex = 1
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = False
            column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            column.OptionsFilter.AllowFilter = False
            column.Width = 20
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            column.OptionsFilter.AllowFilter = False

            '----------------------------------------------------
            'Empresa
            '----------------------------------------------------
            column = GridView.Columns.AddField("Fantasia")
            column.VisibleIndex = 2
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = False
            column.Width = 115

            arrayListGravaLarguraColuna = New System.Collections.ArrayList
            grdControlEmpresa.BeginUpdate()
            grdControlEmpresa.DataSource = CarregaDadosEmpresaGrid()
            Dim repositoryItemCheckEdit As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            repositoryItemCheckEdit.ValueChecked = "1"
            repositoryItemCheckEdit.ValueUnchecked = "0"
            repositoryItemCheckEdit.ValueGrayed = ""
            ' Columns(0) is Check because it was added first. The "1"/"0" values must match the
            ' comparison in CarregaTaxaServicos.
            grdViewEmpresa.Columns(0).ColumnEdit = repositoryItemCheckEdit
            grdControlEmpresa.EndUpdate()

        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' KeyPreview is on, so Escape reaches the form even while a grid or the combo has focus.
    ''' </summary>
    Private Sub frm_relatorio_servicoAtendimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

#End Region

    Private Sub frm_relatorio_servicoAtendimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try


            ' The progress bar stays hidden until a load starts.
            beItemCarregamento.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            CriaColunaGridGeral(Me.grdViewEmpresa, Me.grdControlEmpresa, False, "Check", DevExpress.Utils.FormatType.Numeric, True, False, "",
                      False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                      DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(Me.grdViewEmpresa, Me.grdControlEmpresa, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "",
                     False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                     DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(Me.grdViewEmpresa, Me.grdControlEmpresa, False, "Fantasia", DevExpress.Utils.FormatType.Custom, False, False, "",
                False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True,
                DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Try
                ' If the store list fails to load, the method exits before the filter combo is
                ' filled, so a later load would query deleted records.
                Me.grdControlEmpresa.DataSource = utilitarios.CarregaListaEmpresaFiltro(PerfildoOperadorLogado, Idloja)

            Catch ex As Exception
                MsgBox(ex.Message, vbCritical, "Gw")
                Exit Sub
            End Try


            Dim repositoryItemCheckEdit As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            repositoryItemCheckEdit.ValueChecked = "1"
            repositoryItemCheckEdit.ValueUnchecked = "0"
            repositoryItemCheckEdit.ValueGrayed = ""
            ' Columns(0) must be the Check column, so the "Check" column has to stay the first one
            ' created above.
            grdViewEmpresa.Columns(0).ColumnEdit = repositoryItemCheckEdit

            cboFiltrar.Items.Add("ATIVO")
            cboFiltrar.Items.Add("EXCLUÍDO")
            ' In a DropDownList combo this selects the ATIVO item, so active records are the
            ' default filter.
            cboFiltrar.Text = "ATIVO"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#Region "Navegação"

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        CarregaTaxaServicos()
    End Sub

#End Region


End Class
