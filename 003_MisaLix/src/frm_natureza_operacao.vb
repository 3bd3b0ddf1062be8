''' <summary>
''' Maintains the list of "natureza da operação" records, each with a code and a description, using
''' two text boxes for editing and a DevExpress grid that lists the existing entries. Every read and
''' write goes through the single cls_natureza_operacao instance held by the form, which receives
''' its property values just before each Gravar, Excluir or list call. Ribbon buttons, the
''' F3/F5/F8/Escape keys and the control events all lead into the Novo, Gravar, Excluir and Voltar
''' routines. A successful save or delete reloads the grid and clears the fields. Clicking a grid
''' row or moving through it by keyboard copies that row back into the text boxes, so the next save
''' or delete acts on that row.
''' </summary>
Public Class frm_natureza_operacao
    ''' <summary>
    ''' Reused for every operation, so a property set in one call, such as idLojaCadastrada in
    ''' Excluir, stays set on the instance for later calls.
    ''' </summary>
    Dim cadastroNaturezaOperacao As New cls_natureza_operacao

#Region "SUB ROTINAS PARA OS BOTÕES DO GW"

    Private Sub Novo()

        Try

            ' Empties both fields and puts focus on the description. This resets the form for a
            ' new entry and also runs after every save and delete.
            txtCodigoNaturezaOperacao.Text = ""
            txtDescricaoNaturezaOperacao.Text = ""
            txtDescricaoNaturezaOperacao.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub Gravar()

        Try

            ' Because of Trim, a description made only of spaces is rejected, and the box is
            ' emptied before focus returns to it.
            If Trim(txtDescricaoNaturezaOperacao.Text) = "" Then
                MsgBox("Nome da natureza da operação não informado.", vbCritical, "Gw")
                txtDescricaoNaturezaOperacao.Text = ""
                txtDescricaoNaturezaOperacao.Focus()
                Exit Sub
            End If

            ' The code is passed as typed. After Novo it is empty, and after a grid selection it
            ' holds the selected row's code.
            cadastroNaturezaOperacao.codigoNaturezaOperacao = txtCodigoNaturezaOperacao.Text
            ' The description is trimmed and has its accents removed before it is assigned. The
            ' availability check and the stored value therefore both use this normalized text.
            cadastroNaturezaOperacao.descricaoNaturezaOperacao = Trim(RemoveAcentos(txtDescricaoNaturezaOperacao.Text))
            ' This must run before Gravar. If it throws, the save is skipped and the catch below
            ' decides which message to show.
            cadastroNaturezaOperacao.VerificaNaturezaOperacaoDisponivel()
            ' The value returned by Gravar is shown in the code box, but Novo clears it again a
            ' few lines later.
            txtCodigoNaturezaOperacao.Text = cadastroNaturezaOperacao.Gravar
            MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")
            CarregaListaNaturezaOperacao()
            Novo()

        Catch ex As Exception
            ' Only this exact message text is shown to the user as a duplicate warning. Any other
            ' exception goes to the general error log.
            If ex.Message = "Natureza da operação já cadastrada." Then
                MsgBox("Natureza da operação já cadastrada.", vbCritical, "Gw")
            Else
                GravaErroGeral(Err.Number, Err.Description, Nothing)
            End If

        End Try

    End Sub

    Private Sub Excluir()

        Try

            ' Both boxes must be filled, which normally means a grid row was loaded. Otherwise the
            ' call does nothing and shows no message.
            If ((txtDescricaoNaturezaOperacao.Text <> "") And (txtCodigoNaturezaOperacao.Text <> "")) Then

                ' vbDefaultButton2 makes "No" the default, so pressing Enter on the prompt cancels
                ' the deletion.
                If MsgBox("Deseja realmente excluir a natureza de operação : '" & txtDescricaoNaturezaOperacao.Text & "' ?",
                   vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then

                    ' CDbl throws if Idloja is not numeric. The error is caught below and logged,
                    ' and nothing is deleted.
                    cadastroNaturezaOperacao.idLojaCadastrada = CDbl(Idloja)
                    cadastroNaturezaOperacao.codigoNaturezaOperacao = txtCodigoNaturezaOperacao.Text
                    cadastroNaturezaOperacao.Excluir()
                    CarregaListaNaturezaOperacao()
                    Novo()

                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub Voltar()

        Try

            ' Focus moves to the code box before the check, so it lands there if the user declines
            ' to close.
            txtCodigoNaturezaOperacao.Focus()
            ' And binds tighter than Or, so the test passes when the code is numeric or the
            ' description is non-empty. An empty form closes without asking.
            If IsNumeric(txtCodigoNaturezaOperacao.Text) Or txtDescricaoNaturezaOperacao.Text <> "" Or
               IsNumeric(txtCodigoNaturezaOperacao.Text) And (txtDescricaoNaturezaOperacao.Text <> "") Then

                If MsgBox("Deseja realmente fechar esse formulário ?",
                   vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                    Me.Close()
                End If

            Else
                Me.Close()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "PROCEDIMENTOS DE CARREGAMENTOS DO FORMULÁRIO"

    Private Sub CarregaListaNaturezaOperacao()

        Try

            ' Unbinding first makes the grid drop the old rows before the new list is attached.
            grdControlNaturezaOperacao.DataSource = Nothing
            grdControlNaturezaOperacao.DataSource = cadastroNaturezaOperacao.CarregaListaNaturezaOperacao

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub CarregaInformacoesNaturezaOperacao()

        Dim dr As DataRow

        Try

            ' An empty grid is skipped. GetFocusedDataRow can also return Nothing when no data row
            ' is focused, and that case leaves the boxes unchanged.
            If grdViewNaturezaOperacao.RowCount > 0 Then
                dr = grdViewNaturezaOperacao.GetFocusedDataRow()
                If Not IsNothing(dr) Then
                    ' These column names must match those in the returned list and the grid
                    ' columns created in Load; otherwise reading the row throws and the error is
                    ' logged.
                    txtCodigoNaturezaOperacao.Text = dr("Código").ToString
                    txtDescricaoNaturezaOperacao.Text = dr("Natureza da Operação").ToString
                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "EVENTOS DE TECLAS"

    Private Sub frm_natureza_operacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            'Ações do Botão NOVO
            If e.KeyCode = Keys.F3 Then
                ' Each key is tested separately, so only the routine matching the pressed key
                ' runs.
                Call Novo()
            End If

            'Ações do Botão SALVAR
            If e.KeyCode = Keys.F5 Then
                Call Gravar()
            End If

            'Ações do Botão DELETA
            If e.KeyCode = Keys.F8 Then
                Call Excluir()
            End If

            'Ações do Botão SAIR
            If e.KeyCode = Keys.Escape Then
                Call Voltar()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub frm_natureza_operacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            'Método para  criar o layout default.
            Novo()

            ' Columns are created before any data is bound. Apart from the caption, all four calls
            ' pass the same argument set.
            CriaColunaGridGeral(grdViewNaturezaOperacao, grdControlNaturezaOperacao, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNaturezaOperacao, grdControlNaturezaOperacao, False, "Natureza da Operação", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim txtMemo As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            ' A memo editor combined with RowAutoHeight lets a long description wrap over several
            ' lines in its cell.
            grdViewNaturezaOperacao.Columns("Natureza da Operação").ColumnEdit = txtMemo
            CriaColunaGridGeral(grdViewNaturezaOperacao, grdControlNaturezaOperacao, False, "Data Atualização", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNaturezaOperacao, grdControlNaturezaOperacao, False, "Operador", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0.0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewNaturezaOperacao.OptionsView.ColumnAutoWidth = True
            grdViewNaturezaOperacao.OptionsView.RowAutoHeight = True
            ' BestFitColumns runs first, and the fixed widths below then override three columns.
            ' With ColumnAutoWidth on, the description column takes the remaining space.
            grdViewNaturezaOperacao.BestFitColumns()
            grdViewNaturezaOperacao.Columns("Código").Width = 35
            grdViewNaturezaOperacao.Columns("Data Atualização").Width = 95
            grdViewNaturezaOperacao.Columns("Operador").Width = 70

            'Carrega atributos de natureza da operação.
            CarregaListaNaturezaOperacao()

            'Carrega o nome fantasia da empresa na barra de status.
            lblEmpresa.Caption = NomeFantasia

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

#End Region

#Region "RIBBON GW"

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

#End Region

#Region "EVENTOS DE CONTROLES"

    Private Sub btnGravarNatureza_Click(sender As Object, e As System.EventArgs) Handles btnGravarNatureza.Click
        Try
            ' Gravar already catches its own errors, so this handler is only an outer guard.
            Call Gravar()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtDescricaoNaturezaOperacao_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDescricaoNaturezaOperacao.KeyUp
        Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlNaturezaOperacao_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlNaturezaOperacao.KeyUp

        Try

            ' KeyUp fires after the grid has moved focus, so the newly focused row is the one
            ' loaded. Prior and Next are Page Up and Page Down.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Prior Or e.KeyCode = Keys.Next Then
                CarregaInformacoesNaturezaOperacao()
            End If

            If e.KeyCode = Keys.Delete Then
                ' Deletes the record currently shown in the text boxes, which is the last row
                ' loaded from the grid.
                Excluir()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub txtDescricaoNaturezaOperacao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDescricaoNaturezaOperacao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Pressing Enter in the description saves straight away, with the same validation
                ' as the ribbon button.
                Gravar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlNaturezaOperacao_Click(sender As Object, e As System.EventArgs) Handles grdControlNaturezaOperacao.Click
        Try
            ' Loads whatever row has focus after the click; clicking a header or an empty area can
            ' leave the boxes unchanged.
            CarregaInformacoesNaturezaOperacao()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Try
            ' Printing runs only when the grid has rows, and groups are printed collapsed.
            If grdViewNaturezaOperacao.RowCount > 0 Then
                grdViewNaturezaOperacao.OptionsPrint.ExpandAllGroups = False
                FormataImpressaoRelatorio(grdControlNaturezaOperacao, "Natureza da Operação.", "", True, "", grdViewNaturezaOperacao, Nothing, Nothing, False, 100, 40, 0, 0)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

End Class
