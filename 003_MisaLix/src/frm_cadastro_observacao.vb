' Maintains numbered free-text observations for the current company (idloja) and links each one to
' product subgroups. The form has three grids (subgroups with check boxes, the observations linked
' to the focused subgroup, and all observations) plus a history tab of deleted records. Every read
' and write goes through one shared cls_cadastro_observacao instance, whose properties (company,
' code, text, subgroup, record id) are assigned just before each call, so the order of those
' assignments matters. Gravar validates the input, saves one record per chosen subgroup and offers
' a company-selection dialog. Deletions and restores refresh the form through Novo and then reload
' the per-subgroup grid, which Novo leaves empty. Grid columns are built once, on load, before any
' data is bound.
Imports DevExpress.XtraGrid.Columns
Imports MySql.Data.MySqlClient

Public Class frm_cadastro_observacao
    ''' <summary>
    ''' Single data-access object shared by every method; other methods overwrite its properties, so
    ''' each caller assigns what its own call needs right before making it.
    ''' </summary>
    Private cadastroObservacao As New cls_cadastro_observacao
    ''' <summary>
    ''' Collects one line per subgroup that could not be saved in multi-company mode. Only the
    ''' non-multi-company Gravar shows and clears it, after the company dialog closes, so lines from
    ''' several Gravar(True) calls build up until then.
    ''' </summary>
    Private AlertaErros As String = ""
    ''' <summary>
    ''' Numbers the lines in AlertaErros (1, 2, 3, ...); it is reset to 0 together with AlertaErros.
    ''' </summary>
    Private vLinhaAlerta As Integer = 0
    ''' <summary>
    ''' With GravaMultiEmpresa False, the default and the value every handler here uses, it saves,
    ''' offers the other-company dialog, shows alerts, resets the form and unchecks the subgroups.
    ''' With True it only saves and records alerts, leaving the form and check boxes as they are.
    ''' </summary>
    Public Sub Gravar(Optional ByVal GravaMultiEmpresa As Boolean = False)

        ' Exceptions are logged by GravaErroGeral and not rethrown. Records already passed to
        ' Grava before a failure are not revisited here, and no success message appears.
        Try         'gawms
            ' IsNumeric runs first, so the comparison with zero below only ever sees numeric text.
            If Not IsNumeric(txtCodigoObservacao.Text) Then
                MsgBox("Informe um número para o código da observação. Operação cancelada.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                txtCodigoObservacao.Focus()
                Exit Sub
            End If

            ' The text is converted to a number for this comparison: "0" or "-3" stops here, while
            ' "7" continues.
            If txtCodigoObservacao.Text <= 0 Then
                MsgBox("O valor informado não poder ser menor ou igual a zero. Operação cancelada.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                txtCodigoObservacao.Focus()
                Exit Sub
            End If

            ' The description is normalized back into the box before the empty check. Text made
            ' only of spaces therefore counts as empty, and the user sees the form that will be
            ' stored.
            txtDescricaoObservacao.Text = Trim(UCase(RemoveAcentos(txtDescricaoObservacao.Text)))

            If txtDescricaoObservacao.Text = "" Then
                MsgBox("Informe a Descrição da observação ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                txtDescricaoObservacao.Focus()
                Exit Sub
            End If

            ' Chooses the save mode. If at least one subgroup row has Check = 1, only checked rows
            ' are saved; if none is checked, the loop below saves the observation for every row of
            ' the subgroup view.
            Dim _marcado As Boolean = False
            For i As Integer = 0 To grdViewSubGrupo.RowCount - 1
                ' The check editor stores the strings "1" and "0" (see CriaEstruturaGriSubGrupo);
                ' the comparison with the number 1 converts the cell value.
                If grdViewSubGrupo.GetRowCellValue(i, grdViewSubGrupo.Columns("Check")) = 1 Then
                    _marcado = True
                    Exit For
                End If
            Next

            'salva as informações
            cadastroObservacao.codigoObservacao = Trim(RemoveAcentos(UCase(txtCodigoObservacao.Text)))
            cadastroObservacao.observacao = Trim(RemoveAcentos(UCase(txtDescricaoObservacao.Text)))
            ' Company, code and text are set once before the loop; within this pass only
            ' descricaoSubGrupo changes from one Grava call to the next.
            cadastroObservacao.idLojaCadastro = idloja

            ' The loop walks the view's row handles, so only rows the view currently shows are
            ' visited; an active auto-filter limits which subgroups get the observation.
            For i As Integer = 0 To grdViewSubGrupo.RowCount - 1
                If _marcado = True Then
                    ' In checked-rows mode, unchecked rows are passed over without any save.
                    If grdViewSubGrupo.GetRowCellValue(i, grdViewSubGrupo.Columns("Check")) = 1 Then
                        'começa a rodar as filiais
                        cadastroObservacao.descricaoSubGrupo = grdViewSubGrupo.GetRowCellValue(i, grdViewSubGrupo.Columns("Descrição"))

                        ' In multi-company mode, each subgroup is first looked up by its
                        ' description in gw_grupo for the company in idloja.
                        If GravaMultiEmpresa = True Then

                            Dim dtbVerifica As New DataTable

                            ' The query asks whether company idloja has an active gw_grupo row
                            ' for the subgroup of row i; Grava runs only when it does.
                            dtbVerifica = ConsultaMysqlParametros("SELECT subgrupo FROM gw_grupo WHERE excluido = 0 AND idloja = @p0 AND subgrupo = @p1", idloja & "", grdViewSubGrupo.GetRowCellValue(i, grdViewSubGrupo.Columns("Descrição")) & "")
                            If dtbVerifica.Rows.Count = 0 Then
                                vLinhaAlerta = vLinhaAlerta + 1
                                ' Example: a second missing subgroup raises vLinhaAlerta to 2 and
                                ' appends a line starting "2º SubGrupo : " with the description,
                                ' followed by the company id and NomeFantasia.
                                AlertaErros = AlertaErros & "" & vbCr & "" & vLinhaAlerta & "º SubGrupo : " & grdViewSubGrupo.GetRowCellValue(i, grdViewSubGrupo.Columns("Descrição")) & " não esta cadastrado na empresa : " & idloja & " " & NomeFantasia & ". Operação não efetuada. " & vbCr & ""
                            Else
                                cadastroObservacao.Grava()
                            End If

                        Else
                            ' In single-company mode the subgroup comes from this company's own
                            ' grid, so no existence check is made before saving.
                            cadastroObservacao.Grava()
                        End If

                    End If
                Else
                    'começa a rodar as filiais
                    cadastroObservacao.descricaoSubGrupo = grdViewSubGrupo.GetRowCellValue(i, grdViewSubGrupo.Columns("Descrição"))


                    ' Same per-company check as in the checked branch, applied here to every row
                    ' because none is checked.
                    If GravaMultiEmpresa = True Then

                        Dim dtbVerifica As New DataTable

                        dtbVerifica = ConsultaMysqlParametros("SELECT subgrupo FROM gw_grupo WHERE excluido = 0 AND idloja = @p0 AND subgrupo = @p1", idloja & "", grdViewSubGrupo.GetRowCellValue(i, grdViewSubGrupo.Columns("Descrição")) & "")
                        If dtbVerifica.Rows.Count = 0 Then
                            vLinhaAlerta = vLinhaAlerta + 1
                            AlertaErros = AlertaErros & "" & vbCr & "" & vLinhaAlerta & "º SubGrupo : " & grdViewSubGrupo.GetRowCellValue(i, grdViewSubGrupo.Columns("Descrição")) & " não esta cadastrado na empresa : " & idloja & " " & NomeFantasia & ". Operação não efetuada. " & vbCr & ""
                        Else
                            cadastroObservacao.Grava()
                        End If
                    Else
                        cadastroObservacao.Grava()
                    End If

                End If
            Next

            ' Only the top-level call runs the follow-up: the company dialog, the alert display,
            ' the form reset and the unchecking.
            If GravaMultiEmpresa = False Then
                ' The question is asked only when VerificaEmpresaUsuarioPerfil returns True;
                ' DefaultButton2 makes No the preselected answer.
                If VerificaEmpresaUsuarioPerfil() = True Then
                    Dim loja As MsgBoxResult = MsgBox("Deseja que a inclusão dessa observação seja efetuada nas outras empresas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
                    If loja = MsgBoxResult.Yes Then
                        ' Stores this form's name in the shared FormChamaEmpresa variable before
                        ' the selection dialog opens.
                        FormChamaEmpresa = Me.Name
                        frm_selecao_empresas.ShowDialog()

                        ' After the modal dialog closes, every alert gathered in AlertaErros is
                        ' shown in one message, and both alert fields are reset.
                        If AlertaErros <> "" Then
                            MsgBox(AlertaErros, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                            AlertaErros = ""
                            vLinhaAlerta = 0
                        End If

                    End If
                End If

                ' The success message follows whether or not alerts were shown.
                MsgBox("Operação Realizada com Sucesso.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Gw")
                ' Novo clears the boxes and unbinds the per-subgroup grid, which is why that grid
                ' is reloaded just below for the focused subgroup.
                Novo()

                cadastroObservacao.idLojaCadastro = idloja

                'carrega grid  observacoes subgrupo
                CarregaObsSubGrupoSelecionado()

                ' Clears the check boxes. With none checked, the next Gravar goes back to saving
                ' for every subgroup row.
                For i As Integer = 0 To grdViewSubGrupo.RowCount
                    If grdViewSubGrupo.GetRowCellValue(i, grdViewSubGrupo.Columns("Check")) = 1 Then
                        grdViewSubGrupo.SetRowCellValue(i, grdViewSubGrupo.Columns("Check"), 0)
                    End If
                Next

            End If


        Catch ex As Exception
            'gawml
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form to a blank entry: clears the inputs, rebinds the full observation list and
    ''' the history, returns to the observations tab and focuses the code box. The per-subgroup grid
    ''' stays unbound, so callers that need it reload it afterwards.
    ''' </summary>
    Private Sub Novo()

        Try
            ' Emptying txtCodigoObservacao also raises its EditValueChanged handler, whose
            ' empty-text branch clears the description.
            LimpaCampos()
            CarregaGridObservacao()
            CarregaInformacoesgrdHistorico()
            Tab_Observacoes.SelectedTabPage = Aba_Observacoes
            txtCodigoObservacao.Select()
        Catch ex As Exception
            'galm
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    Private Sub LimpaCampos()

        Try
            txtCodigoObservacao.Text = ""
            txtDescricaoObservacao.Text = ""

            ' Only the two observation grids are unbound; the subgroup grid and its check states,
            ' focus and history stay bound.
            grdControlObsSubGrupo.DataSource = Nothing
            grdControlObservacao.DataSource = Nothing
        Catch ex As Exception
            'galc
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub CarregaGridSubGrupo()

        Try
            'gacgsg
            grdControlSubGrupo.DataSource = Nothing

            ' The company must be on the shared object before CarregaSubGrupo runs; its result is
            ' bound directly as the grid source.
            cadastroObservacao.idLojaCadastro = idloja
            grdControlSubGrupo.DataSource = cadastroObservacao.CarregaSubGrupo

            grdViewSubGrupo.OptionsView.RowAutoHeight = True
            grdViewSubGrupo.OptionsView.ShowAutoFilterRow = True
            grdViewSubGrupo.BestFitColumns()

        Catch ex As Exception
            'gacgsg
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the middle grid with the observations linked to the given subgroup description. It
    ''' overwrites descricaoSubGrupo on the shared object, so any later call that needs that
    ''' property must assign it again, as Gravar and the restore action do.
    ''' </summary>
    Private Sub CarregaGridObservacaoSubGrupo(ByVal SubGrupo As String)

        Try
            'gacgos
            grdControlObsSubGrupo.DataSource = Nothing

            cadastroObservacao.descricaoSubGrupo = SubGrupo
            grdControlObsSubGrupo.DataSource = cadastroObservacao.CarregaObservacaoSubGrupo

            grdViewObsSubGrupo.OptionsView.RowAutoHeight = True
            grdViewObsSubGrupo.OptionsView.ShowGroupPanel = False
            grdViewObsSubGrupo.OptionsView.ShowAutoFilterRow = True
            grdViewObsSubGrupo.BestFitColumns()

        Catch ex As Exception
            'gacgos
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the full observation list of the current company; the company is assigned first
    ''' because other methods may have left a different value on the shared object.
    ''' </summary>
    Private Sub CarregaGridObservacao()
        Try
            'gacgo
            grdControlObservacao.DataSource = Nothing

            cadastroObservacao.idLojaCadastro = idloja
            grdControlObservacao.DataSource = cadastroObservacao.CarregaObservacao

            grdViewObservacao.OptionsView.RowAutoHeight = True
            grdViewObservacao.OptionsView.ShowGroupPanel = False
            grdViewObservacao.OptionsView.ShowAutoFilterRow = True
            grdViewObservacao.BestFitColumns()

        Catch ex As Exception
            'gacgo
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the subgroup grid columns. Gravar and CarregaObsSubGrupoSelecionado read cells by the
    ''' field names "Check" and "Descrição" created here, so renaming them breaks those reads.
    ''' </summary>
    Private Sub CriaEstruturaGriSubGrupo()
        Try
            'cesg
            grdViewSubGrupo.Columns.Clear()
            CriaColunaGridGeral(grdViewSubGrupo, grdControlSubGrupo, False, "Check", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The check editor maps checked and unchecked to the strings "1" and "0", which is
            ' what Gravar compares with 1 and what it writes back as 0 when resetting.
            Dim chk As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            chk.ValueChecked = "1"
            chk.ValueUnchecked = "0"
            chk.ValueGrayed = ""

            grdViewSubGrupo.Columns("Check").ColumnEdit = chk

            CriaColunaGridGeral(grdViewSubGrupo, grdControlSubGrupo, False, "ID", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewSubGrupo, grdControlSubGrupo, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

        Catch ex As Exception
            'cesg
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the middle grid; its Excluir column carries a delete button acting on the focused
    ''' row.
    ''' </summary>
    Private Sub CriaEstruturaGridObsSubGrupo()

        Try
            'cesgo
            grdViewObsSubGrupo.Columns.Clear()
            CriaColunaGridGeral(grdViewObsSubGrupo, grdControlObsSubGrupo, False, "ID", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewObsSubGrupo, grdControlObsSubGrupo, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewObsSubGrupo, grdControlObsSubGrupo, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The delete button is a repository item created at run time, so its click must be
            ' wired with AddHandler. Each call to this method creates and wires a new one; Load is
            ' the only caller.
            Dim rpi As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            rpi.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            rpi.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            AddHandler rpi.ButtonClick, AddressOf btnExcluirObsSubGrupo_ButtonClick
            grdViewObsSubGrupo.Columns("Excluir").ColumnEdit = rpi

        Catch ex As Exception
            'cesgo
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the full-list grid; its delete button removes an observation by code through
    ''' ExcluirObsTodos.
    ''' </summary>
    Private Sub CriaEstruturaGridObservacao()

        Try
            'ceg
            grdViewObservacao.Columns.Clear()

            CriaColunaGridGeral(grdViewObservacao, grdControlObservacao, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewObservacao, grdControlObservacao, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'coluna para excluir 
            CriaColunaGridGeral(grdViewObservacao, grdControlObservacao, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim rpi As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            rpi.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Delete
            rpi.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' Wired the same way as the per-subgroup button, but to ExcluirObsTodos.
            AddHandler rpi.ButtonClick, AddressOf btnExcluirObservacao_ButtonClick
            grdViewObservacao.Columns("Excluir").ColumnEdit = rpi


        Catch ex As Exception
            'ceg
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the history of deleted records. No property is set on the shared object here, so the
    ''' result depends on whatever values earlier calls left on it.
    ''' </summary>
    Private Sub CarregaInformacoesgrdHistorico()
        Try
            'gah
            grdControlHistorico.DataSource = Nothing
            grdControlHistorico.DataSource = cadastroObservacao.CarregaHistorico

            grdViewHistorico.BestFitColumns()
            grdViewHistorico.OptionsView.RowAutoHeight = True
            grdViewHistorico.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
            grdViewHistorico.OptionsView.ShowGroupPanel = False
            grdViewHistorico.OptionsView.ShowAutoFilterRow = True

        Catch ex As Exception
            'gah
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other column builders, it does not clear the view's columns first; Load is its
    ''' only caller. The restore action reads "id", "Código", "Descrição" and "SubGrupo" from rows
    ''' of this grid.
    ''' </summary>
    Private Sub CriaEstruturagrdHistorico()
        Try
            'cegh
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Atualização", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Operador", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

        Catch ex As Exception
            'cegh
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the focused observation of the full list after confirmation, then refreshes the form
    ''' and the per-subgroup grid.
    ''' </summary>
    Private Sub ExcluirObsTodos()

        Try
            'eot
            If grdViewObservacao.RowCount > 0 Then
                Dim row As DataRow = grdViewObservacao.GetFocusedDataRow
                Dim dtbConsulta As New DataTable
                If Not IsNothing(row) Then
                    If MsgBox("Você confirma a exclusão dessa Observação?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        cadastroObservacao.idLojaCadastro = idloja
                        ' Deletion is keyed by company and code, unlike ExcluirObsSubgrupo, which
                        ' uses a single record id.
                        cadastroObservacao.codigoObservacao = row("Código")
                        cadastroObservacao.ExcluirObservacao()
                        row = Nothing
                        ' The focused subgroup row is read before Novo, which unbinds the
                        ' per-subgroup grid, so that grid can be refilled for the same subgroup
                        ' afterwards.
                        row = grdViewSubGrupo.GetFocusedDataRow
                        Novo()
                        If Not IsNothing(row) Then
                            CarregaGridObservacaoSubGrupo(row("Descrição").ToString)
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
            'eot
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Removes one subgroup link, identified by the id of the focused row in the middle grid, after
    ''' confirmation. It then refreshes the form and reloads that grid for the focused subgroup.
    ''' </summary>
    Private Sub ExcluirObsSubgrupo()

        Try
            'eosg
            If grdViewObsSubGrupo.RowCount <= 0 Then Exit Sub

            Dim row As DataRow = grdViewObsSubGrupo.GetFocusedDataRow
            If Not IsNothing(row) Then
                If MsgBox("Você confirma a exclusão dessa observação do subGrupo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    ' Only idObs is assigned before ExcluirObservacaoSubGrupo; company and code
                    ' keep whatever values earlier calls left.
                    cadastroObservacao.idObs = row("id").ToString
                    cadastroObservacao.ExcluirObservacaoSubGrupo()
                    row = Nothing
                    row = grdViewSubGrupo.GetFocusedDataRow
                    Novo()
                    If Not IsNothing(row) Then
                        CarregaGridObservacaoSubGrupo(row("Descrição").ToString)
                    End If

                End If
            End If
        Catch ex As Exception
            'eosg
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the middle grid from the focused subgroup row. It does nothing when the grid is
    ''' empty or no data row is focused.
    ''' </summary>
    Private Sub CarregaObsSubGrupoSelecionado()

        Try
            'cosgs
            If grdViewSubGrupo.RowCount > 0 Then
                'captura o valor da linha 
                Dim row As DataRow = grdViewSubGrupo.GetFocusedDataRow
                If Not IsNothing(row) Then
                    'chama o código para verificar as observaçoes populadas
                    CarregaGridObservacaoSubGrupo(row("Descrição"))

                End If
            End If
        Catch ex As Exception
            'cosgs
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    Private Sub Voltar()

        ' And binds tighter than Or, so the last term adds no case. The close prompt appears
        ' whenever the code is numeric or the description is not empty; otherwise the form closes
        ' at once.
        Try
            'v
            If IsNumeric(txtCodigoObservacao.Text) = True Or txtDescricaoObservacao.Text <> "" Or IsNumeric(txtCodigoObservacao.Text) = True And txtDescricaoObservacao.Text <> "" Then
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            'v
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Form-level shortcuts: F5 saves, F3 starts a new entry and Esc leaves the form through the
    ''' same check as the Voltar button.
    ''' </summary>
    Private Sub frm_cadastro_observacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'FUNCTION KEY
        Try
            'frmck
            If e.KeyCode = Keys.F5 Then
                Gravar()
            ElseIf e.KeyCode = Keys.F3 Then
                Novo()
            ElseIf e.KeyCode = Keys.Escape Then
                Voltar()
            End If
        Catch ex As Exception
            'frmck
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Load order matters. Columns are built before their grids are bound, and subgroups are loaded
    ''' before CarregaObsSubGrupoSelecionado, which needs a focused subgroup row.
    ''' </summary>
    Private Sub frm_cadastro_observacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            'frml
            LimpaCampos()
            CriaEstruturaGriSubGrupo()
            CriaEstruturaGridObsSubGrupo()
            CriaEstruturaGridObservacao()
            CarregaGridSubGrupo()
            CarregaGridObservacao()

            CriaEstruturagrdHistorico()
            CarregaInformacoesgrdHistorico()
            Tab_Observacoes.SelectedTabPage = Aba_Observacoes

            'carrega grid  observacoes subgrupo
            CarregaObsSubGrupoSelecionado()

            txtCodigoObservacao.Select()

            ' Shows the current company's trade name from the shared NomeFantasia value.
            lblEmpresa.Caption = NomeFantasia

        Catch ex As Exception
            'frml
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub
    ''' <summary>
    ''' Same single-company save as F5 and the ribbon button.
    ''' </summary>
    Private Sub btnAdicionaObservacao_Click(sender As Object, e As EventArgs) Handles btnAdicionaObservacao.Click
        Gravar()
    End Sub
    ''' <summary>
    ''' Handler attached at run time in CriaEstruturaGridObsSubGrupo; it ignores the event data and
    ''' acts on the focused row.
    ''' </summary>
    Private Sub btnExcluirObsSubGrupo_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        'verifica qual item esta selecionado e exclui
        ExcluirObsSubgrupo()
    End Sub
    ''' <summary>
    ''' Handler attached at run time in CriaEstruturaGridObservacao; it works the same way on the
    ''' full-list grid.
    ''' </summary>
    Private Sub btnExcluirObservacao_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        'verifica qual item esta selecionado e exclui
        ExcluirObsTodos()
    End Sub
    ''' <summary>
    ''' Each typed character is replaced by what SomenteNumeros returns for the event before the box
    ''' receives it.
    ''' </summary>
    Private Sub txtCodigoObservacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoObservacao.KeyPress
        Try
            'kp
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            'kp
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Any click on the subgroup grid reloads the middle grid for whichever row is focused after
    ''' the click.
    ''' </summary>
    Private Sub grdControlSubGrupo_Click(sender As Object, e As EventArgs) Handles grdControlSubGrupo.Click
        CarregaObsSubGrupoSelecionado()
    End Sub
    ''' <summary>
    ''' Typing a code that already exists for this company fills the description with its stored
    ''' text, and an unknown numeric code clears it. Non-numeric text other than empty leaves the
    ''' description as it is.
    ''' </summary>
    Private Sub txtCodigoObservacao_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoObservacao.EditValueChanged

        Try
            'ect
            Dim dtbVerificacao As New DataTable
            If IsNumeric(txtCodigoObservacao.Text) Then

                ' The company and code are escaped and concatenated into the query. Grouping by
                ' obs yields one row per distinct text, and the first row supplies the
                ' description.
                dtbVerificacao = RealizaConecaoMysqlDataTable("SELECT id, subgrupo, obs FROM gw_cadobs WHERE excluido = 0 AND " & " idloja = '" & MySqlHelper.EscapeString(idloja & "") & "' AND " & "codigo = '" & MySqlHelper.EscapeString(txtCodigoObservacao.Text & "") & "' group by obs")
                'verifica se a observação já não está cadastrada para outros grupos
                If dtbVerificacao.Rows.Count > 0 Then
                    txtDescricaoObservacao.Text = dtbVerificacao.Rows(0)("obs")
                Else
                    txtDescricaoObservacao.Text = ""
                End If
            Else
                If txtCodigoObservacao.Text = "" Then
                    txtDescricaoObservacao.Text = ""
                End If
            End If

        Catch ex As Exception
            'ect
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Arrow and page keys move the focus, so the middle grid is reloaded. The Delete key here runs
    ''' ExcluirObsSubgrupo, which acts on the focused row of the middle grid, not of this one.
    ''' </summary>
    Private Sub grdControlSubGrupo_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSubGrupo.KeyUp
        'verifica o grid de subgrupo se foi alterada a linha
        Try
            'kup
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaObsSubGrupoSelecionado()
            End If
            If e.KeyCode = Keys.Delete Then
                ExcluirObsSubgrupo()
            End If
        Catch ex As Exception
            'kup
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub
    ''' <summary>
    ''' Requires the "cadastro_grupo" permission for the logged-in profile. The subgroup form opens
    ''' modally only if no instance is already open, and the subgroup grid is reloaded after it
    ''' closes.
    ''' </summary>
    Private Sub btnCadastroSubGrupo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroSubGrupo.ItemClick

        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_grupo") = True Then
                If Not Application.OpenForms().OfType(Of frm_cadastro_grupo_subgrupo).Any Then
                    frm_cadastro_grupo_subgrupo.ShowDialog()

                    CarregaGridSubGrupo()
                    cadastroObservacao.idLojaCadastro = idloja
                    cadastroObservacao.CarregaSubGrupo()

                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Restores the focused deleted record from the history tab after confirmation, then refreshes
    ''' the form.
    ''' </summary>
    Private Sub btnVoltardoExcluido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltardoExcluido.ItemClick
        Try
            'from btnVoltardoExcluido
            If grdViewHistorico.RowCount <= 0 Then Exit Sub
            Dim row As DataRow = grdViewHistorico.GetFocusedDataRow
            If Not IsNothing(row) Then
                ' Rows with an empty id or description are ignored.
                If row("id").ToString <> "" And row("Descrição").ToString <> "" Then
                    If MsgBox("Você confirma voltar o item : '" & row("Descrição").ToString & "' do subgrupo : '" & row("SubGrupo").ToString & "' excluido para as observações ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                        cadastroObservacao.idLojaCadastro = idloja
                        cadastroObservacao.idObs = row("id").ToString
                        cadastroObservacao.codigoObservacao = row("Código").ToString
                        ' The subgroup is read by position 2 of the data row rather than by name,
                        ' so the column order of the history data matters here.
                        cadastroObservacao.descricaoSubGrupo = row.Item(2).ToString
                        ' Inside this block, an exception from either call is shown to the user as
                        ' its message instead of being logged, and the method exits before Novo.
                        Try
                            'from
                            cadastroObservacao.VerificaVoltarExcluido()

                            'se passou tudo, volta a observação para o nivel ativo
                            cadastroObservacao.RetornaObservacaoExcluido()
                        Catch ex As Exception
                            'from
                            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Gw")
                            Exit Sub
                        End Try
                        ' Novo rebinds the full list and the history, so the restored record
                        ' leaves the history grid if the data no longer lists it there.
                        Novo()
                    End If
                End If
            End If
        Catch ex As Exception
            'from btnVoltardoExcluido
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the description box saves, just like F5.
    ''' </summary>
    Private Sub txtDescricaoObservacao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoObservacao.KeyDown
        Try
            'kd
            If e.KeyCode = Keys.Enter Then
                Gravar()
            End If

        Catch ex As Exception
            'kd
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' The history tab is recognized by its exact caption text, so changing that caption stops the
    ''' ribbon groups from switching. On that tab only the restore group is visible.
    ''' </summary>
    Private Sub Tab_Observacoes_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles Tab_Observacoes.SelectedPageChanged
        Try
            'tsp
            If Tab_Observacoes.SelectedTabPage.Text = "Histórico/ Excluídos" Then
                rpGroupGravar.Visible = False
                rpGroupCadastroSubGrupo.Visible = False
                rpGroupVoltarExcluido.Visible = True
            Else
                rpGroupGravar.Visible = True
                rpGroupCadastroSubGrupo.Visible = True
                rpGroupVoltarExcluido.Visible = False
            End If
        Catch ex As Exception
            'tsp
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Delete in the middle grid removes the focused subgroup link, the same as its delete button.
    ''' </summary>
    Private Sub grdControlObsSubGrupo_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlObsSubGrupo.KeyDown
        If e.KeyCode = Keys.Delete Then
            'verifica qual item esta selecionado e exclui
            ExcluirObsSubgrupo()
        End If
    End Sub
    ''' <summary>
    ''' Delete in the full-list grid removes the focused observation by code, the same as its delete
    ''' button.
    ''' </summary>
    Private Sub grdControlObservacao_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlObservacao.KeyDown
        If e.KeyCode = Keys.Delete Then
            'verifica qual item esta selecionado e exclui
            ExcluirObsTodos()
        End If
    End Sub


End Class
