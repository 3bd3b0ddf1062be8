' Edits the code-and-description records handled by cls_tipo_contato for the current store,
' through a pair of text boxes, a main grid of active records and a history grid of deleted ones.
' All work goes through the single cadastroTipoContato instance, whose properties are set just
' before each call to it, so values from one action can carry into the next. Focusing a row in the
' main grid copies its id and description into the text boxes, and Gravar and Excluir then read
' those boxes. After a save, delete or restore both grids are reloaded. Exceptions inside the
' procedures are caught and passed to GravaErroGeral.
Option Explicit On

Public Class frm_tipo_contato

    ' Definir variaveis
    Dim cadastroTipoContato As New cls_tipo_contato

    ''' <summary>
    ''' Saves the record shown in the text boxes, inserting or updating according to whatever the
    ''' class does with CodigoTipoContato, and writes the code it returns back into the box so the
    ''' record stays selected.
    ''' </summary>
    Private Sub Gravar()
        Try
            Dim dt As New DataTable

            ' Normalizes before validating, so input of only spaces becomes "" and is rejected;
            ' for example " cliente " is stored as "CLIENTE" after RemoveAcentos.
            txtDescricaoTipoContato.Text = Trim(RemoveAcentos(UCase(txtDescricaoTipoContato.Text)))

            If txtDescricaoTipoContato.Text = "" Then
                MsgBox("Informar a Descrição do cargo da empresa. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtDescricaoTipoContato.Focus()
                Exit Sub
            End If

            ' IdLojaCadastro is set again here because the shared instance may have been used for
            ' another call since it was last set.
            cadastroTipoContato.IdLojaCadastro = idloja
            cadastroTipoContato.CodigoTipoContato = txtCodigoTipoContato.Text
            cadastroTipoContato.DescricaoTipoContato = txtDescricaoTipoContato.Text
            ' The check runs before the save, so if it throws, Gravar is skipped and the Catch
            ' logs the error without showing the success message.
            cadastroTipoContato.VerificaDisponibilidadeTipoContato()
            txtCodigoTipoContato.Text = cadastroTipoContato.Gravar

            MsgBox("Operação Realizada com sucesso.", MsgBoxStyle.Information, "Gw")

            ' Both grids are reloaded but the text boxes are not cleared, so the user can keep
            ' editing the saved record unless they answer Yes below.
            Call CarregagrdControlTipoContato()
            Call CarregagrdControlHistorico()

            If MsgBox("Deseja gravar outro cargo da empresa?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Gw") = MsgBoxResult.Yes Then
                Call Novo()
                txtDescricaoTipoContato.Focus()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Deletes the record whose code is in txtCodigoTipoContato after the user confirms; the code
    ''' normally comes from clicking or moving through the main grid.
    ''' </summary>
    Private Sub Excluir()
        Try
            ' An empty box or text such as "abc" stops here, while "12" passes on to the
            ' description check.
            If Not IsNumeric(txtCodigoTipoContato.Text) Then
                MsgBox("Informe o cargo da empresa que deseja excluir. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                grdControlTipoContato.Focus()
                Exit Sub
            End If

            txtDescricaoTipoContato.Text = Trim(RemoveAcentos(UCase(txtDescricaoTipoContato.Text)))

            If txtDescricaoTipoContato.Text = "" Then
                MsgBox("Informe a descrição do cargo da empresa, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtDescricaoTipoContato.Focus()
                Exit Sub
            End If

            If MsgBox("Deseja excluir o cargo da empresa.: " & txtDescricaoTipoContato.Text & "?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                ' Only the code is given to the class for the delete; the description is used only
                ' in the confirmation prompt.
                cadastroTipoContato.CodigoTipoContato = txtCodigoTipoContato.Text
                cadastroTipoContato.Excluir()

                ' Novo clears the boxes and reloads both grids, so the deleted record moves from
                ' the main list to the history list.
                Call Novo()
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form, asking for confirmation only when the description box holds text, since
    ''' that is treated as unsaved input.
    ''' </summary>
    Private Sub Voltar()
        ' Descrição ..: Voltar tela
        Try
            If txtDescricaoTipoContato.Text <> "" Then
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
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
    ''' Resets the form for a new entry: with the code box empty, the next Gravar has no existing
    ''' code to pass to the class, and both grids are refreshed.
    ''' </summary>
    Private Sub Novo()
        Try

            ' Limpar os campos para digitação
            txtCodigoTipoContato.Text = ""
            txtDescricaoTipoContato.Text = ""
            txtDescricaoTipoContato.Focus()

            Call CarregagrdControlTipoContato()
            Call CarregagrdControlHistorico()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the four main-grid columns, whose names must match the DataTable columns read by
    ''' CarregaInformacaoTipoContato ("id" and "Descrição Tipo").
    ''' </summary>
    Private Sub CriaEstruturagrdControlTipoContato()
        Try

            'limpo as colunas criadas para não duplicar
            grdViewTipoContato.Columns.Clear()

            CriaColunaGridGeral(grdViewTipoContato, grdControlTipoContato, False, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTipoContato, grdControlTipoContato, False, "Descrição Tipo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTipoContato, grdControlTipoContato, False, "Data Atualização", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewTipoContato, grdControlTipoContato, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the main grid to a new result from CarregaTipoContato for the current store.
    ''' </summary>
    Private Sub CarregagrdControlTipoContato()
        Try

            ' Clearing the DataSource first detaches the grid from the previous table before the
            ' new one is bound.
            grdControlTipoContato.DataSource = Nothing
            cadastroTipoContato.IdLojaCadastro = idloja
            grdControlTipoContato.DataSource = cadastroTipoContato.CarregaTipoContato

            ' Column widths are fitted after binding so they match the loaded values.
            grdViewTipoContato.BestFitColumns()

            'Ajusta o Alto da linha
            grdViewTipoContato.OptionsView.RowAutoHeight = True

            'apresenta botao filtro da grade
            grdViewTipoContato.OptionsView.ShowAutoFilterRow = True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the history grid columns with the same names as the main grid, so VoltarExcluido can
    ''' read "id" and "Descrição Tipo" from it.
    ''' </summary>
    Private Sub CriaEstruturagrdControlHistorico()
        Try

            'limpo as colunas criadas para não duplicar
            grdViewHistorico.Columns.Clear()

            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Descrição Tipo", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Atualização", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the history grid to the deleted records returned by CarregaHistoricoTipoContato for
    ''' the current store.
    ''' </summary>
    Private Sub CarregagrdControlHistorico()
        Try
            grdControlHistorico.DataSource = Nothing
            cadastroTipoContato.IdLojaCadastro = idloja
            grdControlHistorico.DataSource = cadastroTipoContato.CarregaHistoricoTipoContato

            grdViewHistorico.BestFitColumns()

            'Ajusta o Alto da linha
            grdViewHistorico.OptionsView.RowAutoHeight = True

            'apresenta botao filtro da grade
            grdViewHistorico.OptionsView.ShowAutoFilterRow = True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the deleted record focused in the history grid, after confirmation.
    ''' </summary>
    Private Sub VoltarExcluido()
        Try

            Dim rowView As System.Data.DataRow

            rowView = grdViewHistorico.GetFocusedDataRow()

            ' GetFocusedDataRow gives Nothing when no data row is focused, such as on an empty
            ' grid, and then nothing happens.
            If Not IsNothing(rowView) Then
                If MsgBox("Você confirma o retorno do cargo da empresa.: " & rowView.Item("Descrição Tipo").ToString & " excluido para o uso ?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then
                    ' The id is taken from the grid row, not the text box, so this works even
                    ' while the boxes show another record or are empty.
                    cadastroTipoContato.CodigoTipoContato = rowView.Item("id").ToString
                    cadastroTipoContato.VoltarTipoContatoExcluido()

                    Call Novo()
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused main-grid row into the text boxes so that Gravar and Excluir act on it.
    ''' </summary>
    Private Sub CarregaInformacaoTipoContato()
        Try
            Dim rowView As System.Data.DataRow
            ' Both guards are needed: RowCount covers an empty grid, and the Nothing check covers
            ' focus on a row that has no data row behind it.
            If grdViewTipoContato.RowCount > 0 Then
                rowView = grdViewTipoContato.GetFocusedDataRow()

                If Not IsNothing(rowView) Then
                    txtCodigoTipoContato.Text = rowView.Item("id").ToString
                    txtDescricaoTipoContato.Text = rowView.Item("Descrição Tipo").ToString
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens on the first tab, clears the fields and loads both grids, then builds the grid
    ''' columns.
    ''' </summary>
    Private Sub frm_tipo_contato_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            Me.Tab_Tipo_Contato.SelectedTabPageIndex = 0

            Call Novo()
            Call CriaEstruturagrdControlTipoContato()
            Call CriaEstruturagrdControlHistorico()

            ' SE estive aberto coom outro programa, não minimiza.
            If FormCadastraEtiqueta = "FORM_TIPO_CONTATO" Then
                MinimizeBox = False
            Else
                MinimizeBox = True
            End If

            lblEmpresa.Caption = NomeFantasia
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    Private Sub btnExcluir_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Call Excluir()
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F5 saves, F3 starts a new entry, F8 deletes and Esc closes; each is
    ''' checked in turn and the first match ends the handler.
    ''' </summary>
    Private Sub frm_tipo_contato_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F5 Then Call Gravar() : Exit Sub
            If e.KeyCode = Keys.F3 Then Call Novo() : Exit Sub
            If e.KeyCode = Keys.F8 Then Call Excluir() : Exit Sub
            If e.KeyCode = Keys.Escape Then Call Voltar() : Exit Sub

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnGravaContato_Click(sender As Object, e As EventArgs) Handles btnGravaContato.Click
        Call Gravar()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Call Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Call Gravar()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Call Excluir()
    End Sub

    Private Sub btnVoltarExcluido_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltarExcluido.ItemClick
        Call VoltarExcluido()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Call Voltar()
    End Sub

    ''' <summary>
    ''' Switches the ribbon groups by tab caption: group 5 is shown only on the tab titled exactly
    ''' "Histórico/ Excluído", and groups 2 and 3 only on the others. A change to that caption
    ''' breaks the match.
    ''' </summary>
    Private Sub Tab_Tipo_Contato_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles Tab_Tipo_Contato.SelectedPageChanged
        Try
            If Tab_Tipo_Contato.SelectedTabPage.Text = "Histórico/ Excluído" Then
                RibbonPageGroup5.Visible = True
                RibbonPageGroup3.Visible = False
                RibbonPageGroup2.Visible = False
            Else
                RibbonPageGroup5.Visible = False
                RibbonPageGroup3.Visible = True
                RibbonPageGroup2.Visible = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlTipoContato_Click(sender As Object, e As EventArgs) Handles grdControlTipoContato.Click
        Call CarregaInformacaoTipoContato()
    End Sub

    ''' <summary>
    ''' KeyUp runs after the grid has already moved its focus, so the text boxes receive the newly
    ''' focused row.
    ''' </summary>
    Private Sub grdControlTipoContato_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlTipoContato.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaInformacaoTipoContato()
            End If


            ' Delete acts on whatever is in the code box, which the navigation above keeps in step
            ' with the focused row; Excluir still asks for confirmation.
            If e.KeyCode = Keys.Delete Then
                Call Excluir()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtDescricaoTipoContato_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoTipoContato.KeyDown
        Try
            ' Enter in the description box saves at once, with the same validation as the save
            ' button.
            If e.KeyCode = Keys.Enter Then
                Call Gravar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

End Class
