' Lets the user tick one or more stores in a company grid, then builds a master-detail grid of
' operators for those stores and prints a report of them. Generating (F5 or the Gerar button)
' checks that at least one store is ticked, turns the ticked ids into a store condition and the
' combo choice into a filter code, and hands both to the shared relatorioOperadores instance. The
' operator table it returns is bound with five related tables shown as tabbed detail views.
' Printing (F7) uses the same instance and only runs when the operator grid has rows. Changing the
' combo unbinds the grid, so a new generation is needed before printing.
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting.Preview

Public Class frm_relatorio_cadOperadores
    ''' <summary>
    ''' Shared by generation and printing: CarregaListaOperadores sets its filter and store
    ''' condition, and Imprimir later sets the store id and asks it to print, so the two rely on the
    ''' same object state.
    ''' </summary>
    Dim relatorioOperadores As New cls_relatorio_operadores
    Dim rptOperador As New cls_rpt_cadOperadores
    Dim utilitarios As New cls_utilitarios

#Region "Metodos de Prenchimento do Navegador"

    ''' <summary>
    ''' Sets the print option before expanding, so a printout made afterwards also shows every
    ''' detail, not only the ones open on screen.
    ''' </summary>
    Private Sub Expandir()
        Try
            grdViewOperadores.OptionsPrint.ExpandAllDetails = True
            ExpandAllRows(grdViewOperadores)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors Expandir: clears the print option and collapses every master row, so a later
    ''' printout shows no details.
    ''' </summary>
    Private Sub Contrair()
        Try
            grdViewOperadores.OptionsPrint.ExpandAllDetails = False
            grdViewOperadores.CollapseAllDetails()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing on an empty grid, which is also the state right after the filter combo changes,
    ''' because that unbinds the grid.
    ''' </summary>
    Private Sub Imprimir()
        Try
            If grdViewOperadores.RowCount > 0 Then
                grdControlOperadores.Focus()
                ' The check shows its own message when no store is ticked; a failed check also
                ' counts as zero, so printing is skipped in both cases.
                If VerificaEmpresaSelecionada() > 0 Then
                    ' Idloja is read here, not in the generate step, so the printed store id is
                    ' whatever that value holds at print time.
                    relatorioOperadores.idLojaCadastro = Idloja
                    Dim cStrNomeEmpresa As String = utilitarios.ObtemNomeEmpresaRelatorio(grdViewEmpresa, False)
                    relatorioOperadores.CarregaImpressaoOperadores(cStrNomeEmpresa)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub VoltaTela()
        Me.Close()
    End Sub
#End Region

#Region "Prenchimento do Grid"
    ''' <summary>
    ''' Expands every data row, using handles 0 to DataRowCount - 1, so each operator opens its
    ''' detail tabs even while the rows are grouped.
    ''' </summary>
    Sub ExpandAllRows(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView)
        ' BeginUpdate holds repainting until all rows are expanded, and the Finally block makes
        ' sure EndUpdate runs even if an expansion throws, so the view is never left locked.
        View.BeginUpdate()
        Try
            Dim i As Integer
            For i = 0 To View.DataRowCount - 1
                View.SetMasterRowExpanded(i, True)
            Next
        Finally
            View.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the operator list in a fixed order: check the stores, build the filters, fetch the
    ''' tables, relate them in a DataSet, bind the grid, then rebuild the detail levels. Each later
    ''' step depends on the table names and column positions set up earlier.
    ''' </summary>
    Private Sub CarregaListaOperadores()
        Try
            My.Application.DoEvents()
            Me.grdControlOperadores.Focus()
            ' This exit happens before the form is disabled, so cancelling for an empty selection
            ' never leaves the form locked.
            If VerificaEmpresaSelecionada() <= 0 Then Exit Sub

            Me.Enabled = False 'desativa o form para o usuario nao interromper o processamento
            Dim ds As New DataSet
            Dim cStrTabOperador As String = "Operadores"
            Dim cStrTabEndereco As String = "Endereço"
            Dim cStrTabContato As String = "Contato"
            Dim cStrTabDocumentos As String = "Documentos"
            Dim cStrTabFinanceiro As String = "Financeiro"
            Dim cStrTabDatas As String = "Datas"

            ' Unbinds first, so a failure further down leaves an empty grid instead of rows from
            ' an older filter.
            grdControlOperadores.DataSource = Nothing
            'Prepara o DataSet/DataTables

            Dim dtOperadores As New DataTable(cStrTabOperador)
            ' This local operator schema is always replaced by the fetched table below. The five
            ' child schemas are kept only when no operators are found, which still gives the
            ' relations and the detail views a key in column 0 and the Salário/Prolabore column
            ' they need.
            dtOperadores.Columns.Add("Código", GetType(Double))
            dtOperadores.Columns.Add("Nome", GetType(String))
            dtOperadores.Columns.Add("Sobrenome", GetType(String))
            dtOperadores.Columns.Add("Perfil", GetType(String))
            dtOperadores.Columns.Add("Setor", GetType(String))
            dtOperadores.Columns.Add("Desabilitado", GetType(String))

            Dim dtEndereco As New DataTable(cStrTabEndereco)
            dtEndereco.Columns.Add("Código", GetType(Double))
            dtEndereco.Columns.Add("Cep", GetType(String))
            dtEndereco.Columns.Add("Endereço", GetType(String))
            dtEndereco.Columns.Add("Número", GetType(String))
            dtEndereco.Columns.Add("Complemento", GetType(String))
            dtEndereco.Columns.Add("Referência", GetType(String))
            dtEndereco.Columns.Add("Bairro", GetType(String))
            dtEndereco.Columns.Add("Cidade", GetType(String))
            dtEndereco.Columns.Add("Estado", GetType(String))

            Dim dtContato As New DataTable(cStrTabContato)
            dtContato.Columns.Add("Código", GetType(Double))
            dtContato.Columns.Add("Tel. Fixo", GetType(String))
            dtContato.Columns.Add("Tel. Celular", GetType(String))
            dtContato.Columns.Add("E-mail", GetType(String))

            Dim dtDocumentos As New DataTable(cStrTabDocumentos)
            dtDocumentos.Columns.Add("Código", GetType(Double))
            dtDocumentos.Columns.Add("CPF", GetType(String))
            dtDocumentos.Columns.Add("RG", GetType(String))
            dtDocumentos.Columns.Add("Carteira Profissional", GetType(String))

            Dim dtFinanceiro As New DataTable(cStrTabFinanceiro)
            dtFinanceiro.Columns.Add("Código", GetType(Double))
            dtFinanceiro.Columns.Add("Cargo", GetType(String))
            dtFinanceiro.Columns.Add("Salário/Prolabore", GetType(Double))
            dtFinanceiro.Columns.Add("Comissão", GetType(String))
            dtFinanceiro.Columns.Add("Pontos", GetType(Double))
            dtFinanceiro.Columns.Add("Plano 1", GetType(String))
            dtFinanceiro.Columns.Add("Plano 2", GetType(String))
            dtFinanceiro.Columns.Add("Plano 3", GetType(String))
            dtFinanceiro.Columns.Add("Plano 4", GetType(String))

            Dim dtDatas As New DataTable(cStrTabDatas)
            dtDatas.Columns.Add("Código", GetType(Double))
            dtDatas.Columns.Add("Data de Nascimento", GetType(Date))
            dtDatas.Columns.Add("Data de Admissão", GetType(Date))

            ' ATIVO maps to "0"; any other text, including an empty combo, maps to "1".
            Dim nFiltro As String = ""
            If cboFiltrar.Text = "ATIVO" Then
                nFiltro = "0"
            Else
                nFiltro = "1"
            End If

            Dim cStrCodLoja As String = ""


            Dim II As Integer = 0
            ' SelectRow moves the store grid's selection as a side effect of this scan.
            For II = 0 To grdViewEmpresa.DataRowCount - 1
                My.Application.DoEvents()
                grdViewEmpresa.SelectRow(II)
                If grdViewEmpresa.GetRowCellValue(II, "Check") = "1" Then 'caso tenha sido selecionado
                    If cStrCodLoja = "" Then
                        ' With ticked ids 5 and 7 this builds " idloja='5'", then " idloja='5' or
                        ' (  idloja='7')". Each id is inserted as text between quotes.
                        cStrCodLoja = " idloja='" & grdViewEmpresa.GetRowCellValue(II, "Id") & "'"
                    Else
                        cStrCodLoja = cStrCodLoja + " or ( " + " idloja='" & grdViewEmpresa.GetRowCellValue(II, "Id") & "')"
                    End If
                End If
            Next

            relatorioOperadores.OpcaoFiltro = nFiltro
            relatorioOperadores.LojaPesquisa = cStrCodLoja
            ' The returned tables must be named like the constants above, because the relations
            ' and the grid binding look them up by name.
            dtOperadores = relatorioOperadores.CarregaListaOperador()
            ' The child tables are only fetched when there are operators; otherwise the empty
            ' local schemas are used.
            If dtOperadores.Rows.Count > 0 Then
                dtEndereco = relatorioOperadores.CarregaListaEndereco(Nothing)
                dtContato = relatorioOperadores.CarregaListaContato(Nothing)
                dtDocumentos = relatorioOperadores.CarregaListaDocumento(Nothing)
                dtFinanceiro = relatorioOperadores.CarregaListaFinanceiro(Nothing)
                dtDatas = relatorioOperadores.CarregaListaDatas(Nothing)
            End If

            ' The order here fixes the indexes 1 to 5 that PopulateColumns uses below, so the
            ' detail views depend on it.
            ds.Tables.AddRange(New DataTable() {dtOperadores, dtEndereco, dtContato, dtDocumentos, dtFinanceiro, dtDatas})

            Dim dr As DataRow = dtOperadores.NewRow()

            ' Each relation is named after its child table and links column 0 of both tables.
            ' Passing False creates no constraints, so child rows without a matching operator do
            ' not throw.
            ds.Relations.Add(cStrTabEndereco, ds.Tables(cStrTabOperador).Columns(0), ds.Tables(cStrTabEndereco).Columns(0), False)

            ' create relationship for contato
            ds.Relations.Add(cStrTabContato, ds.Tables(cStrTabOperador).Columns(0), ds.Tables(cStrTabContato).Columns(0), False)


            ' create relationship for documentos
            ds.Relations.Add(cStrTabDocumentos, ds.Tables(cStrTabOperador).Columns(0), ds.Tables(cStrTabDocumentos).Columns(0), False)

            ' create relationship for financeiro
            ds.Relations.Add(cStrTabFinanceiro, ds.Tables(cStrTabOperador).Columns(0), ds.Tables(cStrTabFinanceiro).Columns(0), False)

            ' create relationship for datas
            ds.Relations.Add(cStrTabDatas, ds.Tables(cStrTabOperador).Columns(0), ds.Tables(cStrTabDatas).Columns(0), False)

            ' Only the master table is bound; the detail rows are reached through the DataSet
            ' relations.
            grdControlOperadores.DataSource = ds.Tables(cStrTabOperador)

            ' Grouping by Código and then Nome puts each operator in its own group, and
            ' ExpandAllGroups below opens them all.
            grdViewOperadores.Columns("Código").GroupIndex = 0
            grdViewOperadores.Columns("Nome").GroupIndex = 1
            grdViewOperadores.Columns("Nome").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            grdViewOperadores.Columns("Sobrenome").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            grdViewOperadores.Columns("Perfil").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            grdViewOperadores.Columns("Setor").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList
            grdViewOperadores.Columns("Desabilitado").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            grdViewOperadores.OptionsView.ShowFooter = True
            grdViewOperadores.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

            grdViewOperadores.ExpandAllGroups()


            ' Remove the level nodes and detail views created by a previous generation.
            For Each oldNode As DevExpress.XtraGrid.GridLevelNode In grdControlOperadores.LevelTree.Nodes
                ' Each generation creates new detail views, so the previous ones are removed from
                ' the control and disposed here; without this they would pile up on every F5.
                grdControlOperadores.ViewCollection.Remove(oldNode.LevelTemplate)
                oldNode.LevelTemplate.Dispose()
            Next
            grdControlOperadores.LevelTree.Nodes.Clear()

            ' Create detail views and specify the names to display them as tabs.
            Dim detailView1 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlOperadores)
            Dim detailView2 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlOperadores)
            Dim detailView3 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlOperadores)
            Dim detailView4 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlOperadores)
            Dim detailView5 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlOperadores)

            grdControlOperadores.ViewCollection.Add(detailView1)
            grdControlOperadores.ViewCollection.Add(detailView2)
            grdControlOperadores.ViewCollection.Add(detailView3)
            grdControlOperadores.ViewCollection.Add(detailView4)
            grdControlOperadores.ViewCollection.Add(detailView5)

            ' Each level node name equals a relation name, and that is how the grid ties a detail
            ' view to its relation and shows it as a tab.
            Dim node1 As DevExpress.XtraGrid.GridLevelNode = grdControlOperadores.LevelTree.Nodes.Add(cStrTabEndereco, detailView1)
            Dim node2 As DevExpress.XtraGrid.GridLevelNode = grdControlOperadores.LevelTree.Nodes.Add(cStrTabContato, detailView2)
            Dim node3 As DevExpress.XtraGrid.GridLevelNode = grdControlOperadores.LevelTree.Nodes.Add(cStrTabDocumentos, detailView3)
            Dim node4 As DevExpress.XtraGrid.GridLevelNode = grdControlOperadores.LevelTree.Nodes.Add(cStrTabFinanceiro, detailView4)
            Dim node5 As DevExpress.XtraGrid.GridLevelNode = grdControlOperadores.LevelTree.Nodes.Add(cStrTabDatas, detailView5)


            ' Configura as views de detalhe
            detailView1.Name = "gv1"
            ' Columns come from the fetched table at index 1, Endereço. Column 0 is the shared
            ' Código key and is hidden because the master row already shows it.
            detailView1.PopulateColumns(ds.Tables(1))
            detailView1.Columns(0).Visible() = False
            detailView1.Columns(1).Visible() = True

            detailView1.OptionsBehavior.Editable = False

            ' The detail views are read-only: no editing and no new rows.
            detailView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False

            detailView1.OptionsDetail.AllowExpandEmptyDetails = True
            detailView1.OptionsDetail.AllowZoomDetail = True
            detailView1.OptionsDetail.ShowDetailTabs = True
            detailView1.OptionsView.ShowGroupPanel = False

            detailView1.OptionsView.ShowViewCaption = True

            detailView2.Name = "gv2"
            detailView2.PopulateColumns(ds.Tables(2))
            detailView2.Columns(0).Visible() = False
            detailView2.Columns(1).Visible() = True

            detailView2.OptionsBehavior.Editable = False

            detailView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False


            detailView2.OptionsDetail.AllowExpandEmptyDetails = True
            detailView2.OptionsDetail.AllowZoomDetail = True
            detailView2.OptionsDetail.ShowDetailTabs = True
            detailView2.OptionsView.ShowGroupPanel = False

            detailView2.OptionsView.ShowViewCaption = True


            detailView3.Name = "gv3"
            detailView3.PopulateColumns(ds.Tables(3))
            detailView3.Columns(0).Visible() = False
            detailView3.Columns(1).Visible() = True

            detailView3.OptionsBehavior.Editable = False

            detailView3.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False


            detailView3.OptionsDetail.AllowExpandEmptyDetails = True
            detailView3.OptionsDetail.AllowZoomDetail = True
            detailView3.OptionsDetail.ShowDetailTabs = True
            detailView3.OptionsView.ShowGroupPanel = False

            detailView3.OptionsView.ShowViewCaption = True

            detailView4.Name = "gv4"
            detailView4.PopulateColumns(ds.Tables(4))
            detailView4.Columns(0).Visible() = False
            detailView4.Columns(1).Visible() = True
            ' Format "c2" shows the salary as currency with two decimals in the current culture,
            ' for example 1500 as R$ 1.500,00 under pt-BR.
            detailView4.Columns("Salário/Prolabore").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            detailView4.Columns("Salário/Prolabore").DisplayFormat.FormatString = "c2"
            detailView4.OptionsBehavior.Editable = False

            detailView4.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False

            detailView4.OptionsDetail.AllowExpandEmptyDetails = True
            detailView4.OptionsDetail.AllowZoomDetail = True
            detailView4.OptionsDetail.ShowDetailTabs = True
            detailView4.OptionsView.ShowGroupPanel = False

            detailView4.OptionsView.ShowViewCaption = True

            detailView5.Name = "gv5"
            detailView5.PopulateColumns(ds.Tables(5))
            detailView5.Columns(0).Visible() = False
            detailView5.Columns(1).Visible() = True

            detailView5.OptionsBehavior.Editable = False

            detailView5.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False


            detailView5.OptionsDetail.AllowExpandEmptyDetails = True
            detailView5.OptionsDetail.AllowZoomDetail = True
            detailView5.OptionsDetail.ShowDetailTabs = True
            detailView5.OptionsView.ShowGroupPanel = False

            detailView5.OptionsView.ShowViewCaption = True

            ' The print option and the full row expansion repeat Expandir, so a freshly generated
            ' list is already open and prints with its details.
            grdViewOperadores.OptionsPrint.ExpandAllDetails = True
            ExpandAllRows(grdViewOperadores)
            ' Sizes the columns of whichever view has focus, cast to GridView.
            CType(grdControlOperadores.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
            Me.Enabled = True
        Catch ex As Exception
            ' The form is re-enabled and the first progress bar link is hidden before logging, so
            ' an error does not leave the screen locked.
            Me.Enabled = True
            If prgbar.Links.Count > 0 Then
                prgbar.Links(0).Visible = False
            End If
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the store grid from scratch: clears its columns, adds Check, Id and Fantasia, loads
    ''' the stores for the logged-in profile and the current store, then attaches the tick box
    ''' editor.
    ''' </summary>
    Sub criaEstruturaGrid()
        Try
            grdViewEmpresa.Columns.Clear()
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Check", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Fantasia", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Try
                ' If loading fails, the user gets a message and the Exit Sub below skips attaching
                ' the tick box editor.
                grdControlEmpresa.DataSource = utilitarios.CarregaListaEmpresaFiltro(PerfildoOperadorLogado, CDbl(Idloja))
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            Dim repositoryItemCheckEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            ' The check editor stores "1" and "0" as text, which is the value the selection scans
            ' compare against.
            repositoryItemCheckEdit1.ValueChecked = "1"
            repositoryItemCheckEdit1.ValueUnchecked = "0"
            repositoryItemCheckEdit1.ValueGrayed = ""

            Dim repository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            repository = repositoryItemCheckEdit1
            ' Column 0 is Check, the first column created above.
            Me.grdViewEmpresa.Columns(0).ColumnEdit = repository

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Counts the ticked stores and returns that count. When none are ticked it shows a message and
    ''' returns 0. On an exception it logs and returns Nothing, which the callers' numeric
    ''' comparisons treat as zero, so a failed check behaves like an empty selection.
    ''' </summary>
    Function VerificaEmpresaSelecionada()
        Try
            Dim dQtdEmpresa As Double

            Dim IJJ As Integer = 0
            For IJJ = 0 To grdViewEmpresa.DataRowCount - 1
                ' This moves the selection as a side effect, like the scan in
                ' CarregaListaOperadores.
                grdViewEmpresa.SelectRow(IJJ)
                If grdViewEmpresa.GetRowCellValue(IJJ, "Check") = "1" Then 'caso tenha sido selecionado
                    dQtdEmpresa += 1
                End If
            Next

            If dQtdEmpresa <= 0 Then
                MsgBox("Necessário selecionar pelo menos 1 empresa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return 0
            End If

            Return dQtdEmpresa
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Function


#End Region

#Region "Metodos e Eventos do Form"

    ''' <summary>
    ''' The shortcuts match the buttons: Escape leaves, F5 generates and F7 prints.
    ''' </summary>
    Private Sub frm_relatorio_cadOperadores_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.F5 Then 'Gerar
            CarregaListaOperadores()
        End If
        If e.KeyCode = Keys.F7 Then 'imprime
            Imprimir()
        End If
    End Sub

    Private Sub frm_relatorio_cadOperadores_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            criaEstruturaGrid()
            ' The store grid is built before the combo is filled, so both the store choice and the
            ' filter are ready before the first generation.
            relatorioOperadores.CarregaCombo(cboFiltrar)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same path as F5.
    ''' </summary>
    Private Sub btnGerar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        CarregaListaOperadores()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnExpandir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        Expandir()
    End Sub

    Private Sub btnContrair_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        Contrair()
    End Sub

    Private Sub btnSair_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSair.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Clearing the grid here makes the displayed list always match the current filter; Imprimir
    ''' then finds no rows until the user generates again.
    ''' </summary>
    Private Sub cboFiltrar_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboFiltrar.SelectedIndexChanged
        grdControlOperadores.DataSource = Nothing
    End Sub
#End Region

End Class
