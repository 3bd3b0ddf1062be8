' This form maintains contact sectors: it saves a normalized sector name, deletes the sector
' loaded into the text boxes, restores deleted sectors from a history grid, and closes with a
' confirmation. All data work goes through one shared cls_setores_contatos instance, and each
' routine sets the properties it needs on that instance before calling it. Ribbon buttons,
' function keys, grid keys and the Enter key all lead to the same private routines (Novo, Gravar,
' Excluir, Voltar, VoltarExcluido). Every routine catches its own exceptions and hands them to
' MdErroGeral.GravaErroGeral, so failures are logged rather than raised to the caller.
Imports System.Windows.Forms
Imports System.Data
Imports Microsoft.VisualBasic

Public Class frm_setores_contato
    ''' <summary>
    ''' Shared by every routine, so values set here persist between calls: loja and caixa set by the
    ''' sector-grid load are still in place when the history load runs.
    ''' </summary>
    Private cadastroSetoresContatos As New cls_setores_contatos


    ''' <summary>
    ''' Validates and normalizes the name, saves it through the shared object, and uses the returned
    ''' code as the signal of success.
    ''' </summary>
    Private Sub Gravar()
        Try
            Dim dts_Gravacao As New DataTable

            ' Writes the normalized value back into the box, so the user sees the stored form; for
            ' example " compras " becomes "COMPRAS".
            txtSetorEmpresa.Text = Trim(RemoveAcentos(UCase(txtSetorEmpresa.Text)))

            ' The check runs after Trim, so a name of only spaces is also rejected.
            If txtSetorEmpresa.Text = "" Then
                MsgBox("Favor informar o nome para o setor. operação cancelada", vbCritical + vbOKOnly, "Gw")
                txtSetorEmpresa.Focus()
                Exit Sub

            End If

            ' Whatever is in the code box is passed as the id; it is empty when no row has been
            ' loaded from the grid.
            cadastroSetoresContatos.idSetoresContatos = txtCodigoSetor.Text
            cadastroSetoresContatos.setorContato = txtSetorEmpresa.Text

            ' Called with the same id and name already set; if it throws, the catch ends the
            ' routine before Gravar runs.
            cadastroSetoresContatos.VerificaDisponivelSetor()

            txtSetorEmpresa.Focus()

            ' The returned code replaces the box content; an empty return skips both the messages
            ' and the grid refresh.
            txtCodigoSetor.Text = cadastroSetoresContatos.Gravar()

            If txtCodigoSetor.Text <> "" Then
                MsgBox("Operação realizada com sucesso.", vbInformation + vbOKOnly, "Gw")
                ' No is the default button. On No, the returned code stays in
                ' the form, so the screen stays on the saved record.
                If MsgBox("Deseja gravar mais setores para os contatos ?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    ' Novo clears the boxes and reloads both grids, and the sector grid is then
                    ' loaded once more on the next line.
                    Novo()
                End If
                CarregaInformacoesGridSetores()
            End If

        Catch ex As Exception
            ' Err.Number and Err.Description are filled from the exception just caught.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form to a blank entry and reloads both grids. It loads sectors before history,
    ''' which the history load depends on for loja and caixa.
    ''' </summary>
    Private Sub Novo()
        Try
            txtCodigoSetor.Text = ""
            txtSetorEmpresa.Text = ""
            txtSetorEmpresa.Select()
            CarregaInformacoesGridSetores()
            CarregaInformacoesGridHistorico()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the sector whose code is in the code box, not necessarily the row focused in the
    ''' grid.
    ''' </summary>
    Private Sub Excluir()
        Try
            ' An empty or non-numeric code stops the delete, so nothing runs before a row has been
            ' loaded.
            If Not IsNumeric(txtCodigoSetor.Text) Then
                MsgBox("Favor informar um setor para ser Excluido. operação cancelada", vbCritical + vbOKOnly, "Gw")
                txtSetorEmpresa.Focus()
                Exit Sub
            Else
                ' vbDefaultButton2 makes No the default, so pressing Enter cancels.
                If MsgBox("Deseja realmente excluir o setor de contato : '" & txtSetorEmpresa.Text & "'", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    ' SetoresContatoExcluir returns True on success; on either outcome Novo clears
                    ' the form and refreshes both grids.
                    If SetoresContatoExcluir(txtCodigoSetor.Text) Then
                        MsgBox("Operação realizada com sucesso.", vbInformation + vbOKOnly, "Gw")
                        Novo()
                    Else
                        MsgBox("Houve um erro no momento de gravar o setor: " & txtSetorEmpresa.Text & ". operação cancelada", vbCritical + vbOKOnly, "Gw")
                        Novo()
                        txtSetorEmpresa.Focus()
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the columns first, so a second call does not add them twice, and then adds id, Setor,
    ''' Data Atualização and Operador through the shared column helper.
    ''' </summary>
    Private Sub CriaEstruturaGridSetores()
        Try
            grdViewSetoresContato.Columns.Clear()

            CriaColunaGridGeral(grdViewSetoresContato, grdControlSetoresContato, False, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, 0, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSetoresContato, grdControlSetoresContato, False, "Setor", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSetoresContato, grdControlSetoresContato, False, "Data Atualização", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewSetoresContato, grdControlSetoresContato, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Reloads the sector list, passing the current loja and caixa globals to the shared object
    ''' first.
    ''' </summary>
    Private Sub CarregaInformacoesGridSetores()
        Try
            ' Clearing the source first forces the grid to rebind even when the call below returns
            ' the same object.
            grdControlSetoresContato.DataSource = Nothing
            cadastroSetoresContatos.idLojaCadastro = Idloja
            cadastroSetoresContatos.NumeroCaixaCadastro = NumeroCaixa

            grdControlSetoresContato.DataSource = cadastroSetoresContatos.CarregaListaSetoresContatos

            ' Runs after binding, so column widths are measured against the loaded rows.
            grdViewSetoresContato.BestFitColumns()
            grdViewSetoresContato.OptionsView.RowAutoHeight = True
            grdViewSetoresContato.OptionsView.ShowAutoFilterRow = True

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same four columns as the sector grid, for the history grid.
    ''' </summary>
    Private Sub CriaEstruturaGridHistorico()
        Try
            grdViewHistorico.Columns.Clear()
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, 0, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Setor", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Data Atualização", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewHistorico, grdControlHistorico, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Sets no loja or caixa of its own, so it uses the values left on the shared object by the
    ''' previous sector-grid load.
    ''' </summary>
    Private Sub CarregaInformacoesGridHistorico()
        Try
            grdControlHistorico.DataSource = Nothing
            grdControlHistorico.DataSource = cadastroSetoresContatos.CarregaListaHistorico

            grdViewHistorico.BestFitColumns()
            grdViewHistorico.OptionsView.RowAutoHeight = True
            grdViewHistorico.OptionsView.ShowAutoFilterRow = True

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused row's id and Setor into the two boxes, which is what Gravar and Excluir
    ''' then act on.
    ''' </summary>
    Private Sub CarregaFormSetoresContatos()
        Try
            Dim drwSetoresContato As DataRow

            ' The row-count and Nothing checks cover an empty grid and a focused row that is not a
            ' data row, such as the auto-filter row.
            If grdViewSetoresContato.RowCount > 0 Then
                drwSetoresContato = grdViewSetoresContato.GetFocusedDataRow

                If Not IsNothing(drwSetoresContato) Then
                    txtCodigoSetor.Text = drwSetoresContato.Item("id").ToString
                    txtSetorEmpresa.Text = drwSetoresContato.Item("Setor").ToString
                End If
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Restores a deleted sector chosen in the history grid, after the user confirms.
    ''' </summary>
    Private Sub VoltarExcluido()
        Try
            Dim drwExcluido As DataRow

            If grdViewHistorico.RowCount > 0 Then
                drwExcluido = grdViewHistorico.GetFocusedDataRow

                If Not IsNothing(drwExcluido) Then
                    ' Both id and Setor must be non-empty; a row lacking either is ignored without
                    ' a message.
                    If drwExcluido.Item("id").ToString <> "" And Not drwExcluido.Item("Setor").ToString = "" Then
                        If MsgBox("Você confirma voltar o setor de contato : '" & drwExcluido.Item("Setor").ToString & "' excluido ?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = MsgBoxResult.Yes Then
                            cadastroSetoresContatos.idSetoresContatos = drwExcluido.Item("id").ToString
                            cadastroSetoresContatos.setorContato = drwExcluido.Item("Setor").ToString

                            ' Relies on id and setorContato being set on the two lines above.
                            cadastroSetoresContatos.VoltarExcluida()
                            ' Reloads both grids, so the restored sector appears in the active
                            ' list.
                            Novo()
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when the name box holds text; with an empty box the form closes
    ''' at once.
    ''' </summary>
    Private Sub Voltar()
        Try
            If Not txtSetorEmpresa.Text = "" Then

                If MsgBox("Deseja realmente fechar esse formulário ?", vbYesNo + vbQuestion + vbDefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_contatos_setores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Novo binds data to both grids before their columns are rebuilt on the next two
            ' lines.
            Novo()
            CriaEstruturaGridSetores()
            CriaEstruturaGridHistorico()
            ' The minimize button is hidden only when the global FormCadastraEtiqueta holds
            ' exactly this value.
            If FormCadastraEtiqueta = "FORM_SETOR_CONTATO" Then
                Me.MinimizeBox = False
            Else
                Me.MinimizeBox = True
            End If

            lblEmpresa.Caption = NomeFantasia

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Try
            Gravar()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Try
            Novo()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Try
            Excluir()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        ' No Try here, since Voltar catches its own errors.
        Voltar()
    End Sub

    Private Sub grdControlSetoresContato_Click(sender As Object, e As EventArgs) Handles grdControlSetoresContato.Click
        Try
            ' A click loads the focused row into the boxes, so a later save or delete acts on that
            ' row.
            CarregaFormSetoresContatos()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub tabSetorContatos_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabSetorContatos.SelectedPageChanged
        Try
            ' The switch compares the tab's caption text, so a change to that caption makes every
            ' tab take the Else branch.
            If tabSetorContatos.SelectedTabPage.Text = "Hístorico/ Excluído" Then
                RibbonPageGroup5.Visible = True
                RibbonPageGroup3.Visible = False
                RibbonPageGroup2.Visible = False

            Else
                RibbonPageGroup3.Visible = True
                RibbonPageGroup2.Visible = True
                RibbonPageGroup5.Visible = False
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    Private Sub txtCodigoSetor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoSetor.KeyPress
        Try
            ' The typed character is replaced by whatever SomenteNumeros returns for this event.
            e.KeyChar = SomenteNumeros(e)

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub frm_contatos_setores_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Try
            ' F3 starts a new entry, F5 saves, F8 deletes and Esc closes.
            If e.KeyCode = Keys.F3 Then
                Novo()
            ElseIf e.KeyCode = Keys.F5 Then
                Gravar()
            ElseIf e.KeyCode = Keys.F8 Then
                Excluir()
            ElseIf e.KeyCode = Keys.Escape Then
                Voltar()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub



    Private Sub grdControlSetoresContato_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSetoresContato.KeyUp
        Try
            ' KeyUp fires after the grid has moved focus, so the newly focused row is the one
            ' loaded into the boxes.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaFormSetoresContatos()
            End If
            If e.KeyCode = Keys.Delete Then
                ' Deletes through Excluir, that is, the code in the box, which arrow navigation
                ' keeps in step with the focused row.
                Excluir()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    ''' <summary>
    ''' Deletes by the focused grid row's id rather than the code box and then reloads both grids,
    ''' leaving the text boxes unchanged.
    ''' </summary>
    Private Sub btnExcluir_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            Dim drw As DataRow = grdViewSetoresContato.GetFocusedDataRow

            Dim dts_pesquisa As New DataTable

            If Not IsNothing(drw) Then
                dts_pesquisa = RealizaConecaoMysqlDataTable("SELECT id FROM gw_contatos_setores WHERE id = '" & Val(drw.Item("id").ToString) & "'")

                ' This confirmation also defaults to No.
                If MsgBox("Você confirma a exclusão desse setor do contato?", vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                    SetoresContatoExcluir(drw.Item("id").ToString)
                    CarregaInformacoesGridSetores()
                    CarregaInformacoesGridHistorico()
                End If

            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnVoltarExcluido_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltarExcluido.ItemClick
        Try
            VoltarExcluido()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A second save entry point that runs the same Gravar as the ribbon button and F5.
    ''' </summary>
    Private Sub btnGravaSetor_Click(sender As Object, e As EventArgs) Handles btnGravaSetor.Click
        Try
            Gravar()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    Private Sub txtSetorEmpresa_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSetorEmpresa.KeyDown
        Try
            ' Enter in the name box saves at once, with the same validation as the other save
            ' paths.
            If e.KeyCode = Keys.Enter Then
                Gravar()
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
