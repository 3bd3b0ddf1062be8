''' <summary>
''' Maintains per-store business-activity records ("ramo de atividade") through one
''' cls_ramo_atividade object, with a DevExpress grid of current entries and a second grid of
''' history and deleted entries. Every operation sets idLojaCadastro from Idloja, and
''' codigoRamoAtividade where needed, on that shared object before calling VerificaExiste, Gravar,
''' Excluir, VoltarExcluido or one of its loading methods. Ribbon buttons, F3/F5/F8/Esc, Enter in
''' the description box and clicks or arrow keys in the grid all lead to the same few private
''' routines. On load the form is cleared and both grids are filled before their columns are built.
''' Most routines catch exceptions and pass Err.Number and Err.Description to GravaErroGeral instead
''' of letting them propagate.
''' </summary>
Public Class frm_ramo_atividade


    'declaração de front-end
    Dim cadastroRamoAtividade As New cls_ramo_atividade




#Region "Rotina_botões"

    ''' <summary>
    ''' Saves the entry shown in the text boxes. It normalises the description, rejects an empty
    ''' one, asks the business object to check for an existing entry, then saves and writes the
    ''' returned code back. VerificaExiste signals a problem by throwing. Its message is shown and
    ''' the routine leaves with focus on the description, so Gravar is not reached.
    ''' </summary>
    Private Sub Gravar()
        Try
            Dim tbAliquota As New DataTable

            ' The box is normalised in place so the user sees the exact text that is checked and
            ' saved. For example, " loja " becomes "LOJA", and a description of only spaces trims
            ' to "" and is caught by the test below.
            txtDescricaoRamoAtividade.Text = Trim(RemoveAcentos(UCase(txtDescricaoRamoAtividade.Text))) ' remove acento e força MAIÚSCULO

            If txtDescricaoRamoAtividade.Text = "" Then
                MsgBox("Informe a descrição do ramo de atividade.", MsgBoxStyle.Critical, "Gw")
                txtDescricaoRamoAtividade.Focus()
                Exit Sub
            End If

            cadastroRamoAtividade.idLojaCadastro = Idloja
            ' After Novo the code box is empty, so a fresh entry reaches the business object with
            ' an empty code.
            cadastroRamoAtividade.codigoRamoAtividade = txtCodigoRamoAtividade.Text
            cadastroRamoAtividade.descricaoRamoAtividade = Trim(RemoveAcentos(UCase(txtDescricaoRamoAtividade.Text))) ' remove acento e força MAIÚSCULO

            '---------------------cria clausula para verificar os campos
            Try
                cadastroRamoAtividade.VerificaExiste()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                txtDescricaoRamoAtividade.Focus()
                Exit Sub
            End Try
            '-----------

            txtCodigoRamoAtividade.Text = cadastroRamoAtividade.Gravar

            MsgBox("Operação realizado com sucesso.", MsgBoxStyle.Information, "Gw")

            CarregaInformacoesgrdControlRamoAtividade()
            CarregaInformacoesgrdControlRamoAtividade()
            ' vbDefaultButton2 makes No the default answer. Yes clears the form through Novo for
            ' another entry. No leaves the saved entry loaded.
            If MsgBox("Deseja gravar outros ramos de atividades?", vbDefaultButton2 + MsgBoxStyle.YesNo + vbQuestion, "Gw") = MsgBoxResult.Yes Then
                Call Novo()
            End If

            txtDescricaoRamoAtividade.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form to a blank entry: it clears both boxes, returns to the main tab, reloads
    ''' both grids and focuses the description. Save, delete, restore and form load all end here so
    ''' the grids reflect the change.
    ''' </summary>
    Private Sub Novo()
        Try
            txtCodigoRamoAtividade.Text = ""
            txtDescricaoRamoAtividade.Text = ""
            ' When this actually changes the tab, SelectedPageChanged runs and shows the ribbon
            ' groups used for editing.
            Tab_Ramo_Atividade.SelectedTabPage = Aba_Ramo_Atividade
            CarregaInformacoesgrdControlRamoAtividade()
            CarregaInformacoesgrdControlHistorico()
            txtDescricaoRamoAtividade.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the entry whose code is in the code box, after confirmation. A code that is not
    ''' numeric, such as "" when nothing was loaded, stops with a message and focus on the grid.
    ''' </summary>
    Private Sub Excluir()
        Try
            If Not IsNumeric(txtCodigoRamoAtividade.Text) Then
                MsgBox("Favor Informar um ramo de atividade cadastrado para poder ser excluído.", MsgBoxStyle.Critical, "Gw")
                grdControlRamoAtividade.Focus()
                Exit Sub
            End If

            If MsgBox("Você confirma a exclusão desse Ramo de atividade.: " + txtDescricaoRamoAtividade.Text + "?", vbDefaultButton2 + MsgBoxStyle.YesNo + vbQuestion, "Gw") = MsgBoxResult.Yes Then

                cadastroRamoAtividade.idLojaCadastro = Idloja
                cadastroRamoAtividade.codigoRamoAtividade = txtCodigoRamoAtividade.Text
                cadastroRamoAtividade.Excluir()

                ' Novo empties the code box, so a following save cannot target the deleted code,
                ' and it reloads both grids.
                Call Novo()
                grdControlRamoAtividade.Focus()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the entry focused in the history grid. It reads that row's "id" and "Descrição
    ''' Ramo" columns, so those names must match what CarregaInformacoesHistorico returns. Nothing
    ''' happens when no data row is focused.
    ''' </summary>
    Private Sub VoltarExcluido()
        Try
            Dim linha As DataRow

            linha = grdViewHistorico.GetFocusedDataRow

            If Not IsNothing(linha) Then
                If MsgBox("Você confirma o retorno do ramo de atividade .: " & linha("Descrição Ramo").ToString & "?", vbDefaultButton2 + MsgBoxStyle.YesNo + vbQuestion, "Gw") = MsgBoxResult.Yes Then

                    cadastroRamoAtividade.idLojaCadastro = Idloja
                    cadastroRamoAtividade.codigoRamoAtividade = linha("id").ToString
                    cadastroRamoAtividade.VoltarExcluido()

                    Call Novo()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form. It asks for confirmation only when the description box holds text, and
    ''' answering No keeps the form open.
    ''' </summary>
    Private Sub Voltar()
        Try
            If txtDescricaoRamoAtividade.Text <> "" Then
                If MsgBox("Deseja realmente fechar esse formulário ?", vbDefaultButton2 + MsgBoxStyle.YesNo + vbQuestion) = MsgBoxResult.Yes Then
                    Me.Close()
                    Exit Sub
                Else
                    Exit Sub
                End If

            End If

            Me.Close()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


#End Region


#Region "Rotina_grdControlRamoAtividade"
    ''' <summary>
    ''' Builds the main grid's four columns through CriaColunaGridGeral. Their field names must
    ''' match the DataTable bound in CarregaInformacoesgrdControlRamoAtividade and the names read in
    ''' CarregaInformacoesRamoAividade.
    ''' </summary>
    Private Sub CriaEstruturagrdControlRamoAtividade()
        Try

            ' Because Load binds data through Novo before this runs, any columns already present
            ' are removed first so only the four defined here remain.
            grdViewRamoAtividade.Columns.Clear() ' limpa campos da coluna

            '------id indicador

            CriaColunaGridGeral(grdViewRamoAtividade, grdControlRamoAtividade, False, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRamoAtividade, grdControlRamoAtividade, False, "Descrição Ramo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRamoAtividade, grdControlRamoAtividade, False, "Data Atualização", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewRamoAtividade, grdControlRamoAtividade, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewRamoAtividade.BestFitColumns()
            grdViewRamoAtividade.OptionsView.ColumnAutoWidth = True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the main grid. DataSource is cleared first, then the table from
    ''' CarregaInformacoesRamoAtividade is attached, with idLojaCadastro set from Idloja just before
    ''' the call.
    ''' </summary>
    Private Sub CarregaInformacoesgrdControlRamoAtividade()
        Try
            grdControlRamoAtividade.DataSource = Nothing

            cadastroRamoAtividade.idLojaCadastro = Idloja
            grdControlRamoAtividade.DataSource = cadastroRamoAtividade.CarregaInformacoesRamoAtividade

            grdViewRamoAtividade.BestFitColumns()
            grdViewRamoAtividade.OptionsView.RowAutoHeight = True
            grdViewRamoAtividade.OptionsView.ShowAutoFilterRow = True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the history grid with the same four columns as the main grid, so VoltarExcluido can
    ''' read "id" and "Descrição Ramo" from its rows.
    ''' </summary>
    Private Sub CriaEstruturagrdControlHistorico()
        Try

            grdViewHistorico.Columns.Clear() ' limpa campos da coluna

            '------id indicador

            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Descrição Ramo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Atualização", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewHistorico.BestFitColumns()
            grdViewHistorico.OptionsView.ColumnAutoWidth = True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Rebinds the history grid the same way from CarregaInformacoesHistorico. It runs on every
    ''' Novo, so a deletion or restore shows up here at once.
    ''' </summary>
    Private Sub CarregaInformacoesgrdControlHistorico()
        Try
            grdControlHistorico.DataSource = Nothing

            cadastroRamoAtividade.idLojaCadastro = Idloja
            grdControlHistorico.DataSource = cadastroRamoAtividade.CarregaInformacoesHistorico

            grdViewHistorico.BestFitColumns()
            grdViewHistorico.OptionsView.RowAutoHeight = True
            grdViewHistorico.OptionsView.ShowAutoFilterRow = True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused row of the main grid into the boxes, so a later Gravar updates that entry
    ''' and Excluir deletes it. The RowCount and Nothing checks cover an empty grid and a focused
    ''' row that yields no DataRow.
    ''' </summary>
    Private Sub CarregaInformacoesRamoAividade()
        Try
            If grdViewRamoAtividade.RowCount > 0 Then
                Dim linha As DataRow

                linha = grdViewRamoAtividade.GetFocusedDataRow

                If Not IsNothing(linha) Then

                    txtCodigoRamoAtividade.Text = linha("id").ToString
                    txtDescricaoRamoAtividade.Text = linha("Descrição Ramo").ToString

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "Rotina_frm"
    ''' <summary>
    ''' Novo runs before the column structures are built, and then both structures are rebuilt over
    ''' the bound data. The minimise box is disabled only when the global FormCadastraEtiqueta
    ''' equals "FORM_RAMO_ATIVIDADE".
    ''' </summary>
    Private Sub frm_ramo_atividade_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call Novo()

            If FormCadastraEtiqueta = "FORM_RAMO_ATIVIDADE" Then
                MinimizeBox = False
            Else
                MinimizeBox = True
            End If
            CriaEstruturagrdControlRamoAtividade()
            CriaEstruturagrdControlHistorico()
            lblEmpresa.Caption = NomeFantasia
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F3 starts a new entry, F5 saves, F8 deletes and Esc closes through
    ''' Voltar.
    ''' </summary>
    Private Sub frm_ramo_atividade_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyCode = Keys.F3 Then
                Call Novo()
            ElseIf e.KeyCode = Keys.F5 Then
                Call Gravar()
            ElseIf e.KeyCode = Keys.F8 Then
                Call Excluir()
            ElseIf e.KeyCode = Keys.Escape Then
                Call Voltar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region


#Region "Rotina_acesso_botões"

    ''' <summary>
    ''' These handlers have no Try of their own; each routine they call catches its own errors.
    ''' </summary>
    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Call Novo()
    End Sub
    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Call Gravar()
    End Sub
    Private Sub btnExcluido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluido.ItemClick
        Call Excluir()
    End Sub
    Private Sub btnVoltarExcluido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltarExcluido.ItemClick
        Call VoltarExcluido()
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Call Voltar()
    End Sub
#End Region

#Region "Rotina_acesso_botões_dentro_tela"

#End Region

#Region "Rotina acesso indicadores"
    ''' <summary>
    ''' The save button beside the description follows the same path as F5 and the ribbon save.
    ''' </summary>
    Private Sub btnGravaRamoAtividade_Click(sender As Object, e As EventArgs) Handles btnGravaRamoAtividade.Click
        Call Gravar()
    End Sub


#End Region

#Region "Rotina_acesso_grdControlRamoAtividade"

    ''' <summary>
    ''' A click loads whatever row is focused after the click into the boxes.
    ''' </summary>
    Private Sub grdControlRamoAtividade_Click(sender As Object, e As EventArgs) Handles grdControlRamoAtividade.Click
        Call CarregaInformacoesRamoAividade()
    End Sub

    ''' <summary>
    ''' KeyUp fires after the grid has moved focus, so arrow and page keys load the newly focused
    ''' row. Delete removes the entry currently in the boxes, which matches the focused row only if
    ''' it was loaded by a click or one of those keys.
    ''' </summary>
    Private Sub grdControlRamoAtividade_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlRamoAtividade.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then 'seta Up/Down e PageUp/PageDown no teclado
                CarregaInformacoesRamoAividade()
            ElseIf e.KeyCode = Keys.Delete Then
                Call Excluir()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "Rotina_acesso_txt"


    ''' <summary>
    ''' Pressing Enter in the description saves it, so typing a description and pressing Enter is
    ''' enough for a new entry.
    ''' </summary>
    Private Sub txtDescricaoRamoAtividade_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoRamoAtividade.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call Gravar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' The tab is recognised by its exact caption "Histórico/ Excluído", so renaming that page
    ''' changes this behaviour. On that tab only RibbonPageGroup5 is visible, and on any other tab
    ''' groups 2 and 3 are visible instead.
    ''' </summary>
    Private Sub Tab_Ramo_Atividade_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles Tab_Ramo_Atividade.SelectedPageChanged
        Try
            If Tab_Ramo_Atividade.SelectedTabPage.Text = "Histórico/ Excluído" Then

                ' mostra botão
                RibbonPageGroup5.Visible = True

                ' esconde botão
                RibbonPageGroup3.Visible = False
                RibbonPageGroup2.Visible = False
            Else

                ' esconde botão
                RibbonPageGroup5.Visible = False

                ' mostra botão
                RibbonPageGroup3.Visible = True
                RibbonPageGroup2.Visible = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
