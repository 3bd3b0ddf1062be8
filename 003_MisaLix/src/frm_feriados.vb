''' <summary>
''' A Windows form that keeps a list of holidays, each stored as a day, a month name and a
''' description, through one shared cls_feriados object. On load it builds the grid columns, fills
''' the grid and the month combo, and resets the month. Clicking or arrowing through the grid copies
''' the focused row into the edit fields, which Gravar and Excluir then use. After writing through
''' the shared object, both reload the grid and clear the fields with Novo. Toolbar buttons and the
''' F3, F5, F8 and Escape keys call the same private methods, and most methods send unexpected
''' errors to GravaErroGeral instead of letting them propagate.
''' </summary>
Public Class frm_feriados

    ''' <summary>
    ''' The single object every action works through; its fields are set just before each call, and
    ''' Excluir sets only id, so the other fields keep whatever the last save put there.
    ''' </summary>
    Dim CadastroFeriados As New cls_feriados

    Private Sub Novo()
        Try
            ' An empty id makes the next Gravar treat the entry as a new holiday, because Gravar
            ' branches on whether this field is empty.
            txtIdFeriado.Text = ""
            txtDia.Text = ""
            cboMes.SelectedIndex = 0
            txtDescricaoFeriado.Text = ""
            txtDia.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub Gravar()
        Try
            ' Checks run in order (numeric day, positive day, description, day limit per month),
            ' and each failure focuses the offending field and stops before anything is saved; an
            ' empty day fails IsNumeric.
            If IsNumeric(txtDia.Text) = False Then
                MsgBox("Informe um dia válido.", MsgBoxStyle.Critical, "Gw")
                txtDia.Focus()
                Exit Sub
            Else
                ' The text is compared as a number through implicit conversion, so "0" or "00" is
                ' rejected here.
                If txtDia.Text <= 0 Then
                    MsgBox("Informe um dia válido.", MsgBoxStyle.Critical, "Gw")
                    txtDia.Focus()
                    Exit Sub
                End If
            End If

            ' The normalized description is written back to the textbox, so the user sees the
            ' stored form; for example " natal " becomes "NATAL".
            txtDescricaoFeriado.Text = Trim(RemoveAcentos((UCase(txtDescricaoFeriado.Text))))

            If Trim(txtDescricaoFeriado.Text) = "" Then
                MsgBox("Informe a descrição do feriado.", MsgBoxStyle.Critical, "Gw")
                txtDescricaoFeriado.Focus()
                Exit Sub
            End If

            ' Month limits are matched by the combo's display text, so these names must match the
            ' combo items exactly; a text found in none of the lists gets no upper-bound check.
            ' For example, day 31 with "Abril" is rejected, while 31 with "Março" passes.
            If cboMes.Text = "Abril" Or cboMes.Text = "Junho" Or cboMes.Text = "Setembro" Or cboMes.Text = "Novembro" Then
                If txtDia.Text > 30 Then
                    MsgBox("Dia do mês inválido.", MsgBoxStyle.Critical, "Gw")
                    txtDia.Focus()
                    Exit Sub
                End If
            End If

            If cboMes.Text = "Dezembro" Or cboMes.Text = "Janeiro" Or cboMes.Text = "Março" Or cboMes.Text = "Maio" Or _
               cboMes.Text = "Julho" Or cboMes.Text = "Agosto" Or cboMes.Text = "Outubro" Then

                If txtDia.Text > 31 Then
                    MsgBox("Dia do mês inválido.", MsgBoxStyle.Critical, "Gw")
                    txtDia.Focus()
                    Exit Sub
                End If
            End If

            ' February is capped at 28, so day 29 is rejected for every year.
            If cboMes.Text = "Fevereiro" Then
                If txtDia.Text > 28 Then
                    MsgBox("Dia do mês inválido.", MsgBoxStyle.Critical, "Gw")
                    txtDia.Focus()
                    Exit Sub
                End If
            End If

            CadastroFeriados.id = txtIdFeriado.Text
            CadastroFeriados.dia = txtDia.Text
            CadastroFeriados.mes = cboMes.Text
            CadastroFeriados.descricao = Trim(RemoveAcentos(txtDescricaoFeriado.Text))

            ' The catch below recognises a duplicate day and month only by this exact message
            ' text, so the text raised here and the one compared there must stay identical.
            CadastroFeriados.VerificaExisteFeriado()

            ' A non-empty id means a row loaded from the grid is being edited, so the change needs
            ' a confirmation that defaults to No; new entries are saved without asking.
            If txtIdFeriado.Text <> "" Then
                If MsgBox("Deseja realmente alterar esse feriado ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = vbNo Then
                    Exit Sub
                Else
                    CadastroFeriados.Gravar()
                End If
            Else
                CadastroFeriados.Gravar()
            End If


            ' Reached only after a save; answering No above exits before the grid is reloaded or
            ' the fields are cleared.
            MsgBox("Operação realizada com sucesso.", MsgBoxStyle.Information, "Gw")

            CarregaListaFeriados()
            Novo()
        Catch ex As Exception

            ' The duplicate case is shown to the user as a plain message, and every other
            ' exception is logged through GravaErroGeral.
            If ex.Message = "Já Existe um feriado cadastrado com essa data e esse mês. Operação cancelada." Then
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Else
                GravaErroGeral(Err.Number, Err.Description)
            End If
        End Try
    End Sub

    Private Sub Excluir()
        Try
            ' The id is filled only by choosing a grid row, so after Novo clears it, deletion is
            ' refused.
            If IsNumeric(txtIdFeriado.Text) = False Then
                MsgBox("Necessario informar um feriado para poder excluir.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' The confirmation names the description shown in the form and defaults to No; the
            ' grid is reloaded and the fields cleared only on Yes.
            If MsgBox("Deseja realmente excluir o feriado : " & txtDescricaoFeriado.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = vbYes Then
                CadastroFeriados.id = txtIdFeriado.Text
                CadastroFeriados.Excluir()

                CarregaListaFeriados()
                Novo()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub Imprimir()
        Try
            ' With an empty grid nothing is printed and no message is shown; otherwise the footers
            ' print bold on white, with a title and the current timestamp.
            If grdViewListaFeriados.RowCount > 0 Then
                grdViewListaFeriados.OptionsPrint.ExpandAllGroups = True
                grdViewListaFeriados.OptionsPrint.PrintDetails = True
                grdViewListaFeriados.OptionsPrint.UsePrintStyles = True

                grdViewListaFeriados.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewListaFeriados.AppearancePrint.GroupFooter.Font = New Font(grdViewListaFeriados.AppearancePrint.GroupFooter.Font, FontStyle.Bold)

                grdViewListaFeriados.AppearancePrint.FooterPanel.Font = New Font(grdViewListaFeriados.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewListaFeriados.AppearancePrint.FooterPanel.BackColor = Color.White

                FormataImpressaoRelatorio(grdControlListaFeriados, "Feriados", "Data Impressão:" & Date.Now)
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub Voltar()
        Try
            ' The close confirmation appears whenever the day is numeric or the description is not
            ' empty; a blank form closes at once.
            If IsNumeric(txtDia.Text) = True Or txtDescricaoFeriado.Text <> "" Or (IsNumeric(txtDia.Text) = True And txtDescricaoFeriado.Text <> "") Then
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = vbYes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub CarregaListaFeriados()
        Try
            ' The binding is cleared before the fresh list is assigned, and then columns are
            ' fitted to content. Turning ColumnAutoWidth off keeps those fitted widths instead of
            ' stretching them to the grid width.
            grdControlListaFeriados.DataSource = Nothing
            grdControlListaFeriados.DataSource = CadastroFeriados.CarregaListaFeriados()

            grdViewListaFeriados.BestFitColumns()
            grdViewListaFeriados.OptionsView.RowAutoHeight = True
            grdViewListaFeriados.OptionsView.ColumnAutoWidth = False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub CarregaCombo()
        Try
            CadastroFeriados.CarregaCombos(cboMes)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the focused row by the column names Id, Dia, Mês and Descrição, which must match the
    ''' data returned by CarregaListaFeriados. A null row, such as when nothing is focused, leaves
    ''' the fields unchanged.
    ''' </summary>
    Public Sub CarregaInformacoesFeriado()
        Try
            If grdViewListaFeriados.RowCount > 0 Then
                Dim linhaSelecionada As DataRow

                linhaSelecionada = grdViewListaFeriados.GetFocusedDataRow()
                If IsNothing(linhaSelecionada) = False Then
                    txtIdFeriado.Text = linhaSelecionada("Id")

                    txtDia.Text = linhaSelecionada("Dia")
                    ' Setting the combo text selects the month whose name matches the stored
                    ' value.
                    cboMes.Text = linhaSelecionada("Mês")
                    txtDescricaoFeriado.Text = linhaSelecionada("Descrição")
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub frm_feriados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' Columns are cleared and rebuilt in display order before data is bound, so the grid
            ' shows only these six columns.
            grdViewListaFeriados.Columns.Clear()

            CriaColunaGridGeral(grdViewListaFeriados, grdControlListaFeriados, True, "Id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, False, False, True)
            CriaColunaGridGeral(grdViewListaFeriados, grdControlListaFeriados, False, "Descrição", DevExpress.Utils.FormatType.None)
            CriaColunaGridGeral(grdViewListaFeriados, grdControlListaFeriados, False, "Dia", DevExpress.Utils.FormatType.Numeric)
            CriaColunaGridGeral(grdViewListaFeriados, grdControlListaFeriados, False, "Mês", DevExpress.Utils.FormatType.None)
            CriaColunaGridGeral(grdViewListaFeriados, grdControlListaFeriados, False, "Data Atualização")
            CriaColunaGridGeral(grdViewListaFeriados, grdControlListaFeriados, False, "Operador", DevExpress.Utils.FormatType.None)

            grdViewListaFeriados.OptionsView.ShowGroupPanel = False

            CarregaListaFeriados()
            CarregaCombo()

            txtDia.Select()
            ' Runs after CarregaCombo because index 0 needs the combo already filled with months.
            cboMes.SelectedIndex = 0

            lblEmpresa.Caption = NomeFantasia
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub frm_feriados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Each key is tested on its own, so each shortcut works no matter which control inside
            ' the form has focus only if the form receives the key first.
            If e.KeyCode = Keys.F3 Then
                Novo()
            End If
            If e.KeyCode = Keys.F5 Then
                Gravar()
            End If
            If e.KeyCode = Keys.F8 Then
                Excluir()
            End If
            If e.KeyCode = Keys.Escape Then
                Voltar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub btnNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar()
    End Sub

    Private Sub btnExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub btnImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub

    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub txtDia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDia.KeyPress
        Try
            ' The typed character is replaced by whatever SomenteNumeros returns for this event.
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' The add button saves in the same way as the toolbar save button.
    ''' </summary>
    Private Sub btnAdicionaFeriado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionaFeriado.Click
        Gravar()
    End Sub

    Private Sub grdControlListaFeriados_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlListaFeriados.Click
        CarregaInformacoesFeriado()
    End Sub

    Private Sub grdControlListaFeriados_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlListaFeriados.KeyUp
        Try
            ' Handled on KeyUp, so the grid has already moved focus to the new row when it is
            ' read.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaInformacoesFeriado()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub grdControlListaFeriados_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdControlListaFeriados.KeyDown
        Try
            ' Delete in the grid removes the holiday whose id is in the edit fields, which hold
            ' the last row loaded by click or arrow keys.
            If e.KeyCode = Keys.Delete Then
                Excluir()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub

    Private Sub txtDescricaoFeriado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescricaoFeriado.KeyDown
        ' Enter in the description saves; Gravar catches its own errors, so no handler is needed
        ' here.
        If e.KeyCode = Keys.Enter Then
            Gravar()
        End If
    End Sub
End Class
