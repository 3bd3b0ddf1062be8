' Backs the profile maintenance form: it builds and fills the user, stock-sector and company
' grids, and ties the toolbar buttons, shortcut keys, profile combo and tab changes to the form's
' routines. The profile text in cboPerfil drives everything. Choosing a profile resets the form
' and then reloads the profile data, its stock sectors, its users and the Check flag of every
' company row. The company grid must be built by CarregaListaEmpresas before
' CarregarInformacaoPerfilEmpresa can mark rows, which the Load handler ensures. Errors are caught
' in each routine and passed to GravaErroGeral instead of being rethrown.
Imports MySql.Data.MySqlClient
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab

Partial Public Class frm_cadastro_perfil
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas"

    ''' <summary>
    ''' Only defines columns. Rows come later from CarregarInformacoesUsuarios, whose DataTable uses
    ''' the same field names Codigo, Nome and SobreNome so the binding matches these columns.
    ''' </summary>
    Private Sub CriarEstruturaGridUsuarios()

        Try

            ' Clearing first makes a second call rebuild the columns rather than add duplicates.
            Dim GridView As DevExpress.XtraGrid.Views.Base.ColumnView = grdControlUsuarios.MainView
            GridView.Columns.Clear()

            Dim Codigo As DevExpress.XtraGrid.Columns.GridColumn
            Codigo = GridView.Columns.AddField("Codigo")
            Codigo.VisibleIndex = grdViewUsuario.Columns.Count

            Codigo.DisplayFormat.FormatType.ToString()

            'Não permite editar a coluna
            Codigo.OptionsColumn.AllowEdit = False

            'Habilitar o filto
            Codigo.OptionsFilter.AllowFilter = True

            Dim Nome As DevExpress.XtraGrid.Columns.GridColumn

            Nome = GridView.Columns.AddField("Nome")
            Nome.VisibleIndex = grdViewUsuario.Columns.Count

            Nome.DisplayFormat.FormatType.ToString()

            'Não permite editar a coluna
            Nome.OptionsColumn.AllowEdit = False

            'Habilitar o filto
            Nome.OptionsFilter.AllowFilter = True

            Dim SobreNome As DevExpress.XtraGrid.Columns.GridColumn

            SobreNome = GridView.Columns.AddField("SobreNome")
            SobreNome.VisibleIndex = grdViewUsuario.Columns.Count

            SobreNome.DisplayFormat.FormatType.ToString()

            'Não permite editar a coluna
            SobreNome.OptionsColumn.AllowEdit = False

            'Habilitar o filto
            SobreNome.OptionsFilter.AllowFilter = True

            ' Builds the stock grid's Check and Estoque columns through the shared helper. Check
            ' is created first because the checkbox editor below is attached by position to
            ' Columns(0).
            CriaColunaGridGeral(grdViewEstoque, grdControlEstoque, True, "Check", DevExpress.Utils.FormatType.Custom, True, True, "", False, True, True, True, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Check", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewEstoque, grdControlEstoque, False, "Estoque", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque", DevExpress.Data.SummaryItemType.Sum, False)

            Dim Check As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            ' The checkbox reads and writes the strings "1" and "0". An empty value is shown in
            ' the grayed state.
            Check.ValueChecked = "1"
            Check.ValueUnchecked = "0"
            Check.ValueGrayed = ""

            Dim checkgrid As DevExpress.XtraEditors.Repository.RepositoryItem
            checkgrid = Check

            ' Depends on the Check column being first in grdViewEstoque's column collection; if
            ' column order changes, the editor lands on the wrong column.
            grdViewEstoque.Columns(0).ColumnEdit = checkgrid
            grdViewEstoque.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Marks each company row as linked or not linked to the selected profile. It sends one query
    ''' per row, so the cost grows with the number of companies.
    ''' </summary>
    Private Sub CarregarInformacaoPerfilEmpresa()
        Try

            Dim PerfilEmpresa As DataTable
            Dim i As Integer

            ' Loops over DataRowCount, the data rows only, so group rows are skipped.
            For i = 0 To grdViewEmpresas.DataRowCount - 1

                PerfilEmpresa = New DataTable

                grdViewEmpresas.SelectRow(i)

                ' Matches on profile name, the row's store Id and the licensed store, and ignores
                ' soft-deleted links (excluido = 0). A null combo text becomes an empty string
                ' before escaping.
                PerfilEmpresa = RealizaConecaoMysqlDataTable("select * from evrafen.gw_perfil_empresas where perfil='" & MySqlHelper.EscapeString(If(cboPerfil.Text, "")) & "' and idLoja = '" & grdViewEmpresas.GetRowCellValue(i, "Id") & "' and idloja_config = " & mdllicenca.Idloja & " and excluido = 0")

                ' Any matching link, even a duplicate, gives 1. No match gives 0, which also
                ' clears a check left over from an earlier profile.
                If PerfilEmpresa.Rows.Count > 0 Then
                    grdViewEmpresas.SetRowCellValue(i, "Check", 1)
                Else
                    grdViewEmpresas.SetRowCellValue(i, "Check", 0)
                End If

            Next i

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Lists the active users of the given profile within the licensed store, ordered by name. The
    ''' result is copied into a fresh three-column table whose names match the grid columns.
    ''' </summary>
    Private Sub CarregarInformacoesUsuarios(ByVal PerfilNome As String)

        Try

            Dim Usuarios As DataTable, UsuariosSelecionadosGrid As DataTable
            Dim ContadorUsuarios As Integer

            Usuarios = New DataTable
            UsuariosSelecionadosGrid = New DataTable

            ' Columns are typed String, so codigo is shown as text no matter what type the
            ' database returns.
            UsuariosSelecionadosGrid.Columns.Add("Codigo", GetType(String))
            UsuariosSelecionadosGrid.Columns.Add("Nome", GetType(String))
            UsuariosSelecionadosGrid.Columns.Add("SobreNome", GetType(String))

            'Carrega os usuários do perfil
            Usuarios = RealizaConecaoMysqlDataTable("select codigo,id,nome,sobrenome from evrafen.gw_usuarios where excluido=0 and idloja= '" & mdllicenca.Idloja & "' and perfil= '" & MySqlHelper.EscapeString(If(PerfilNome, "")) & "'" & " order by nome asc")

            ' With no users, the empty table is still bound below, which clears the previous
            ' profile's list.
            If Usuarios.Rows.Count <> 0 Then
                For ContadorUsuarios = 0 To Usuarios.Rows.Count - 1

                    UsuariosSelecionadosGrid.Rows.Add(Usuarios.Rows(ContadorUsuarios)("codigo"), Usuarios.Rows(ContadorUsuarios)("nome"), Usuarios.Rows(ContadorUsuarios)("sobrenome"))

                Next ContadorUsuarios
            End If

            ' Binding a new table replaces the old source each time; nothing is merged.
            grdControlUsuarios.DataSource = UsuariosSelecionadosGrid

            Usuarios = Nothing
            UsuariosSelecionadosGrid = Nothing

            grdViewUsuario.ExpandAllGroups()
            grdViewUsuario.BestFitColumns()

            grdViewUsuario.OptionsView.RowAutoHeight = True
            grdViewUsuario.OptionsView.ShowGroupPanel = False

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the company grid's columns and fills it from LojasEmpresa, with every row starting
    ''' unchecked ("0"). Profile links are applied afterwards by CarregarInformacaoPerfilEmpresa.
    ''' </summary>
    Private Sub CarregaListaEmpresas()
        Try

            ' Clearing first lets the method be re-run without duplicating columns.
            Dim GridView As DevExpress.XtraGrid.Views.Base.ColumnView = grdControleEmpresas.MainView
            GridView.Columns.Clear()

            Dim Check As DevExpress.XtraGrid.Columns.GridColumn
            Check = GridView.Columns.AddField("Check")
            ' Check is added first, so grdViewEmpresas.Columns(0) later refers to it.
            Check.VisibleIndex = 0
            Check.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Check.OptionsColumn.AllowEdit = True
            Check.OptionsFilter.AllowFilter = False
            Check.BestFit()

            Dim Id As DevExpress.XtraGrid.Columns.GridColumn

            ' Id is kept read-only and unfiltered; CarregarInformacaoPerfilEmpresa reads it per
            ' row to query links.
            Id = GridView.Columns.AddField("Id")
            Id.VisibleIndex = 1

            Id.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric

            'Não permite editar a coluna
            Id.OptionsColumn.AllowEdit = False

            Id.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default

            'Não permite na coluna
            Id.OptionsFilter.AllowFilter = False

            Id.DisplayFormat.FormatType.ToString()

            'Não permite editar a coluna
            Id.OptionsColumn.AllowEdit = False

            Id.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default

            'Habilitar o filto
            Id.OptionsFilter.AllowFilter = False

            Dim Fantasia As DevExpress.XtraGrid.Columns.GridColumn

            Fantasia = GridView.Columns.AddField("Fantasia")
            Fantasia.VisibleIndex = 2
            ' Turns on the view's find panel so companies can be searched by text.
            Fantasia.View.ShowFindPanel()

            Fantasia.DisplayFormat.FormatType.ToString()

            'Não permite editar a coluna
            Fantasia.OptionsColumn.AllowEdit = False

            'Habilitar o filto
            Fantasia.OptionsFilter.AllowFilter = False

            Dim Empresas As DataTable, EmpresasSelecionadas As ArrayList
            Dim i As Integer

            Empresas = New DataTable
            EmpresasSelecionadas = New ArrayList

            ' Check has no type, so it holds strings. This matches the checkbox's "1" and "0"
            ' values.
            Empresas.Columns.Add("Check")
            Empresas.Columns.Add("Id", GetType(Integer))
            Empresas.Columns.Add("Fantasia")

            ' An empty LojasEmpresa leaves an empty grid with columns but no rows.
            If LojasEmpresa.Rows.Count > 0 Then
                For i = 0 To LojasEmpresa.Rows.Count - 1
                    Empresas.Rows.Add("0", LojasEmpresa.Rows(i)("id"), LojasEmpresa.Rows(i)("fantasia"))
                Next i
            End If

            ' BeginUpdate/EndUpdate wrap the binding and editor setup so the grid redraws once.
            grdControleEmpresas.BeginUpdate()
            grdControleEmpresas.DataSource = Empresas

            Dim checkEdit As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            checkEdit.ValueChecked = "1"
            checkEdit.ValueUnchecked = "0"
            checkEdit.ValueGrayed = ""

            Dim checkgrid As DevExpress.XtraEditors.Repository.RepositoryItem
            checkgrid = checkEdit

            ' Checkbox editor for Check, using the same "1"/"0" convention as the stock grid.
            grdViewEmpresas.Columns(0).ColumnEdit = checkgrid

            grdControleEmpresas.EndUpdate()

            grdViewEmpresas.OptionsView.ColumnAutoWidth = True

            grdViewEmpresas.BestFitColumns()
            grdViewEmpresas.OptionsView.RowAutoHeight = True
            grdViewEmpresas.OptionsView.ShowGroupPanel = False

        Catch ex As Exception
            ' Unlike the other handlers, this passes the exception message as both the number and
            ' description arguments.
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Sets Check to 1 on view rows 0 to RowCount-1. It works on view row handles, not directly on
    ''' LojasEmpresa.
    ''' </summary>
    Private Sub SelecionaTodasEmpresas()

        Try

            Dim i As Integer

            For i = 0 To grdViewEmpresas.RowCount - 1
                grdViewEmpresas.SetRowCellValue(i, "Check", 1)
            Next i

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Same loop as SelecionaTodasEmpresas, writing 0 instead of 1.
    ''' </summary>
    Private Sub TirarSelecaoEmpresas()

        Try

            Dim i As Integer

            For i = 0 To grdViewEmpresas.RowCount - 1
                grdViewEmpresas.SetRowCellValue(i, "Check", 0)
            Next i

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation only when a profile is chosen. The No button is the default
    ''' (DefaultButton2), so pressing Enter keeps the form open.
    ''' </summary>
    Private Sub Voltar()
        Try

            If cboPerfil.Text <> "" Then


                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    Close()
                End If

            Else
                Close()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "Rotinas do Estoque"

    ''' <summary>
    ''' Binds the stock-sector list for the profile in cboPerfil, scoped to the licensed store. The
    ''' helper object is stored in the estoque field only for this call and is reset to Nothing both
    ''' on success and on failure.
    ''' </summary>
    Public Sub CarregaSetorEstoque()

        Try
            Try

                estoque = New cls_setor_estoque With {
                .idLojaCadastro = mdllicenca.Idloja
            }

                ' Passes the combo's raw text, which may be empty before a profile is chosen.
                Me.grdControlEstoque.DataSource = estoque.CarregaSetorEstoquePerfilListagem(cboPerfil.Text)

                estoque = Nothing

            Catch ex As Exception
                ' The inner catch shows the message to the user. The outer catch logs only errors
                ' raised outside this block.
                estoque = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region

#Region "Events tab cadastro"

    ''' <summary>
    ''' Order matters: the company grid and the user and stock columns are built before the combo is
    ''' filled. If filling the combo raises SelectedValueChanged, the grids that handler refreshes
    ''' already exist.
    ''' </summary>
    Private Sub frm_cadastro_perfil_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The form always opens on the Aba_Cadastro tab.
            Tab_Perfil.SelectedTabPage = Aba_Cadastro

            CarregaListaEmpresas()

            CriarEstruturaGridUsuarios()
            Call CarregaSetorEstoque()

            ' The store id must be set on CadastroPerfil before CarregaCombo fills the list.
            CadastroPerfil.IdlojaCadastro = CDbl(mdllicenca.Idloja)
            CadastroPerfil.CarregaCombo(cboPerfil)

            ' The Aba_Bilheiro tab is hidden only when ModuloReserva is exactly "0"; any other
            ' value leaves it visible.
            If mdllicenca.ModuloReserva = "0" Then
                Aba_Bilheiro.PageVisible = False
            End If

            lblEmpresa.Caption = mdllicenca.NomeFantasia

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "Botões e atalhos"

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo(False, False)
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar(False)
    End Sub
    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub
    Private Sub btnTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTodos.ItemClick
        Novo(True, False)
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub
    ''' <summary>
    ''' Keys not listed are ignored. Each key calls exactly one routine.
    ''' </summary>
    Private Sub frm_cadastro_perfil_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyValue = Keys.F3 Then
                Novo(False, False)
            ElseIf e.KeyValue = Keys.F5 Then
                Gravar(False)
            ElseIf e.KeyValue = Keys.F6 Then
                Novo(True, False)
            ElseIf e.KeyValue = Keys.Escape Then
                Voltar()
            ElseIf e.KeyValue = Keys.F8 Then
                Excluir()
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form with Novo(False, True) before the four loaders run, then fills the profile
    ''' data, stock sectors, users and company checks for the new selection.
    ''' </summary>
    Private Sub cboPerfil_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboPerfil.SelectedValueChanged
        Novo(False, True)
        CarregarInformacaoPerfil(cboPerfil.Text)
        Call CarregaSetorEstoque()
        CarregarInformacoesUsuarios(cboPerfil.Text)
        ' Must run after the company grid is built, since it reads each row's Id and writes its
        ' Check cell.
        CarregarInformacaoPerfilEmpresa()
    End Sub

    ''' <summary>
    ''' The form button and the ribbon item below both select all companies through the same
    ''' routine.
    ''' </summary>
    Private Sub btnSelecionaTodasEmpresas_Click(sender As Object, e As EventArgs) Handles btnSelecionaTodasEmpresas.Click
        SelecionaTodasEmpresas()
    End Sub
    Private Sub btnSelecionaEmpresas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSelecionaEmpresas.ItemClick
        SelecionaTodasEmpresas()
    End Sub
    ''' <summary>
    ''' Calls the same reset that a profile change performs, without loading anything afterwards.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Novo(False, True)
    End Sub
    Private Sub btnTirarSelecaoEmpresas_Click(sender As Object, e As EventArgs) Handles btnTirarSelecaoEmpresas.Click
        TirarSelecaoEmpresas()
    End Sub
    Private Sub btnTirarSelecaoTodasEmpresas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTirarSelecaoTodasEmpresas.ItemClick
        TirarSelecaoEmpresas()
    End Sub
    ''' <summary>
    ''' The select and clear company ribbon groups are visible only while the tab at index 15 is
    ''' selected. Changing the tab order changes which page shows them.
    ''' </summary>
    Private Sub Tab_Perfil_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles Tab_Perfil.SelectedPageChanged
        Try
            If Tab_Perfil.SelectedTabPageIndex = 15 Then
                rpGroupSelecaoEmpresa.Visible = True
                rpGroupTirarSelecaoEmpresas.Visible = True
            Else
                rpGroupSelecaoEmpresa.Visible = False
                rpGroupTirarSelecaoEmpresas.Visible = False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

End Class
