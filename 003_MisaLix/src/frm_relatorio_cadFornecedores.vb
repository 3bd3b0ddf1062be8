' Builds a master-detail supplier report in a DevExpress grid: one master table of suppliers plus
' six detail tables, each joined to the master through its first column, "Código".
' CarregaListaFornecedores unbinds the grid and drops the detail levels from the previous run. It
' then fills the tables through the shared cls_relatorio_fornecedores object, filtered by the
' combo choice and idloja, wires the DataRelations and creates one detail GridView per relation.
' Expandir and Contrair open and close the master rows, and Imprimir hands printing to the same
' helper object. Esc, F5 and F7 mirror the Voltar, Gerar and Imprimir buttons, and changing the
' filter unbinds the grid until the report is generated again.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.Utils
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars

Public Class frm_relatorio_cadFornecedores
    ''' <summary>
    ''' Shared by the load, print and combo-fill paths; OpcaoFiltro and idlojaCadastro are set on it
    ''' right before each load or print call, so they always reflect the combo at the moment of that
    ''' call.
    ''' </summary>
    Dim relatorioFornecedores As New cls_relatorio_fornecedores
    Private Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole report on every call (Gerar button or F5), so it can run many times on
    ''' the same grid; each run starts from new DataTables and a new DataSet and replaces the
    ''' previous binding and detail views.
    ''' </summary>
    Private Sub CarregaListaFornecedores()

        Try

            ' Lets pending window messages run before the form is blocked by the data load below.
            Application.DoEvents()
            Dim dsRelatorioFornecedor As New DataSet

            ' These names do three jobs: they are the DataTable names, the DataRelation names and,
            ' as literals, the level node captions added later. The grid attaches a detail view to
            ' a relation by that name, so a caption and its relation name must stay identical or
            ' that detail tab stays empty.
            Dim tabelaFornecedor As String = "Fornecedores"
            Dim tabelaEndereco As String = "Endereço"
            Dim tabelaFiscal As String = "Dados Fiscais"
            Dim tabelafinanceiro As String = "Financeiro"
            Dim tabelaContatoFinanceiro As String = "Contato Financeiro"
            Dim tabelaContatoVendedor As String = "Contato Vendedor"
            Dim tabelaObservacao As String = "Observação"

            ' Unbinding first keeps the grid from trying to show the old master rows against views
            ' that are about to be removed.
            grdControlFornecedores.DataSource = Nothing

            ' Removes the level nodes and detail views created by the previous load.
            For Each oldNode As DevExpress.XtraGrid.GridLevelNode In grdControlFornecedores.LevelTree.Nodes
                grdControlFornecedores.ViewCollection.Remove(oldNode.LevelTemplate)
                oldNode.LevelTemplate.Dispose()
            Next
            ' The nodes are cleared after the loop rather than inside it, because removing items
            ' from LevelTree.Nodes while enumerating it would break the For Each.
            grdControlFornecedores.LevelTree.Nodes.Clear()

            ' If the fetch below throws, this empty table with these columns is what ends up
            ' bound, so the column lookups further down still find their fields.
            Dim tbFornecedor As New DataTable(tabelaFornecedor)
            tbFornecedor.Columns.Add("Código", GetType(System.Double))
            tbFornecedor.Columns.Add("Tipo", GetType(System.String))
            tbFornecedor.Columns.Add("Nome/Fantasia", GetType(System.String))
            tbFornecedor.Columns.Add("Sobrenome/Razão", GetType(System.String))
            tbFornecedor.Columns.Add("Ramo Atividade", GetType(System.String))
            tbFornecedor.Columns.Add("DDD Tel.", GetType(System.String))
            tbFornecedor.Columns.Add("Tel. Fixo", GetType(System.String))
            tbFornecedor.Columns.Add("E-mail", GetType(System.String))
            tbFornecedor.Columns.Add("Desativado", GetType(System.String))


            ' Each detail table is passed into its loader and handed back, so its rows accumulate
            ' across all suppliers. Column 0 must stay Double like the master's "Código", because
            ' a DataRelation requires both key columns to have the same type.
            Dim tbEndereco As New DataTable(tabelaEndereco)
            tbEndereco.Columns.Add("Código", GetType(System.Double))
            tbEndereco.Columns.Add("Cep", GetType(System.String))
            tbEndereco.Columns.Add("Endereço", GetType(System.String))
            tbEndereco.Columns.Add("Número", GetType(System.String))
            tbEndereco.Columns.Add("Complemento", GetType(System.String))
            tbEndereco.Columns.Add("Referência", GetType(System.String))
            tbEndereco.Columns.Add("Bairro", GetType(System.String))
            tbEndereco.Columns.Add("Cidade", GetType(System.String))
            tbEndereco.Columns.Add("Estado", GetType(System.String))


            Dim tbFiscal As New DataTable(tabelaFiscal)
            tbFiscal.Columns.Add("Código", GetType(System.Double))
            tbFiscal.Columns.Add("CPF/CNPJ", GetType(System.String))
            tbFiscal.Columns.Add("Inscrição Estadual", GetType(System.String))
            tbFiscal.Columns.Add("Inscrição Municipal", GetType(System.String))
            tbFiscal.Columns.Add("Inscrição Estadual Subs. Trib", GetType(System.String))

            Dim tbfinanceiro As New DataTable(tabelafinanceiro)
            tbfinanceiro.Columns.Add("Código", GetType(System.Double))
            tbfinanceiro.Columns.Add("Plano 1", GetType(System.String))
            tbfinanceiro.Columns.Add("Plano 2", GetType(System.String))
            tbfinanceiro.Columns.Add("Plano 3", GetType(System.String))
            tbfinanceiro.Columns.Add("Plano 4", GetType(System.String))
            tbfinanceiro.Columns.Add("Dias Pag", GetType(System.String))
            tbfinanceiro.Columns.Add("Prazo Entrega", GetType(System.Double))
            tbfinanceiro.Columns.Add("V. Min. Enterga", GetType(System.Double))

            Dim tbContatoVendedor As New DataTable(tabelaContatoVendedor)
            tbContatoVendedor.Columns.Add("Código", GetType(System.Double))
            tbContatoVendedor.Columns.Add("Nome Vendedor", GetType(System.String))
            tbContatoVendedor.Columns.Add("DDD Tel.", GetType(System.String))
            tbContatoVendedor.Columns.Add("Tel. Fixo", GetType(System.String))
            tbContatoVendedor.Columns.Add("Ramal", GetType(System.String))
            tbContatoVendedor.Columns.Add("DDD Cel", GetType(System.String))
            tbContatoVendedor.Columns.Add("Tel. Celular", GetType(System.String))
            tbContatoVendedor.Columns.Add("E-mail", GetType(System.String))

            Dim tbContatoFinanceiro As New DataTable(tabelaContatoFinanceiro)
            tbContatoFinanceiro.Columns.Add("Código", GetType(System.Double))
            tbContatoFinanceiro.Columns.Add("Nome Finaceiro", GetType(System.String))
            tbContatoFinanceiro.Columns.Add("DDD Tel.", GetType(System.String))
            tbContatoFinanceiro.Columns.Add("Tel. Fixo", GetType(System.String))
            tbContatoFinanceiro.Columns.Add("Ramal", GetType(System.String))
            tbContatoFinanceiro.Columns.Add("DDD Cel", GetType(System.String))
            tbContatoFinanceiro.Columns.Add("Tel. Celular", GetType(System.String))
            tbContatoFinanceiro.Columns.Add("E-mail", GetType(System.String))

            Dim tbObservacao As New DataTable(tabelaObservacao)
            tbObservacao.Columns.Add("Código", GetType(System.Double))
            tbObservacao.Columns.Add("Site da Empresa", GetType(System.String))
            tbObservacao.Columns.Add("Observação", GetType(System.String))

            Application.DoEvents()
            ' The form stays disabled, with the loading item shown, until the method reaches its
            ' normal end or the outer Catch; both paths restore the two settings.
            Me.Enabled = False
            beItemCarregamento.Visibility = BarItemVisibility.Always

            ' "ATIVO" maps to "0" and any other combo text, including an empty one, maps to "1";
            ' for example "INATIVO" or blank both send "1".
            Dim opcaoFiltro As String = ""
            If cboFiltrar.Text = "ATIVO" Then
                opcaoFiltro = "0"
            Else
                opcaoFiltro = "1"
            End If

            ' Failures while fetching are reported in a message box but do not stop the method:
            ' whatever rows were loaded before the error are still bound and shown.
            Try
                'carrega os fornecedores e as 6 tabelas de detalhe
                relatorioFornecedores.OpcaoFiltro = opcaoFiltro
                relatorioFornecedores.idlojaCadastro = idloja
                tbFornecedor = relatorioFornecedores.CarregaListaFornecedores
                ' For every master row, each of the six loaders is called with that supplier's
                ' code, so N suppliers cost 6·N loader calls; for example, 3 suppliers mean 18
                ' calls, with each detail table growing by that supplier's rows.
                For i As Integer = 0 To tbFornecedor.Rows.Count - 1
                    tbEndereco = relatorioFornecedores.CarregaListaEndereco(tbEndereco, tbFornecedor.Rows(i).Item("Código"))
                    tbFiscal = relatorioFornecedores.CarregaListaFiscal(tbFiscal, tbFornecedor.Rows(i).Item("Código"))
                    tbfinanceiro = relatorioFornecedores.CarregaListaFinanceiro(tbfinanceiro, tbFornecedor.Rows(i).Item("Código"))
                    tbContatoVendedor = relatorioFornecedores.CarregaListaContatoVendedor(tbContatoVendedor, tbFornecedor.Rows(i).Item("Código"))
                    tbContatoFinanceiro = relatorioFornecedores.CarregaListaContatoFinanceiro(tbContatoFinanceiro, tbFornecedor.Rows(i).Item("Código"))
                    tbObservacao = relatorioFornecedores.CarregaListaObservacao(tbObservacao, tbFornecedor.Rows(i).Item("Código"))
                Next
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try


            ' adiciona 7 tabelas para montagem dos dados
            dsRelatorioFornecedor.Tables.AddRange(New DataTable() {tbFornecedor, tbEndereco, tbFiscal, tbfinanceiro, tbContatoVendedor, tbContatoFinanceiro, tbObservacao})
            Dim dt As DataRow

            dt = tbFornecedor.NewRow


            ' The last argument, False, means no unique or foreign-key constraints are created, so
            ' repeated codes in the master or detail rows without a matching supplier do not
            ' throw; the relation just links rows whose codes are equal.
            Dim relation As DataRelation
            relation = New DataRelation(tabelaEndereco,
                      dsRelatorioFornecedor.Tables(tabelaFornecedor).Columns(0),
                      dsRelatorioFornecedor.Tables(tabelaEndereco).Columns(0), False)
            dsRelatorioFornecedor.Relations.Add(relation)

            Dim relationf As DataRelation
            relationf = New DataRelation(tabelaFiscal,
                      dsRelatorioFornecedor.Tables(tabelaFornecedor).Columns(0),
                      dsRelatorioFornecedor.Tables(tabelaFiscal).Columns(0), False)
            dsRelatorioFornecedor.Relations.Add(relationf)

            Dim relationfi As DataRelation
            relationfi = New DataRelation(tabelafinanceiro,
                      dsRelatorioFornecedor.Tables(tabelaFornecedor).Columns(0),
                      dsRelatorioFornecedor.Tables(tabelafinanceiro).Columns(0), False)
            dsRelatorioFornecedor.Relations.Add(relationfi)

            Dim relationCv As DataRelation
            relationCv = New DataRelation(tabelaContatoVendedor,
                      dsRelatorioFornecedor.Tables(tabelaFornecedor).Columns(0),
                      dsRelatorioFornecedor.Tables(tabelaContatoVendedor).Columns(0), False)
            dsRelatorioFornecedor.Relations.Add(relationCv)

            Dim relationCf As DataRelation
            relationCf = New DataRelation(tabelaContatoFinanceiro,
                      dsRelatorioFornecedor.Tables(tabelaFornecedor).Columns(0),
                      dsRelatorioFornecedor.Tables(tabelaContatoFinanceiro).Columns(0), False)
            dsRelatorioFornecedor.Relations.Add(relationCf)

            Dim relationO As DataRelation
            relationO = New DataRelation(tabelaObservacao,
                      dsRelatorioFornecedor.Tables(tabelaFornecedor).Columns(0),
                      dsRelatorioFornecedor.Tables(tabelaObservacao).Columns(0), False)
            dsRelatorioFornecedor.Relations.Add(relationO)

            ' Only the master table is bound; the grid reaches the six detail tables through the
            ' relations of the DataSet that this table belongs to.
            grdControlFornecedores.DataSource = dsRelatorioFornecedor.Tables(tabelaFornecedor)

            'formata as colunas
            grdViewFornecedores.Columns.ColumnByFieldName("Código").OptionsColumn.AllowEdit = False
            ' Each ColumnByFieldName lookup here depends on the master table having that exact
            ' field name; a missing name yields no column, and the access fails into the outer
            ' Catch, leaving the form re-enabled but the grid unformatted.
            grdViewFornecedores.Columns.ColumnByFieldName("Código").Width = 80
            grdViewFornecedores.Columns.ColumnByFieldName("Código").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            grdViewFornecedores.Columns.ColumnByFieldName("Tipo").OptionsColumn.AllowEdit = False
            grdViewFornecedores.Columns.ColumnByFieldName("Tipo").Width = 80
            grdViewFornecedores.Columns.ColumnByFieldName("Tipo").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            grdViewFornecedores.Columns.ColumnByFieldName("Nome/Fantasia").OptionsColumn.AllowEdit = False
            grdViewFornecedores.Columns.ColumnByFieldName("Nome/Fantasia").Width = 310
            grdViewFornecedores.Columns.ColumnByFieldName("Nome/Fantasia").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            grdViewFornecedores.Columns.ColumnByFieldName("Sobrenome/Razão").OptionsColumn.AllowEdit = False
            grdViewFornecedores.Columns.ColumnByFieldName("Sobrenome/Razão").Width = 340
            grdViewFornecedores.Columns.ColumnByFieldName("Sobrenome/Razão").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            grdViewFornecedores.Columns.ColumnByFieldName("Ramo Atividade").OptionsColumn.AllowEdit = False
            grdViewFornecedores.Columns.ColumnByFieldName("Ramo Atividade").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            grdViewFornecedores.Columns.ColumnByFieldName("DDD Tel.").OptionsColumn.AllowEdit = False
            grdViewFornecedores.Columns.ColumnByFieldName("DDD Tel.").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            grdViewFornecedores.Columns.ColumnByFieldName("Tel. Fixo").OptionsColumn.AllowEdit = False
            grdViewFornecedores.Columns.ColumnByFieldName("Tel. Fixo").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            grdViewFornecedores.Columns.ColumnByFieldName("E-mail").OptionsColumn.AllowEdit = False
            grdViewFornecedores.Columns.ColumnByFieldName("E-mail").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            grdViewFornecedores.Columns.ColumnByFieldName("Desativado").OptionsColumn.AllowEdit = False
            grdViewFornecedores.Columns.ColumnByFieldName("Desativado").OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.CheckedList

            ' Assign column to group area
            grdViewFornecedores.Columns.ColumnByFieldName("Nome/Fantasia").GroupIndex = 0

            ' Show column footers and group footers
            grdViewFornecedores.OptionsView.ShowFooter = True
            grdViewFornecedores.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

            ' Grouping by "Nome/Fantasia" puts every supplier under a group row; expanding all
            ' groups makes the data rows visible so the master rows can be expanded afterwards.
            grdViewFornecedores.ExpandAllGroups()

            'cria 6 gridviews para as tabelas de detalhe
            Dim gv1 As New GridView(grdControlFornecedores)
            Dim gv2 As New GridView(grdControlFornecedores)
            Dim gv3 As New GridView(grdControlFornecedores)
            Dim gv4 As New GridView(grdControlFornecedores)
            Dim gv5 As New GridView(grdControlFornecedores)
            Dim gv6 As New GridView(grdControlFornecedores)

            ' Registering the views in ViewCollection is what lets the cleanup loop at the start
            ' of the next run find, remove and dispose them.
            grdControlFornecedores.ViewCollection.Add(gv1)
            grdControlFornecedores.ViewCollection.Add(gv2)
            grdControlFornecedores.ViewCollection.Add(gv3)
            grdControlFornecedores.ViewCollection.Add(gv4)
            grdControlFornecedores.ViewCollection.Add(gv5)
            grdControlFornecedores.ViewCollection.Add(gv6)

            ' Each caption is the relation name the node binds to, and each node gets the view
            ' configured below for the same table.
            Dim tab1 As DevExpress.XtraGrid.GridLevelNode = grdControlFornecedores.LevelTree.Nodes.Add("Endereço", gv1)
            Dim tab2 As DevExpress.XtraGrid.GridLevelNode = grdControlFornecedores.LevelTree.Nodes.Add("Dados Fiscais", gv2)
            Dim tab3 As DevExpress.XtraGrid.GridLevelNode = grdControlFornecedores.LevelTree.Nodes.Add("Financeiro", gv3)
            Dim tab4 As DevExpress.XtraGrid.GridLevelNode = grdControlFornecedores.LevelTree.Nodes.Add("Contato Vendedor", gv4)
            Dim tab5 As DevExpress.XtraGrid.GridLevelNode = grdControlFornecedores.LevelTree.Nodes.Add("Contato Financeiro", gv5)
            Dim tab6 As DevExpress.XtraGrid.GridLevelNode = grdControlFornecedores.LevelTree.Nodes.Add("Observação", gv6)

            gv1.Name = "gv1"
            ' Tables are indexed in AddRange order (1 Endereço, 2 Dados Fiscais, 3 Financeiro, 4
            ' Contato Vendedor, 5 Contato Financeiro, 6 Observação), which matches gv1 to gv6 and
            ' their level nodes; reordering the AddRange array would put the wrong columns in each
            ' tab.
            gv1.PopulateColumns(dsRelatorioFornecedor.Tables(1))
            ' The join column is hidden because it only repeats the code already shown in the
            ' master row.
            gv1.Columns(0).Visible = False  'codigo
            gv1.Columns(1).Visible = True  'cep 
            ' Each detail view is read-only and takes no new rows; AllowExpandEmptyDetails keeps a
            ' tab available even when a supplier has no rows in that table.
            gv1.OptionsBehavior.Editable = False
            gv1.OptionsBehavior.AllowAddRows = DefaultBoolean.False
            gv1.OptionsDetail.AllowExpandEmptyDetails = True
            gv1.OptionsDetail.AllowZoomDetail = True
            gv1.OptionsDetail.ShowDetailTabs = True
            gv1.OptionsView.ShowGroupPanel = False
            gv1.OptionsView.ShowViewCaption = True

            gv2.Name = "gv2"
            gv2.PopulateColumns(dsRelatorioFornecedor.Tables(2))
            ' Same hidden key column and read-only options as the first detail view, applied to
            ' the fiscal table.
            gv2.Columns(0).Visible = False  'codigo
            gv2.Columns(1).Visible = True  'cpf/cnpj 
            gv2.OptionsBehavior.Editable = False
            gv2.OptionsBehavior.AllowAddRows = DefaultBoolean.False
            gv2.OptionsDetail.AllowExpandEmptyDetails = True
            gv2.OptionsDetail.AllowZoomDetail = True
            gv2.OptionsDetail.ShowDetailTabs = True
            gv2.OptionsView.ShowGroupPanel = False
            gv2.OptionsView.ShowViewCaption = True

            gv3.Name = "gv3"
            gv3.PopulateColumns(dsRelatorioFornecedor.Tables(3))
            ' Same setup for the financial table; its two Double columns, "Prazo Entrega" and "V.
            ' Min. Enterga", come through PopulateColumns as numeric columns.
            gv3.Columns(0).Visible = False  'codigo
            gv3.Columns(1).Visible = True  'plano 1 
            gv3.OptionsBehavior.Editable = False
            gv3.OptionsBehavior.AllowAddRows = DefaultBoolean.False
            gv3.OptionsDetail.AllowExpandEmptyDetails = True
            gv3.OptionsDetail.AllowZoomDetail = True
            gv3.OptionsDetail.ShowDetailTabs = True
            gv3.OptionsView.ShowGroupPanel = False
            gv3.OptionsView.ShowViewCaption = True

            gv4.Name = "gv4"
            gv4.PopulateColumns(dsRelatorioFornecedor.Tables(4))
            ' Same setup for the seller contact table.
            gv4.Columns(0).Visible = False  'codigo
            gv4.Columns(1).Visible = True  'nome vendedor 
            gv4.OptionsBehavior.Editable = False
            gv4.OptionsBehavior.AllowAddRows = DefaultBoolean.False
            gv4.OptionsDetail.AllowExpandEmptyDetails = True
            gv4.OptionsDetail.AllowZoomDetail = True
            gv4.OptionsDetail.ShowDetailTabs = True
            gv4.OptionsView.ShowGroupPanel = False
            gv4.OptionsView.ShowViewCaption = True

            gv5.Name = "gv5"
            gv5.PopulateColumns(dsRelatorioFornecedor.Tables(5))
            ' Same setup for the financial contact table.
            gv5.Columns(0).Visible = False  'codigo
            gv5.Columns(1).Visible = True  'nome financeiro 
            gv5.OptionsBehavior.Editable = False
            gv5.OptionsBehavior.AllowAddRows = DefaultBoolean.False
            gv5.OptionsDetail.AllowExpandEmptyDetails = True
            gv5.OptionsDetail.AllowZoomDetail = True
            gv5.OptionsDetail.ShowDetailTabs = True
            gv5.OptionsView.ShowGroupPanel = False
            gv5.OptionsView.ShowViewCaption = True

            gv6.Name = "gv6"
            gv6.PopulateColumns(dsRelatorioFornecedor.Tables(6))
            ' Same setup for the notes table, the last level added.
            gv6.Columns(0).Visible = False  'codigo
            gv6.Columns(1).Visible = True  'site da empresa 
            gv6.OptionsBehavior.Editable = False
            gv6.OptionsBehavior.AllowAddRows = DefaultBoolean.False
            gv6.OptionsDetail.AllowExpandEmptyDetails = True
            gv6.OptionsDetail.AllowZoomDetail = True
            gv6.OptionsDetail.ShowDetailTabs = True
            gv6.OptionsView.ShowGroupPanel = False
            gv6.OptionsView.ShowViewCaption = True

            ' ExpandAllDetails makes printing include every detail level, and ExpandAllRows opens
            ' them on screen as well, so both show the same content.
            Me.grdViewFornecedores.OptionsPrint.ExpandAllDetails = True
            ExpandAllRows(grdViewFornecedores)

            ' Best-fit is applied to whichever view has focus after binding, not to every detail
            ' view.
            CType(grdControlFornecedores.FocusedView, GridView).BestFitColumns()


            Me.Enabled = True
            Me.beItemCarregamento.Visibility = BarItemVisibility.Never

            ' Leaving here skips the outer Catch, which repeats the same UI reset for the failure
            ' path.
            Exit Sub

        Catch ex As Exception
            Me.Enabled = True
            Me.beItemCarregamento.Visibility = BarItemVisibility.Never
            MdErroGeral.GravaErroGeral(ex.Message, ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens every master row of the given view. BeginUpdate and EndUpdate batch the redraw, and
    ''' Finally guarantees EndUpdate even if an expand throws, so the view is never left locked.
    ''' DataRowCount counts only data rows, whose handles run from 0 to count−1; group rows have
    ''' negative handles and are not visited.
    ''' </summary>
    Public Sub ExpandAllRows(ByVal View As GridView)
        View.BeginUpdate()
        Try
            Dim rowCount As Integer = View.DataRowCount
            For rowHandle As Integer = 0 To rowCount - 1
                View.SetMasterRowExpanded(rowHandle, True)
            Next rowHandle
        Finally
            View.EndUpdate()
        End Try
    End Sub
    ''' <summary>
    ''' Repeats the expansion done at the end of a load, so details can be reopened after Contrair.
    ''' </summary>
    Private Sub Expandir()
        Try
            Me.grdViewFornecedores.OptionsPrint.ExpandAllDetails = True
            ExpandAllRows(grdViewFornecedores)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Reverses Expandir: printing stops including every detail level, and all open master rows are
    ''' closed on screen.
    ''' </summary>
    Private Sub Contrair()
        Try
            Me.grdViewFornecedores.OptionsPrint.ExpandAllDetails = False
            grdViewFornecedores.CollapseAllDetails()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Printing is delegated to the helper object, which receives the filter, the store id and one
    ''' value from the store's row in LojasEmpresa.
    ''' </summary>
    Private Sub Imprimir()
        Try

            ' Changing the filter combo unbinds the grid, which leaves RowCount at 0, so printing
            ' does nothing until the report is generated again with the new filter.
            If grdViewFornecedores.RowCount <= 0 Then
                Exit Sub
            End If


            ' Same mapping as in the load: "ATIVO" gives "0", anything else gives "1".
            Dim opcaoFiltro As String = ""
            If cboFiltrar.Text = "ATIVO" Then
                opcaoFiltro = "0"
            Else
                opcaoFiltro = "1"
            End If

            relatorioFornecedores.OpcaoFiltro = opcaoFiltro
            relatorioFornecedores.idlojaCadastro = idloja

            ' The lookup builds a filter expression from idloja and assumes at least one match;
            ' with none, emp(0) throws, and the error goes to the log instead of printing.
            Dim emp() As DataRow = LojasEmpresa.Select("id = '" & idloja & "'")

            ' Passes the third column of the first matching store row to the print routine.
            relatorioFornecedores.CarregaImpressaoFornecedores(emp(0).ItemArray(2))

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts for the form: Esc closes it, F5 regenerates the report and F7 prints it,
    ''' each going through the same method as its toolbar button.
    ''' </summary>
    Private Sub frm_relatorio_cadFornecedores_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                VoltaTela()
            End If
            If e.KeyCode = Keys.F5 Then
                CarregaListaFornecedores()
            End If
            If e.KeyCode = Keys.F7 Then
                Imprimir()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Hides the loading item and has the helper fill the filter combo; the grid stays empty until
    ''' Gerar or F5 runs the first load.
    ''' </summary>
    Private Sub frm_relatorio_cadFornecedores_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.beItemCarregamento.Visibility = BarItemVisibility.Never
            relatorioFornecedores.CarregaCombo(cboFiltrar)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub
    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub
    Private Sub btnContrair_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrair.ItemClick
        Contrair()
    End Sub
    Private Sub btnExpandir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandir.ItemClick
        Expandir()
    End Sub
    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub
    Private Sub btnGerar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerar.ItemClick
        CarregaListaFornecedores()
    End Sub
    ''' <summary>
    ''' Unbinding on every filter change keeps the grid and Imprimir from working with rows loaded
    ''' under the previous filter.
    ''' </summary>
    Private Sub cboFiltrar_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboFiltrar.SelectedIndexChanged
        grdControlFornecedores.DataSource = Nothing
    End Sub
End Class
