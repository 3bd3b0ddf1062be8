' A Windows form for maintaining CFOP codes, split into Saída and Entrada by an option pair. A
' grid lists the codes for the selected direction, and clicking or arrowing through its rows
' copies the focused row into the edit fields. Save and delete check those fields and then hand
' them to one shared cls_Cfop instance. On load, NovoForm runs first, then CriaColunasGrid, then
' CarregaListaGrid; the grid is only bound once its columns exist. lblStatus holds the row's
' "Inserção" value and is what blocks changes to "Automático" rows.
Imports DevExpress.Utils
Public Class frm_cfop
    ''' <summary>
    ''' One instance serves listing, saving and deleting; its properties are assigned just before
    ''' each call that needs them rather than when it is created.
    ''' </summary>
    Dim Cfop As New cls_Cfop 'classe cfop

#Region "Rotinas"
    ''' <summary>
    ''' Resets the form for a new entry. Setting optSaida.Checked raises CheckedChanged only if the
    ''' value actually changes, and that event reloads the grid. During load the grid has no columns
    ''' yet, so that reload skips binding.
    ''' </summary>
    Private Sub NovoForm()
        Try
            lblStatus.Text = ""
            optSaida.Checked = True
            txtCfop.Text = ""
            txtDescricao.Text = ""
            txtCfop.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Defines the grid's five columns before any data is bound. CarregaListaGrid binds data only
    ''' when Columns.Count &gt; 0, so this must run first. Cfop is the only column created with
    ''' FormatType.Numeric.
    ''' </summary>
    Private Sub CriaColunasGrid()
        Try
            CriaColunaGridGeral(grdViewCfop, grdControlCfop, True, "Cfop", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCfop, grdControlCfop, False, "Inserção", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCfop, grdControlCfop, False, "Descrição", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCfop, grdControlCfop, False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewCfop, grdControlCfop, False, "Data", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewCfop.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the edit fields first, so a row from the other direction is never left on screen. It
    ''' then binds the list for Saída when optSaida is checked, or Entrada when it is not.
    ''' </summary>
    Private Sub CarregaListaGrid()
        Try
            txtCfop.Text = ""
            lblStatus.Text = ""
            txtDescricao.Text = ""
            If grdViewCfop.Columns.Count > 0 Then
                grdControlCfop.DataSource = Cfop.CarregaListaCfop(optSaida.Checked)
                grdViewCfop.BestFitColumns()
            End If
        Catch ex As Exception
            ' Unlike most handlers here, this one passes Nothing instead of the caught exception.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the focused grid row into the edit fields. It is called from a grid click and from an
    ''' arrow-key release.
    ''' </summary>
    Private Sub CarregaCamposGridSelecionada()
        Try
            ' An empty grid has no focused data row, so nothing is copied.
            If grdViewCfop.RowCount > 0 Then
                Dim dtRow As DataRow = grdViewCfop.GetFocusedDataRow
                ' GetFocusedDataRow can return Nothing, for example when the focused row is not a
                ' data row, so the fields are left as they are.
                If Not IsNothing(dtRow) Then
                    txtCfop.Text = dtRow("Cfop").ToString
                    txtDescricao.Text = dtRow("Descrição").ToString
                    ' The "Inserção" text stored here is the value that GravarCfop and ExcluirCfop
                    ' compare with "Automático".
                    lblStatus.Text = dtRow("Inserção").ToString
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the code in the fields. The checks run in a fixed order: the value must be numeric, it
    ''' must be exactly four characters long, and it must not be an automatic row. The first check
    ''' that fails shows a message and stops the save.
    ''' </summary>
    Private Sub GravarCfop()
        Try

            ' IsNumeric rejects empty text, so a blank code fails at this point.
            If Not IsNumeric(txtCfop.Text) Then
                MsgBox("Necessário informar o cfop,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If
            ' For example, "5102" passes this check, while "510" or "51020" is rejected.
            If Len(txtCfop.Text) <> 4 Then
                MsgBox("Cfop informado inválido!", MsgBoxStyle.Critical, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If

            ' The guard depends on the last row loaded from the grid. After NovoForm or a reload
            ' the label is empty, so a code typed by hand is not stopped here.
            If lblStatus.Text = "Automático" Then
                MsgBox("Não é permitido a alteração dos dados Automáticos,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If

            Cfop.Saida = optSaida.Checked
            Cfop.Cfop = txtCfop.Text
            ' The description is stripped of accents and of leading and trailing spaces before it
            ' is saved.
            Cfop.Descricao = RTrim(LTrim(RemoveAcentos(txtDescricao.Text)))
            If Cfop.GravaCfop Then
                ' Reloading also clears the three fields; the lines that follow clear them again.
                CarregaListaGrid()
                txtCfop.Text = ""
                txtDescricao.Text = ""
                lblStatus.Text = ""
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                txtCfop.Select()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the code in the fields. It repeats the save checks, then requires that the code is
    ''' registered and not in use, and finally asks for confirmation.
    ''' </summary>
    Private Sub ExcluirCfop()
        Try

            If Not IsNumeric(txtCfop.Text) Then
                MsgBox("Necessário informar o cfop,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If
            If Len(txtCfop.Text) <> 4 Then
                MsgBox("Cfop informado inválido!", MsgBoxStyle.Critical, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If
            If lblStatus.Text = "Automático" Then
                MsgBox("Não é permitido a exclusão dos dados Automáticos,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If
            If Not Cfop.ConsultaCfop(txtCfop.Text) Then
                MsgBox("Cfop não esta cadastrado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCfop.Focus()
                Exit Sub
            End If
            ' The store id from Idloja and the code are set on the shared instance before the
            ' usage check, which runs on that instance.
            Cfop.IdLojaCadastro = Idloja
            Cfop.Cfop = txtCfop.Text
            ' A code still in use cannot be deleted, and the operation stops without a
            ' confirmation prompt.
            If Cfop.VerificaProdutoUsoCfop Then
                MsgBox("Não é possível excluir este cfop o mesmo esta em uso,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' DefaultButton2 makes "No" the default answer, so pressing Enter does not confirm the
            ' deletion.
            If MsgBox("Você confirma a exclusão deste cfop?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                If Cfop.ExcluirCfop Then
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                    txtCfop.Text = ""
                    txtDescricao.Text = ""
                    lblStatus.Text = ""
                    CarregaListaGrid()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Prints the current grid only when it has rows, with bold footers on a white background.
    ''' </summary>
    Private Sub imprmirCfop()
        Try
            If grdViewCfop.RowCount > 0 Then
                grdViewCfop.OptionsPrint.ExpandAllGroups = True
                grdViewCfop.OptionsPrint.PrintDetails = True
                grdViewCfop.OptionsPrint.UsePrintStyles = True
                grdViewCfop.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewCfop.AppearancePrint.GroupFooter.Font = New Font(grdViewCfop.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                grdViewCfop.AppearancePrint.FooterPanel.Font = New Font(grdViewCfop.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewCfop.AppearancePrint.FooterPanel.BackColor = Color.White
                ' The description column is hidden only while the report is built, then shown
                ' again.
                grdViewCfop.Columns("Descrição").Visible = False
                ' The report title names the selected direction, for example "Cfop: Saída".
                FormataImpressaoRelatorio(grdControlCfop, "Cfop: " & IIf(optSaida.Checked = True, "Saída", "Entrada"), "Data Impressão:" & Date.Now, False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
                grdViewCfop.Columns("Descrição").Visible = True
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the form, asking for confirmation first when either field still holds text.
    ''' </summary>
    Private Sub VoltarTela()
        Try
            ' And binds tighter than Or, so the whole condition comes down to either field being
            ' non-empty.
            If txtCfop.Text <> "" Or txtDescricao.Text <> "" Or txtCfop.Text <> "" And txtDescricao.Text <> "" Then
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    Me.Close()
                Else
                    Exit Sub
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region

#Region "Eventos"
    Private Sub frm_cfop_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Each typed character is converted to upper case and then passed through RemoveAcentos.
        ' Convert.ToChar needs the returned string to contain exactly one character.
        e.KeyChar = Char.ToUpper(e.KeyChar)
        e.KeyChar = Convert.ToChar(RemoveAcentos(Convert.ToString(e.KeyChar)))
    End Sub
    Private Sub frm_cfop_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The order matters: fields are reset first, columns are created next, and the data is
        ' bound last.
        NovoForm()
        CriaColunasGrid()
        CarregaListaGrid()
    End Sub
    Private Sub grdControlCfop_Click(sender As Object, e As System.EventArgs) Handles grdControlCfop.Click
        CarregaCamposGridSelecionada()
    End Sub
    ''' <summary>
    ''' Both options share this handler, so any change of direction reloads the grid and clears the
    ''' fields.
    ''' </summary>
    Private Sub optSaida_CheckedChanged(sender As Object, e As System.EventArgs) Handles optEntrada.CheckedChanged, optSaida.CheckedChanged
        CarregaListaGrid()
    End Sub

    Private Sub btnNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    Private Sub btnGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravarCfop()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirCfop()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltarTela()
    End Sub

    Private Sub txtCfop_EditValueChanged(sender As Object, e As System.EventArgs) Handles txtCfop.EditValueChanged
        ' This complements the SomenteNumeros key filter and catches non-numeric text that arrives
        ' without a key press, such as pasted text.
        If Not IsNumeric(txtCfop.Text) Then
            txtCfop.Text = ""
        End If
    End Sub

    Private Sub txtCfop_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCfop.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub btnGravarCampo_Click(sender As System.Object, e As System.EventArgs) Handles btnGravarCampo.Click
        GravarCfop()
    End Sub
    Private Sub txtDescricao_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDescricao.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravarCfop()
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the code field or on either option moves focus to the next control.
    ''' </summary>
    Private Sub optSaida_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCfop.KeyDown, optEntrada.KeyDown, optSaida.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts: F3 starts a new entry, F5 saves, F8 deletes and Esc closes the form.
    ''' </summary>
    Private Sub frm_cfop_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F3 Then NovoForm()
        If e.KeyCode = Keys.F5 Then GravarCfop()
        If e.KeyCode = Keys.F8 Then ExcluirCfop()
        If e.KeyCode = Keys.Escape Then VoltarTela()
    End Sub


    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        imprmirCfop()
    End Sub

    Private Sub frm_cfop_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' The row is copied on key release, after the grid has already moved its focus to the new
        ' row.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaCamposGridSelecionada()
        End If
    End Sub
#End Region

End Class
