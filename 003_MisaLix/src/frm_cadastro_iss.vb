' Keeps a list of ISS codes, with two option buttons choosing between a federal and a municipal
' set. The form reaches storage only through the shared Iss object. Each operation first copies
' the option state and the text boxes into that object, then calls its save, delete, in-use check
' or list query. After a successful save or delete, the grid is reloaded and the inputs are
' cleared. Clicking a grid row or arrowing through the grid copies the focused row back into the
' inputs, including the insertion label that blocks saving automatic rows. Load clears the inputs,
' builds the columns and then fills the list, and that order matters because the list loader does
' nothing until columns exist.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo


Public Class frm_cadastro_iss

    ''' <summary>
    ''' One instance is reused by every routine, and properties set by one call stay set for the
    ''' next, so each routine here assigns IssFederal again before querying rather than relying on
    ''' an earlier value.
    ''' </summary>
    Dim Iss As New cls_IssFederalMunicipal

#Region "Funções"

    ''' <summary>
    ''' Validates the inputs, fills the shared Iss object and saves. Only a True result from
    ''' Iss.GravarIss triggers the reload, the success message and the reset, so on False the inputs
    ''' stay as typed.
    ''' </summary>
    Private Sub GravarIss()

        Try

            ' The code box is emptied on any non-numeric edit, so a blank or rejected code ends up
            ' here.
            If Not IsNumeric(txtCodigoIss.Text) Then

                MsgBox("Necessário informar o código iss,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoIss.Focus()

                Exit Sub

            End If

            ' The label holds the Inserção value of the last selected row, and rows marked
            ' Automatico are read-only. NovoForm and CarregaListaIss empty the label, so a fresh
            ' entry passes this check.
            If lblInsercao.Text = "Automatico" Then

                MsgBox("Não é possível alterar os dados automaticos,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoIss.Focus()

                Exit Sub

            End If

            'Pega o tipo de iss
            Iss.IssFederal = IIf(optIssFederal.Checked, "1", "0")

            'Pega o código
            Iss.CodigoIss = txtCodigoIss.Text

            'Pega a Descrição
            Iss.DescricaoIss = txtDescricao.Text

            'Grava Iss
            If Iss.GravarIss = True Then

                ' Reloading already clears the inputs; NovoForm then clears them again and returns
                ' focus to the code box.
                CarregaListaIss()

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                NovoForm()

            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the code in the box from the set chosen by the option buttons, passing Idloja as
    ''' IdLojaCadastro. The in-use check runs before the confirmation prompt, so a code still in use
    ''' is refused without asking.
    ''' </summary>
    Private Sub ExcluirIss()

        Try

            If Not IsNumeric(txtCodigoIss.Text) Then

                MsgBox("Necessário selecionar o código iss,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoIss.Focus()

                Exit Sub

            End If

            'Pega o tipo de iss
            Iss.IssFederal = IIf(optIssFederal.Checked, "1", "0")

            'Pega a licença
            Iss.IdLojaCadastro = Idloja

            'Pega o codigo iss que será excluido
            Iss.CodigoIss = txtCodigoIss.Text

            'Verifica se esta em uso
            If Iss.VerificaUsoIss = True Then

                MsgBox("Este código iss esta em uso,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoIss.Focus()

                Exit Sub

            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter on this prompt cancels
            ' the deletion.
            If MsgBox("Você confirma a exclusão deste código?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                If Iss.ExcluirIss = True Then

                    CarregaListaIss()

                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                    NovoForm()

                End If
            End If


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fetches the list for the selected ISS type and binds it to the grid. The Columns.Count guard
    ''' skips all of this until CriaEstruturaColuna has run, which is why the Load handler creates
    ''' the columns before loading.
    ''' </summary>
    Private Sub CarregaListaIss()

        Try

            'Verifica se o grid tem pelo menos uma coluna criada.
            If grdViewIss.Columns.Count > 0 Then

                'Limpa os campos
                txtCodigoIss.Text = ""
                txtDescricao.Text = ""
                lblInsercao.Text = ""

                'Pega o tipo de iss
                Iss.IssFederal = IIf(optIssFederal.Checked, "1", "0")

                'Carrega os dados no grid
                grdControlIss.DataSource = Iss.CarregaDadosLista

                ' Resizes the columns to fit the newly bound data.
                grdViewIss.BestFitColumns()

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Closes the form, asking first only when the code is numeric or the description is non-empty.
    ''' For example, with an empty code and description "X", the first test is true and the prompt
    ''' is shown.
    ''' </summary>
    Private Sub VoltaTela()

        Try

            'Verifica se os campos estão preenchidos
            If (IsNumeric(txtCodigoIss.Text) Or txtDescricao.Text <> "") Or (IsNumeric(txtCodigoIss.Text) And txtDescricao.Text <> "") Then

                ' DefaultButton2 makes No the default answer, so pressing Enter keeps the form
                ' open.
                If MsgBox("Deseja realmente finalizar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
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
    ''' Resets the form for a new entry. It shows NomeFantasia in lblEmpresa, empties the inputs and
    ''' the insertion label, which re-enables saving, and focuses the code box.
    ''' </summary>
    Private Sub NovoForm()

        Try

            'Carrega os dados no form
            lblEmpresa.Caption = NomeFantasia

            'Limpa os campos
            lblInsercao.Text = ""
            txtCodigoIss.Text = ""
            txtDescricao.Text = ""

            'Seta o foco no campo
            txtCodigoIss.Focus()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the grid columns Código, Inserção, Descrição, Operador and Data through
    ''' CriaColunaGridGeral. Only Código passes True as the third argument and uses the Numeric
    ''' format type. CarregaFormDadosGrid reads row fields by these same names, and ImprimirIss
    ''' looks up the Descrição column by name.
    ''' </summary>
    Private Sub CriaEstruturaColuna()

        Try

            'Cria colunas do grid
            CriaColunaGridGeral(grdViewIss, grdControlIss, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewIss, grdControlIss, False, "Inserção", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewIss, grdControlIss, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewIss, grdControlIss, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewIss, grdControlIss, False, "Data", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewIss.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the focused grid row into the inputs. The RowCount check handles an empty grid, and
    ''' the Nothing check covers a focused row that has no DataRow behind it.
    ''' </summary>
    Private Sub CarregaFormDadosGrid()

        Try

            'Verifica se existe registro no Grid
            If grdViewIss.RowCount > 0 Then

                Dim linha As DataRow = grdViewIss.GetFocusedDataRow()

                If Not IsNothing(linha) Then

                    'Carrega os dados no form
                    txtCodigoIss.Text = linha("Código").ToString()
                    txtDescricao.Text = linha("Descrição").ToString()
                    ' Keeping Inserção here is what lets GravarIss refuse edits to automatic rows.
                    lblInsercao.Text = linha("Inserção").ToString()

                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Prints the grid under a title naming the selected ISS type and a line with the current time.
    ''' Descrição is hidden just for the print call and made visible again right after it.
    ''' </summary>
    Private Sub ImprimirIss()

        Try

            If grdViewIss.RowCount > 0 Then

                'Configura o grid para impressão
                grdViewIss.OptionsPrint.ExpandAllGroups = True
                grdViewIss.OptionsPrint.PrintDetails = True
                grdViewIss.OptionsPrint.UsePrintStyles = True
                grdViewIss.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewIss.AppearancePrint.GroupFooter.Font = New Font(grdViewIss.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                grdViewIss.AppearancePrint.FooterPanel.Font = New Font(grdViewIss.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewIss.AppearancePrint.FooterPanel.BackColor = Color.White
                grdViewIss.Columns("Descrição").Visible = False

                'Imprime os dados do grid
                FormataImpressaoRelatorio(grdControlIss, "Iss " & IIf(optIssFederal.Checked, "Federal", "Municipal"), "Data Impressão:" & DateTime.Now, False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

                grdViewIss.Columns("Descrição").Visible = True

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' Form-wide shortcuts: Enter moves to the next control, Esc leaves, F3 starts a new entry, F5
    ''' saves and F8 deletes. Each key is tested on its own, so one press runs at most one action.
    ''' </summary>
    Private Sub frm_cadastro_iss_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

        If e.KeyCode = Keys.F3 Then
            NovoForm()
        End If

        If e.KeyCode = Keys.F5 Then
            GravarIss()
        End If

        If e.KeyCode = Keys.F8 Then
            ExcluirIss()
        End If

    End Sub

    ''' <summary>
    ''' Upper-cases each typed character and passes it through RemoveAcentos before it reaches the
    ''' focused control.
    ''' </summary>
    Private Sub frm_cadastro_iss_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        'Pequeno código para todas as Caixas de Texto serem maiúsculas;
        e.KeyChar = Char.ToUpper(e.KeyChar)
        e.KeyChar = Convert.ToChar(RemoveAcentos(Convert.ToString(e.KeyChar)))
    End Sub

    Private Sub frm_cadastro_iss_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Order matters: the inputs are reset first, the columns must exist before CarregaListaIss
        ' will bind anything, and the list is loaded last.
        NovoForm()

        CriaEstruturaColuna()

        CarregaListaIss()

    End Sub

    Private Sub txtCodigoIss_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoIss.EditValueChanged
        ' Empties the box whenever its text stops being numeric, whether the text was typed,
        ' pasted or set from the grid.
        If Not IsNumeric(txtCodigoIss.Text) Then txtCodigoIss.Text = ""
    End Sub

    Private Sub txtCodigoIss_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoIss.KeyPress
        ' Each key press on the code box is replaced by the character SomenteNumeros returns for
        ' it.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub grdControlIss_Click(sender As Object, e As EventArgs) Handles grdControlIss.Click
        ' A click may change the focused row, so the inputs are refreshed from it.
        CarregaFormDadosGrid()
    End Sub

    Private Sub grdControlIss_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlIss.KeyUp
        ' KeyUp fires after the arrow key has moved the focus, so the inputs show the new row.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaFormDadosGrid()
        End If
    End Sub

    Private Sub btnGravarIss_Click(sender As Object, e As EventArgs) Handles btnGravarIss.Click
        GravarIss()
    End Sub

    Private Sub txtDescricao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricao.KeyDown
        ' Enter in the description box saves at once, without first moving to the save button.
        If e.KeyCode = Keys.Enter Then
            GravarIss()
        End If

    End Sub

    Private Sub btnGravaIssMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravaIssMenu.ItemClick
        GravarIss()
    End Sub

    Private Sub btnExcluirIss_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirIss.ItemClick
        ExcluirIss()
    End Sub

    Private Sub BarButtonItem5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnImprimir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimirIss()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    ''' <summary>
    ''' Both option buttons share this handler, so any change reloads the list for the selected type
    ''' and clears the inputs.
    ''' </summary>
    Private Sub optIssFederal_CheckedChanged(sender As Object, e As EventArgs) Handles optIssMunicipal.CheckedChanged, optIssFederal.CheckedChanged
        CarregaListaIss()
    End Sub

#End Region

End Class
