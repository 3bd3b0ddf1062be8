' Manages the store's discounts: each has a description, a percentage, a flag that applies it to
' all subgroups, and optional per-subgroup percentages. On load the form builds the columns of
' three grids (subgroups, discounts, deleted history), then Novo clears the fields and binds fresh
' data. Picking a discount row writes its code into txtCodigoDesconto, and that box's
' EditValueChanged handler loads the discount and its subgroup list. Gravar checks the inputs and
' saves through the shared cls_desconto instance, whose properties act as parameters and must be
' set before each call. Printing rebuilds the discount grid as master-detail so each discount
' prints with its subgroups.
Imports DevExpress
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraTab
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing
Imports DevExpress.XtraEditors.Controls
Imports System.Data.OleDb
Imports DevExpress.Utils
''' <summary>
''' Holds three grids: grdViewDescontos (active discounts with a subgroup detail level),
''' grdViewSubGrupo (subgroups of the loaded discount) and grdViewHistorico (deleted discounts that
''' can be restored).
''' </summary>
Public Class frm_desconto

    ''' <summary>
    ''' Detail view for the DescontoSubGrupo level. It is created once as a field so
    ''' CarregaGridDesconto can register it on the first load and only reconfigure it on later
    ''' reloads.
    ''' </summary>
    Private gv1 As New Views.Grid.GridView(grdControlDescontos)
    ''' <summary>
    ''' One shared instance; its properties (Id, IdLojaCadastro, idReferencia, percent, subgroup)
    ''' keep their values between calls, so each method sets the ones its call relies on just before
    ''' calling.
    ''' </summary>
    Dim cadastroDesconto As New cls_desconto
    Dim utilitarios As New cls_utilitarios

    ''' <summary>
    ''' Aba is the caption of the selected tab. The exact caption "Histórico/ Excluído" prints the
    ''' history grid and any other caption prints the discount grid; btnImprimir passes
    ''' Tab_Desconto.SelectedTabPage.Text.
    ''' </summary>
    Private Sub Imprimir(ByVal Aba As String)

        Try
            If Aba = "Histórico/ Excluído" Then

                ' An empty grid prints nothing.
                If Me.grdViewHistorico.RowCount <= 0 Then Exit Sub

                'Propriedade para impressão 
                'Expande os grupos
                Me.grdViewHistorico.OptionsPrint.ExpandAllGroups = True
                ' Print styles use white, bold group and footer panels so totals stand out on
                ' paper.
                Me.grdViewHistorico.OptionsPrint.PrintDetails = True
                Me.grdViewHistorico.OptionsPrint.UsePrintStyles = True
                Me.grdViewHistorico.AppearancePrint.GroupFooter.BackColor = Color.White
                Me.grdViewHistorico.AppearancePrint.GroupFooter.Font = New Font(Me.grdViewHistorico.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                Me.grdViewHistorico.AppearancePrint.FooterPanel.Font = New Font(Me.grdViewHistorico.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                Me.grdViewHistorico.AppearancePrint.FooterPanel.BackColor = Color.White
                ' The subtitle carries the current date and time as the print timestamp.
                Call FormataImpressaoRelatorio(Me.grdControlHistorico, "Descontos (Excluído)", "Data Impressão:" & Date.Now, True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

            Else

                ' Same rule as the history branch: nothing is printed when there are no discounts.
                If Me.grdViewDescontos.RowCount <= 0 Then Exit Sub

                ' The panel stays up while the grid reloads, because the reload runs one subgroup
                ' query per discount.
                Me.ProgressPanel1.Visible = True

                ' Rebuilding here gives the print a fresh DataSet with the discount-to-subgroup
                ' relation, so details can be printed under each row.
                Call CarregaGridDesconto()

                'Propriedade para impressão 
                'Expande os grupos
                Me.grdViewDescontos.OptionsPrint.ExpandAllGroups = True
                ' The delete button column is hidden only for printing and is shown again after
                ' the preview.
                Me.grdViewDescontos.Columns("Excluir").Visible = False
                Me.grdViewDescontos.OptionsPrint.ExpandAllGroups = False
                Me.grdViewDescontos.OptionsPrint.PrintDetails = True
                Me.grdViewDescontos.OptionsPrint.UsePrintStyles = True
                Me.grdViewDescontos.AppearancePrint.GroupFooter.BackColor = Color.White
                Me.grdViewDescontos.AppearancePrint.GroupFooter.Font = New Font(Me.grdViewDescontos.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                Me.grdViewDescontos.AppearancePrint.FooterPanel.Font = New Font(Me.grdViewDescontos.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                Me.grdViewDescontos.AppearancePrint.FooterPanel.BackColor = Color.White

                ' Groups the printout by the view's second column; ClearGrouping removes this once
                ' printing ends.
                Me.grdViewDescontos.Columns(1).GroupIndex = 0

                ' Master rows must be expanded on screen for their subgroup details to reach the
                ' printout.
                Call ExpandirGridCliente()

                Call FormataImpressaoRelatorio(Me.grdControlDescontos, "Descontos", "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

                ' After the preview returns, the screen state is restored in reverse: details
                ' collapsed, grouping cleared, delete column shown.
                Me.ProgressPanel1.Visible = False

                Call ContrairGridCliente()

                Me.grdViewDescontos.ClearGrouping()
                Me.grdViewDescontos.Columns("Excluir").Visible = True

            End If

        Catch ex As Exception

            ' Every handler in this form reports failures through GravaErroGeral with the VB Err
            ' number and text instead of letting the exception escape.
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try


    End Sub

    ''' <summary>
    ''' Sets the print options to include expanded details and groups, then expands every master row
    ''' so the detail level is actually shown.
    ''' </summary>
    Private Sub ExpandirGridCliente()
        Try


            Me.grdViewDescontos.OptionsPrint.ExpandAllDetails = True
            Me.grdViewDescontos.OptionsPrint.ExpandAllGroups = True

            ExpandAllRows(Me.grdViewDescontos)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub ContrairGridCliente()
        Try


            Me.grdViewDescontos.OptionsPrint.ExpandAllDetails = False

            Me.grdViewDescontos.CollapseAllDetails()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Expands each data row by its handle, 0 to DataRowCount - 1; with zero rows the loop does not
    ''' run.
    ''' </summary>
    Sub ExpandAllRows(ByVal View As GridView)
        ' BeginUpdate stops repainting during the loop, and the Finally makes sure EndUpdate runs
        ' even if an expansion throws.
        View.BeginUpdate()
        Try
            Dim RowCount As Integer = View.DataRowCount
            For i As Integer = 0 To RowCount - 1
                View.SetMasterRowExpanded(i, True)
            Next
        Finally
            View.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Column captions here must match the field names of the history data; VoltarExcluido reads
    ''' "Código" and "Descrição" from the focused row.
    ''' </summary>
    Private Sub CriaEstruturaGridHistorico()
        Try

            'Grid geral
            Call CriaColunaGridGeral(Me.grdViewHistorico, Me.grdControlHistorico, False, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(Me.grdViewHistorico, Me.grdControlHistorico, False, "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(Me.grdViewHistorico, Me.grdControlHistorico, False, "Data Atualização", CType(-1, FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(Me.grdViewHistorico, Me.grdControlHistorico, False, "Operador", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing DataSource first drops the old rows before rebinding. The store id is set before
    ''' the query because the history is loaded per store.
    ''' </summary>
    Private Sub CarregaInformacoesGridHistorico()
        Try

            Me.grdControlHistorico.DataSource = Nothing

            cadastroDesconto.IdLojaCadastro = Idloja
            Me.grdControlHistorico.DataSource = cadastroDesconto.CarregaInformacoesGridHistorico

            ' Widths are fitted after binding, since best-fit measures the loaded content.
            Me.grdViewHistorico.BestFitColumns()
            Me.grdViewHistorico.OptionsView.RowAutoHeight = True
            Me.grdViewHistorico.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
            Me.grdViewHistorico.OptionsView.ShowAutoFilterRow = True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the focused deleted discount, but only when both its code and description are
    ''' filled in and the user confirms; No is the default button.
    ''' </summary>
    Private Sub VoltarExcluido()
        Try
            Dim ds As New DataTable
            ' Stops early on an empty history grid, so GetFocusedDataRow is never called without
            ' rows.
            If Me.grdViewHistorico.RowCount <= 0 Then Exit Sub

            Dim rowc As DataRow = Me.grdViewHistorico.GetFocusedDataRow()
            If Not IsNothing(rowc) Then
                If rowc("Código").ToString <> "" And rowc("Descrição").ToString <> "" Then
                    If MsgBox("Você confirma voltar o Desconto : '" & rowc("Descrição").ToString & "'" & ControlChars.Cr & " excluido ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = MsgBoxResult.Yes Then

                        'Verifica se já existe um desconto ativo com essa descrição
                        ds = RealizaConecaoMysqlDataTable("SELECT id, descricao FROM gw_caddesconto WHERE excluido = 0 AND idloja = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Idloja) & "' AND descricao = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(rowc("Descrição").ToString) & "'")
                        If ds.Rows.Count > 0 Then
                            MsgBox("Já existe o desconto: " & ds.Rows(0).Item("descricao") & ".Operação Cancelada", vbCritical, "Gw")
                            Exit Sub
                        End If

                        ' The restore call reads the discount's code from Id, so Id must be set
                        ' first.
                        cadastroDesconto.Id = rowc("Código").ToString
                        cadastroDesconto.DescontoVoltarExcluido()
                        ' Novo reloads both the history and the active grid, so the restored
                        ' discount leaves one list and shows in the other.
                        Call Novo()

                    End If
                End If
            End If

            ds = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the subgroup rows of the discount whose code is currently in txtCodigoDesconto,
    ''' through idReferencia.
    ''' </summary>
    Private Sub CarregaGridSubGrupo(ByVal vCodigoDesconto As Double)
        Try

            Me.grdControlSubGrupo.DataSource = Nothing
            cadastroDesconto.idReferencia = Me.txtCodigoDesconto.Text
            Me.grdControlSubGrupo.DataSource = cadastroDesconto.CarregaInformacoesGridSubGrupo()

            Me.grdViewSubGrupo.BestFitColumns()
            Me.grdViewSubGrupo.OptionsView.RowAutoHeight = True
            Me.grdViewSubGrupo.OptionsView.ColumnAutoWidth = True
            Me.grdViewSubGrupo.OptionsView.ShowAutoFilterRow = True

            ' The Excluir column comes from CriaEstruturaGridSubGrupo, so that setup must already
            ' have run; otherwise the column lookup fails and the error is logged.
            Me.grdViewSubGrupo.Columns("Excluir").Width = 40

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Builds a two-table DataSet (discounts and their subgroups) joined by a relation. The grid
    ''' shows each discount as a master row, and the subgroups appear through the gv1 detail view.
    ''' </summary>
    Private Sub CarregaGridDesconto()
        Try

            Dim vDsPrincipa As New DataSet

            Me.grdControlDescontos.DataSource = Nothing

            Dim ds As New DataTable
            Dim DataTableSubGrupo As New DataTable
            Dim dt As New DataTable("Desconto")
            Dim dtSubGrupoDesconto As New DataTable("DescontoSubGrupo")

            dt.Columns.Add("Código", GetType(Double))
            dt.Columns.Add("Descrição", GetType(String))
            dt.Columns.Add("Porcentagem", GetType(Double))
            dt.Columns.Add("Data", GetType(Date))
            dt.Columns.Add("Operador", GetType(String))

            ' The first column, id_referencia, holds the parent discount's code; the relation
            ' below joins on column 0 of both tables.
            dtSubGrupoDesconto.Columns.Add("id_referencia", GetType(Double))
            dtSubGrupoDesconto.Columns.Add("Código", GetType(Double))
            dtSubGrupoDesconto.Columns.Add("SubGrupo", GetType(String))
            dtSubGrupoDesconto.Columns.Add("Porcentagem", GetType(Double))

            cadastroDesconto.IdLojaCadastro = Idloja
            ' Loads this store's discounts. Each code is then set as idReferencia, and the
            ' subgroup table is passed in and its returned table is used for the next call, so
            ' rows for every discount can build up in one table. Example: discounts 5 and 7 with
            ' two subgroups each give four rows with id_referencia 5, 5, 7, 7.
            dt = cadastroDesconto.CarregaListaDadosDesconto
            For i As Integer = 0 To dt.Rows.Count - 1
                cadastroDesconto.idReferencia = dt.Rows(i).Item("Código")
                dtSubGrupoDesconto = cadastroDesconto.CarregaListaDadosDescontoSubGrupo(dtSubGrupoDesconto)
            Next
            ' The relation and the binding look tables up by the names "Desconto" and
            ' "DescontoSubGrupo", so the tables added here must carry those names.
            vDsPrincipa.Tables.AddRange(New DataTable() {dt, dtSubGrupoDesconto})

            'Relação entre os pais e os filhos na hora da impressão
            Dim relDatasetCliente As New System.Data.DataRelation("DescontoSubGrupo", _
                                                               vDsPrincipa.Tables("Desconto").Columns(0), _
                                                               vDsPrincipa.Tables("DescontoSubGrupo").Columns(0), _
                                                               False)

            ' The final False creates no constraints, so a subgroup row with no matching discount
            ' code raises no error. The relation's name is also the key of the grid level that gv1
            ' is attached to.
            vDsPrincipa.Relations.Add(relDatasetCliente)
            ' Only the parent table is bound; the grid reaches the subgroup rows through the
            ' relation.
            Me.grdControlDescontos.DataSource = vDsPrincipa.Tables("Desconto")

            Me.grdViewDescontos.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways

            Me.grdViewDescontos.OptionsBehavior.Editable = True

            'Expandir grid pai e filho
            Me.grdViewDescontos.ExpandAllGroups()

            'filtro Multi seleção 
            Me.grdViewDescontos.OptionsFilter.AllowMultiSelectInCheckedFilterPopup = True

            'Grid nivel 1
            If Me.grdControlDescontos.LevelTree.Nodes("DescontoSubGrupo") Is Nothing Then
                ' The level is added only when it is missing, so reloads do not register gv1
                ' twice.
                Me.grdControlDescontos.ViewCollection.Add(gv1)
                With Me.grdControlDescontos.LevelTree.Nodes.Add("DescontoSubGrupo", gv1)

                End With
            End If
            gv1.Name = "gv1"
            gv1.OptionsFilter.AllowMultiSelectInCheckedFilterPopup = True
            gv1.OptionsBehavior.Editable = False
            ' Columns are rebuilt from the subgroup table on each reload. The two key columns are
            ' hidden because they only serve the relation.
            gv1.PopulateColumns(vDsPrincipa.Tables("DescontoSubGrupo"))
            gv1.Columns("id_referencia").Visible = False
            gv1.Columns("Código").Visible = False
            gv1.Columns("Código").DisplayFormat.FormatType = Utils.FormatType.Numeric
            gv1.Columns("SubGrupo").DisplayFormat.FormatType.ToString()
            gv1.Columns("Porcentagem").DisplayFormat.FormatType = Utils.FormatType.Numeric
            ' The p2 format multiplies by 100, so a stored 0.15 shows as 15.00 %; percentages are
            ' kept as fractions.
            gv1.Columns("Porcentagem").DisplayFormat.FormatString = "{0:p2}"
            gv1.BestFitColumns()
            gv1.OptionsView.RowAutoHeight = True
            gv1.OptionsView.ColumnAutoWidth = True
            gv1.OptionsView.ShowAutoFilterRow = True
            gv1.OptionsView.ShowGroupPanel = False
            'Fim grid nivel 1

            Me.grdViewDescontos.BestFitColumns()
            ' Relies on the Excluir column created by CriaEstruturaGridDesconto.
            Me.grdViewDescontos.Columns("Excluir").Width = 40
            Me.grdViewDescontos.OptionsView.RowAutoHeight = True
            Me.grdViewDescontos.OptionsView.ColumnAutoWidth = True
            Me.grdViewDescontos.OptionsView.ShowAutoFilterRow = True


            ds = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when txtCodigoDesconto changes. It loads the discount by Id, fills the edit fields,
    ''' then refreshes the subgroup grid for that code.
    ''' </summary>
    Private Sub CarregaInformacoesDesconto(ByVal vCodigoDesconto As Double)
        Try

            cadastroDesconto.Id = vCodigoDesconto
            cadastroDesconto.CarregaInformacoesDesconto()
            Me.txtDescricaoDesconto.Text = cadastroDesconto.DescricaoDesconto
            ' The subgroup fields are cleared first so values from the previously shown discount
            ' do not stay.
            Me.txtIdSubGrupoDesconto.Text = ""
            Me.cboSubGrupo.Text = ""
            Me.txtPercentual.Text = ""
            Me.txtIdSubGrupoDesconto.Text = cadastroDesconto.idSubGrupoDesconto
            Me.txtPercentual.Text = cadastroDesconto.Percentual
            ' Changing the check box raises CheckedChanged, which makes the subgroup combo
            ' read-only or editable again to match.
            Me.chkAplicarSubGrupos.Checked = cadastroDesconto.todos
            Call CarregaGridSubGrupo(vCodigoDesconto)


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the subgroup combo for the current store. Index -1 leaves nothing selected, which
    ''' Voltar treats as no input.
    ''' </summary>
    Private Sub CarregaCombos()
        Try

            cadastroDesconto.IdLojaCadastro = Idloja
            cadastroDesconto.CarregaTodosSubGrupoCombo(Me.cboSubGrupo)
            Me.cboSubGrupo.SelectedIndex = -1

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Resets the form to a new-record state: clear fields, refill the combo, reload the history,
    ''' switch to the discount tab, reload the discount grid, then focus the description.
    ''' </summary>
    Private Sub Novo()
        Try


            LimpaCampos()
            CarregaCombos()
            Call CarregaInformacoesGridHistorico()
            ' Switching tabs raises SelectedPageChanged, which shows the ribbon group that belongs
            ' to the discount tab.
            Me.Tab_Desconto.SelectedTabPage = Me.aba_Desconto
            Call CarregaGridDesconto()

            Me.txtDescricaoDesconto.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Public so it can be called from outside the form. With GravaMultiEmpresa True, the code box
    ''' is emptied before saving, and the prompts for copying to other companies and for saving
    ''' another discount are skipped.
    ''' </summary>
    Public Sub Gravar(Optional ByVal GravaMultiEmpresa As Boolean = False)
        Try

            ' The description is upper-cased, passed through RemoveAcentos and trimmed, then
            ' written back, so the duplicate check and the save both use the same text.
            Me.txtDescricaoDesconto.Text = Trim(RemoveAcentos(UCase(Me.txtDescricaoDesconto.Text)))
            cadastroDesconto.DescricaoDesconto = Me.txtDescricaoDesconto.Text

            If Me.txtDescricaoDesconto.Text = "" Then
                MsgBox("Informe a descrição do desconto.", vbCritical, "Gw")
                Me.txtDescricaoDesconto.Focus()
                Exit Sub
            End If

            ' Non-numeric text becomes "0", so the next check rejects it. The text-to-number
            ' comparisons depend on VB's implicit conversion.
            If Not IsNumeric(Me.txtPercentual.Text) Then Me.txtPercentual.Text = "0"
            ' Accepted range is above 0 and at most 99; for example 99 passes and 99.5 is
            ' rejected.
            If Me.txtPercentual.Text <= 0 Then
                MsgBox("Necessário informar a porcentagem do desconto,operação cancelada!", vbCritical, "Gw")
                Me.txtPercentual.Focus()
                Exit Sub
            End If
            If Me.txtPercentual.Text > 99 Then
                MsgBox("Percentual não pode ser maior que 99%. operação cancelada.", vbCritical, "Gw")
                Me.txtPercentual.Focus()
                Exit Sub
            End If

            ' When this check runs, only DescricaoDesconto has been refreshed; the other
            ' properties still hold whatever the last load or save left.
            If cadastroDesconto.DescontoExiste() Then
                MsgBox("Já existe um desconto cadastrado com esse descrição : " & Me.txtDescricaoDesconto.Text & ". Operação Cancelada", vbCritical, "Gw")
                Me.txtDescricaoDesconto.Text = ""
                Me.txtDescricaoDesconto.Focus()
                Exit Sub
            End If

            cadastroDesconto.IdLojaCadastro = Idloja
            cadastroDesconto.NumeroCaixa = NumeroCaixa
            ' For a new discount the code box is empty; idReferencia then becomes 0.
            cadastroDesconto.Id = Me.txtCodigoDesconto.Text
            cadastroDesconto.idReferencia = IIf(IsNumeric(Me.txtCodigoDesconto.Text), Me.txtCodigoDesconto.Text, 0)
            cadastroDesconto.DescricaoDesconto = Me.txtDescricaoDesconto.Text
            cadastroDesconto.todos = Me.chkAplicarSubGrupos.Checked
            cadastroDesconto.SubGrupo = Me.cboSubGrupo.Text
            ' The subgroup row id is 0 when no existing subgroup row was picked in the grid.
            cadastroDesconto.idSubGrupoDesconto = IIf(IsNumeric(Me.txtIdSubGrupoDesconto.Text), Me.txtIdSubGrupoDesconto.Text, 0)
            cadastroDesconto.Percentual = Me.txtPercentual.Text

            ' The per-subgroup path needs a subgroup chosen, and SubGrupoExisteNoDesconto must
            ' return True. A False result is reported as a duplicate, and the percent and combo
            ' are cleared.
            If Not Me.chkAplicarSubGrupos.Checked Then
                If cboSubGrupo.Text = "" Then
                    MsgBox("Informe para qual subgrupo vale esse desconto.", vbCritical, "Gw")
                    Me.cboSubGrupo.Focus()
                    Exit Sub
                End If

                If cadastroDesconto.SubGrupoExisteNoDesconto() = False Then
                    MsgBox("Já existe um sbugrupo : " & Me.cboSubGrupo.Text & " para esse Desconto. Operação Cancelada.", vbCritical, "Gw")
                    Me.cboSubGrupo.Focus()
                    Me.txtPercentual.Text = ""
                    Me.cboSubGrupo.SelectedIndex = -1
                    Exit Sub
                End If
            End If

            If Me.txtPercentual.Text = "" Then
                MsgBox("Informe um valor para a porcentagem de desconto.", vbCritical, "Gw")
                Me.txtPercentual.Focus()
                Exit Sub
            ElseIf Me.txtPercentual.Text <= 0 Then
                MsgBox("Informe um valor maior que zero para a porcentagem do desconto.", vbCritical, "Gw")
                Me.txtPercentual.Focus()
                Exit Sub
            End If

            Dim vPorcentagem As Double = Me.txtPercentual.Text

            ' Emptying the code here makes the save that follows run without the current record's
            ' code.
            If GravaMultiEmpresa Then
                Me.txtCodigoDesconto.Text = ""
            End If

            ' With the all-subgroups flag only the discount itself is saved; otherwise
            ' GravaSubGrupo also stores the chosen subgroup and its percentage.
            If Me.chkAplicarSubGrupos.Checked Then
                ' The returned code is written into the box, which raises EditValueChanged and
                ' reloads the saved discount into the fields.
                Me.txtCodigoDesconto.Text = cadastroDesconto.GravarDesconto()

                If Not Me.txtCodigoDesconto.Text = "" Then

                    'Verifica se deve mandar para outras empresas
                    If Not GravaMultiEmpresa Then
                        ' Copying to other companies is offered only when
                        ' VerificaEmpresaUsuarioPerfil allows it. FormChamaEmpresa tells the
                        ' selection dialog which form called it, and the code is kept in a local
                        ' so it can be put back once the dialog closes.
                        If VerificaEmpresaUsuarioPerfil() = True Then
                            If MsgBox("Deseja que a inclusão/ alteração no " & Me.Text & " seja efetuada nas outras empresas ?", vbYesNo + vbQuestion + vbDefaultButton2) = vbYes Then
                                FormChamaEmpresa = Me.Name
                                Dim vCodigoDesconto As Double = Me.txtCodigoDesconto.Text
                                frm_selecao_empresas.ShowDialog()
                                Me.txtCodigoDesconto.Text = vCodigoDesconto
                            End If
                        End If

                        ' Answering Yes starts a fresh record through Novo; No keeps the saved
                        ' discount on screen.
                        If MsgBox("Operação realizada com sucesso, você deseja gravar outros descontos ? ", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = vbYes Then
                            Call Novo()
                        End If
                    End If
                End If

            Else
                Me.txtCodigoDesconto.Text = cadastroDesconto.GravarDesconto()
                cadastroDesconto.GravaSubGrupo()

                'Verifica se deve mandar para outras empresas
                If Not GravaMultiEmpresa Then
                    If VerificaEmpresaUsuarioPerfil() = True Then
                        If MsgBox("Deseja que a inclusão/ alteração no " & Me.Text & " seja efetuada nas outras empresas ?", vbYesNo + vbQuestion + vbDefaultButton2) = vbYes Then
                            FormChamaEmpresa = Me.Name
                            Dim vCodigoDesconto As Double = Me.txtCodigoDesconto.Text
                            frm_selecao_empresas.ShowDialog()
                            Me.txtCodigoDesconto.Text = vCodigoDesconto
                        End If
                    End If


                    ' After a subgroup is saved its inputs are cleared but the discount code
                    ' stays, so the next subgroup of the same discount can be typed at once.
                    Me.txtIdSubGrupoDesconto.Text = ""
                    Me.cboSubGrupo.SelectedIndex = -1
                    Me.txtPercentual.Text = ""
                    Me.cboSubGrupo.Focus()
                End If
            End If

            ' With a code present both lists are refreshed; for example, after adding a subgroup
            ' to discount 12, the main grid and discount 12's subgroup list reload.
            If Not Me.txtCodigoDesconto.Text = "" Then
                Call CarregaGridDesconto()
                Call CarregaGridSubGrupo(Me.txtCodigoDesconto.Text)
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form. Confirmation is asked only when a description was typed or a subgroup is
    ''' selected, and No is the default button.
    ''' </summary>
    Private Sub Voltar()
        Try

            'Se foi digitado alguma informação em campo, confirma
            If Me.txtDescricaoDesconto.Text <> "" Or Me.cboSubGrupo.SelectedIndex >= 0 Or (Me.txtDescricaoDesconto.Text <> "" And Me.cboSubGrupo.SelectedIndex >= 0) Then
                If MsgBox("Deseja realmente fechar esse formulário ?", vbQuestion + vbYesNo + vbDefaultButton2) = vbYes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the fields in a blank new-record state. The percent starts at "0", and unchecking the
    ''' flag makes the subgroup combo editable again through CheckedChanged.
    ''' </summary>
    Private Sub LimpaCampos()
        Try


            ' An empty code still raises EditValueChanged, but that handler ignores empty text, so
            ' no load happens.
            Me.txtCodigoDesconto.Text = ""
            Me.txtDescricaoDesconto.Text = ""
            Me.chkAplicarSubGrupos.Checked = False
            Me.txtIdSubGrupoDesconto.Text = ""
            Me.cboSubGrupo.SelectedIndex = -1
            Me.txtPercentual.Text = "0"
            Me.grdControlSubGrupo.DataSource = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Must run before data is bound. The Excluir column gets a button editor that shows only the
    ''' delete glyph, and its clicks go to btnExcluirSubGrupo_ButtonClick.
    ''' </summary>
    Private Sub CriaEstruturaGridSubGrupo()
        Try


            Try
                'Grid geral

                Call CriaColunaGridGeral(Me.grdViewSubGrupo, Me.grdControlSubGrupo, False, "Excluir", FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
                Dim btnExcluir As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
                btnExcluir.Buttons(0).Kind = ButtonPredefines.Delete
                btnExcluir.TextEditStyle = TextEditStyles.HideTextEditor
                AddHandler btnExcluir.ButtonClick, AddressOf btnExcluirSubGrupo_ButtonClick
                Me.grdViewSubGrupo.Columns("Excluir").ColumnEdit = btnExcluir
                Call CriaColunaGridGeral(Me.grdViewSubGrupo, Me.grdControlSubGrupo, False, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
                Call CriaColunaGridGeral(Me.grdViewSubGrupo, Me.grdControlSubGrupo, False, "SubGrupo", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
                ' P2 shows the stored fraction as a percentage, matching the ×100 conversion in
                ' CarregaInformacaoSubGrupoDesconto.
                Call CriaColunaGridGeral(Me.grdViewSubGrupo, Me.grdControlSubGrupo, False, "Porcentagem", FormatType.Numeric, False, False, "{0:P2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            Catch ex As Exception
                GravaErroGeral(Err.Number, Err.Description, Nothing)
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Same layout as the subgroup grid. Its delete button goes to btnExcluirDesconto_ButtonClick,
    ''' and the footer is hidden because discounts show no totals.
    ''' </summary>
    Private Sub CriaEstruturaGridDesconto()
        Try


            'Grid geral
            Call CriaColunaGridGeral(Me.grdViewDescontos, Me.grdControlDescontos, False, "Excluir", FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim btnExcluir As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            btnExcluir.Buttons(0).Kind = ButtonPredefines.Delete
            btnExcluir.TextEditStyle = TextEditStyles.HideTextEditor
            AddHandler btnExcluir.ButtonClick, AddressOf btnExcluirDesconto_ButtonClick
            Me.grdViewDescontos.Columns("Excluir").ColumnEdit = btnExcluir
            Call CriaColunaGridGeral(Me.grdViewDescontos, Me.grdControlDescontos, False, "Código", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(Me.grdViewDescontos, Me.grdControlDescontos, False, "Descrição", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(Me.grdViewDescontos, Me.grdControlDescontos, False, "Porcentagem", FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(Me.grdViewDescontos, Me.grdControlDescontos, False, "Data", CType(-1, FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Call CriaColunaGridGeral(Me.grdViewDescontos, Me.grdControlDescontos, False, "Operador", FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Me.grdViewDescontos.OptionsView.ShowFooter = False

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused subgroup row into the edit fields so it can be changed and saved again.
    ''' </summary>
    Private Sub CarregaInformacaoSubGrupoDesconto()
        Try
            If Me.grdViewSubGrupo.RowCount > 0 Then

                Dim rowc As DataRow = Me.grdViewSubGrupo.GetFocusedDataRow()

                If Not IsNothing(rowc) Then
                    Me.txtIdSubGrupoDesconto.Text = rowc("Código").ToString
                    Me.cboSubGrupo.Text = rowc("SubGrupo").ToString
                    ' The stored fraction is multiplied by 100 for editing, so 0.15 becomes 15 and
                    ' is then formatted with two decimals; zero or negative values become 0.
                    Me.txtPercentual.Text = FormataMoedaBrasil2CasasDecimais(IIf(rowc("Porcentagem").ToString > 0, rowc("Porcentagem").ToString * 100, 0))


                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Columns are created before Novo binds data, because the later width and editor settings look
    ''' up columns by name.
    ''' </summary>
    Private Sub frm_desconto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try


            Call CriaEstruturaGridSubGrupo()
            Call CriaEstruturaGridDesconto()
            Call CriaEstruturaGridHistorico()
            Call Novo()

            Me.lblEmpresa.Caption = NomeFantasia

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Sub

    Private Sub btnNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Call Novo()
    End Sub

    Private Sub btnGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Call Gravar()
    End Sub

    Private Sub btnSair_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSair.ItemClick
        Call Voltar()
    End Sub

    ''' <summary>
    ''' Deletes the discount on the focused row after confirmation, then reloads the grid and resets
    ''' the form with Novo.
    ''' </summary>
    Private Sub btnExcluirDesconto_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If MsgBox("Você confirma a exclusão do Desconto?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = vbYes Then
                Dim rowc As DataRow = Me.grdViewDescontos.GetFocusedDataRow()
                Call DescontoExcluir(rowc("Código").ToString)

                CarregaGridDesconto()

                Call Novo()

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused subgroup row after confirmation, then reloads the subgroup list for the
    ''' discount still in the code box.
    ''' </summary>
    Private Sub btnExcluirSubGrupo_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            If MsgBox("Você confirma a exclusão do SubGrupo?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = vbYes Then
                Dim rowc As DataRow = Me.grdViewSubGrupo.GetFocusedDataRow()
                Call SubGrupoDescontoExcluir(rowc("Código").ToString)
                CarregaGridSubGrupo(Me.txtCodigoDesconto.Text)

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' ValidaValorMonetarioDigitacao returns the character to keep, which is written back into
    ''' e.KeyChar to filter the typing.
    ''' </summary>
    Private Sub txtPercentual_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercentual.KeyPress
        Try
            e.KeyChar = ValidaValorMonetarioDigitacao(e, Me.txtPercentual.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' SomenteNumeros decides which typed characters reach the code box.
    ''' </summary>
    Private Sub txtCodigoDesconto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoDesconto.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the percent box saves, the same as F5.
    ''' </summary>
    Private Sub txtPercentual_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPercentual.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call Gravar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Shortcuts are F3 for new, F5 for save and Esc for close. This form-level handler gets keys
    ''' pressed in child controls only when the form's KeyPreview is on.
    ''' </summary>
    Private Sub frm_desconto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F3 Then
                Call Novo()
            ElseIf e.KeyCode = Keys.F5 Then
                Call Gravar()
            ElseIf e.KeyCode = Keys.Escape Then
                Call Voltar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Writing the code raises EditValueChanged, which loads the discount. Clicking the row already
    ''' shown leaves the text unchanged, so no reload happens.
    ''' </summary>
    Private Sub grdControlDescontos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlDescontos.Click
        Try
            If Me.grdViewDescontos.RowCount > 0 Then

                Dim rowc As DataRow = Me.grdViewDescontos.GetFocusedDataRow()

                If Not IsNothing(rowc) Then
                    Me.txtCodigoDesconto.Text = rowc("Código").ToString
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Empty text, from LimpaCampos or a multi-company save, is skipped so no load runs without a
    ''' code.
    ''' </summary>
    Private Sub txtCodigoDesconto_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoDesconto.EditValueChanged
        Try

            If Not Me.txtCodigoDesconto.Text = "" Then
                Call CarregaInformacoesDesconto(Me.txtCodigoDesconto.Text)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlDescontos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlDescontos.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                Dim rowc As DataRow = Me.grdViewDescontos.GetFocusedDataRow()
                If Not IsNothing(rowc) Then


                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' KeyUp is used because by then the grid has already moved focus, so the focused row is the
    ''' one just reached.
    ''' </summary>
    Private Sub grdControlDescontos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlDescontos.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                If Me.grdViewDescontos.RowCount > 0 Then

                    Dim rowc As DataRow = Me.grdViewDescontos.GetFocusedDataRow()

                    If Not IsNothing(rowc) Then
                        Me.txtCodigoDesconto.Text = rowc("Código").ToString
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnVoltarExcluido_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltarExcluido.ItemClick
        Try


            Call VoltarExcluido()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same tab caption as Imprimir: the history tab shows RibbonPageGroup4 and hides
    ''' RibbonPageGroup2, and the discount tab does the reverse.
    ''' </summary>
    Private Sub Tab_Desconto_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles Tab_Desconto.SelectedPageChanged
        Try
            If Me.Tab_Desconto.SelectedTabPage.Text = "Histórico/ Excluído" Then
                Me.RibbonPageGroup4.Visible = True
                Me.RibbonPageGroup2.Visible = False
            Else
                Me.RibbonPageGroup4.Visible = False
                Me.RibbonPageGroup2.Visible = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' With the flag on, the combo is read-only and skipped by Tab, since Gravar checks the
    ''' subgroup only when the flag is off.
    ''' </summary>
    Private Sub chkAplicarSubGrupos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAplicarSubGrupos.CheckedChanged
        Try
            If chkAplicarSubGrupos.Checked Then
                cboSubGrupo.Properties.ReadOnly = True
                cboSubGrupo.TabStop = False
            Else
                cboSubGrupo.Properties.ReadOnly = False
                cboSubGrupo.TabStop = True
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    Private Sub btnImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir(Me.Tab_Desconto.SelectedTabPage.Text)

    End Sub

    ''' <summary>
    ''' Opens the group/subgroup form only with the "cadastro_grupo" permission. After it closes,
    ''' the combo is refilled so new subgroups appear, using the store id that CarregaCombos already
    ''' set.
    ''' </summary>
    Private Sub btnAdicionarSubGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionarSubGrupo.Click
        Try

            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_grupo") Then

                FormSelecionaCategoriaCliente = "CADASTRO PRODUTO"
                frm_cadastro_grupo_subgrupo.ShowDialog()

                Call cadastroDesconto.CarregaTodosSubGrupoCombo(Me.cboSubGrupo)

                Me.cboSubGrupo.Select()
            Else
                MsgBox("Acesso insuficiente, operação cancelada !", vbCritical, "Gw")

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a subgroup row loads it into the fields.
    ''' </summary>
    Private Sub grdControlSubGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grdControlSubGrupo.Click
        Try

            Call CarregaInformacaoSubGrupoDesconto()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Any key released in the subgroup grid reloads the focused row, so moving with the keyboard
    ''' keeps the fields in step.
    ''' </summary>
    Private Sub grdControlSubGrupo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlSubGrupo.KeyUp
        Try

            Call CarregaInformacaoSubGrupoDesconto()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
