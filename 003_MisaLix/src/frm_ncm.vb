' Maintains the table of NCM tax rates (federal national, federal imported, state and municipal
' percentages plus a description) through a form with edit boxes above a DevExpress grid. The Load
' handler clears the editor and builds the grid columns, then a one-shot timer fills the grid from
' cls_Ncm. Picking a row by click or arrow key copies it into the edit boxes, including the
' "manual" column into lblStatus. Saving, deleting and clearing go through GravarNcm, ExcluirNcm
' and NovoForm, reachable from buttons and function keys. Each successful save or delete reloads
' the grid and then clears the editor.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports System.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.ComponentModel
Imports DevExpress.Charts
Imports DevExpress.XtraRichEdit
Public Class frm_ncm
    ''' <summary>
    ''' Single data object reused for every save, delete, usage check and list load; its properties
    ''' are overwritten before each call rather than recreated.
    ''' </summary>
    Private Ncm As New cls_Ncm
    Private utilitarios As New cls_utilitarios
    ''' <summary>
    ''' Validates the edit boxes, copies them into Ncm and saves. Blank or non-numeric rates are
    ''' rewritten as "0" in the boxes themselves, and this stays even when the save is later
    ''' refused.
    ''' </summary>
    Private Sub GravarNcm()
        Try
            If Not IsNumeric(txtNcm.Text) Then
                MsgBox("Necessário informar o ncm,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNcm.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtFederalNacional.Text) Then
                txtFederalNacional.Text = "0"
            End If
            If Not IsNumeric(txtFederalImportado.Text) Then
                txtFederalImportado.Text = "0"
            End If
            If Not IsNumeric(txtEstadual.Text) Then
                txtEstadual.Text = "0"
            End If
            If Not IsNumeric(txtMunicipal.Text) Then
                txtMunicipal.Text = "0"
            End If
            ' Must run after the "0" defaults above, or CDbl would throw on blank text. Example:
            ' national 0, imported "", state 0, municipal "" all become 0 and the save is refused;
            ' a single rate such as state 4.5 is enough to pass.
            If CDbl(txtFederalImportado.Text) <= 0 And CDbl(txtFederalNacional.Text) <= 0 And CDbl(txtEstadual.Text) <= 0 And CDbl(txtMunicipal.Text) <= 0 Then
                MsgBox("Necessário informar pelo menos 1 aliquota de imposto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtFederalNacional.Focus()
                Exit Sub
            End If
            ' lblStatus holds the row's "manual" column as loaded by CarregaDadosFormGrid; rows
            ' marked "Automatico" cannot be saved from here. NovoForm blanks the label, so a
            ' cleared form is never blocked.
            If lblStatus.Text = "Automatico" Then
                MsgBox("Não é possível alterar dados automaticos,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNcm.Focus()
                Exit Sub
            End If
            Ncm.Ncm() = txtNcm.Text
            Ncm.FederalNacional() = txtFederalNacional.Text
            Ncm.FederalImportado() = txtFederalImportado.Text
            Ncm.Estadual() = txtEstadual.Text
            Ncm.Municipal() = txtMunicipal.Text
            ' Description is stored with accents removed and outer spaces trimmed.
            Ncm.Descricao() = RTrim(LTrim(RemoveAcentos(txtDescricao.Text)))
            ' On a False result nothing is reloaded or cleared, so the edited values stay on
            ' screen.
            If Ncm.GravarNcm Then
                CarregaListaNcm()
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                NovoForm()
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the NCM typed or loaded in txtNcm after three gates: numeric, greater than zero ("0"
    ''' is refused), and not in use for the current store.
    ''' </summary>
    Private Sub ExcluirNcm()
        Try
            If Not IsNumeric(txtNcm.Text) Then
                MsgBox("Necessário selecionar o código ncm,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNcm.Focus()
                Exit Sub
            ElseIf CDbl(txtNcm.Text) <= 0 Then
                MsgBox("Necessário selecionar o código ncm,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNcm.Focus()
                Exit Sub
            End If
            ' The usage check is scoped by the global Idloja, so it is set before VerificaUsoNcm
            ' runs.
            Ncm.IdLojaCadastro = Idloja
            Ncm.Ncm() = Me.txtNcm.Text
            If Ncm.VerificaUsoNcm Then
                MsgBox("Este código ncm esta em uso,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNcm.Focus()
                Exit Sub
            ElseIf MsgBoxResult.Yes = MsgBox("Você confirma a exclusão deste código ncm?", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Gw") Then
                Try
                    If Ncm.ExcluirNcm Then
                        CarregaListaNcm()
                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                        NovoForm()
                    End If
                Catch ex As Exception
                    ' Failures of the delete itself are shown to the user with the exception text
                    ' instead of going to GravaErroGeral like the outer handler.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                End Try
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the editor to a blank record and puts the cursor back on the NCM box; also run after
    ''' each successful save or delete.
    ''' </summary>
    Private Sub NovoForm()
        Try
            Me.txtNcm.Text = ""
            Me.txtFederalImportado.Text = ""
            Me.txtFederalNacional.Text = ""
            Me.txtEstadual.Text = ""
            Me.txtMunicipal.Text = ""
            Me.txtDescricao.Text = ""
            Me.lblStatus.Text = ""
            txtNcm.Select()
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Defines the grid columns by field name; each caption is the text after the
    ''' GroupFooterShowMode argument. The four rate columns use the "{0:n2}" display format, so they
    ''' show two decimals.
    ''' </summary>
    Private Sub CriaGridColunas()
        Try
            CriaColunaGridGeral(grdViewNcm, grdControlNcm, True, "ncm", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Ncm", DevExpress.Data.SummaryItemType.Sum, False)
            ' "manual" is shown under the caption "Inserção"; its value is what GravarNcm compares
            ' against "Automatico".
            CriaColunaGridGeral(grdViewNcm, grdControlNcm, False, "manual", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Inserção", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNcm, grdControlNcm, False, "federal_nacional", FormatType.Numeric, False, True, "{0:n2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Federal Nacional", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNcm, grdControlNcm, False, "federal_importado", FormatType.Numeric, False, True, "{0:n2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Federal Importado", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNcm, grdControlNcm, False, "estadual", FormatType.Numeric, False, True, "{0:n2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estadual", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNcm, grdControlNcm, False, "municipal", FormatType.Numeric, False, True, "{0:n2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Municipal", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNcm, grdControlNcm, False, "descricao", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNcm, grdControlNcm, False, "nome_operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operador", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewNcm, grdControlNcm, False, "datahora", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False)
            grdViewNcm.BestFitColumns()
            lblEmpresa.Caption = NomeFantasia
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the whole list from cls_Ncm. The form is disabled and a progress bar shown while the
    ''' query runs, and the title then reports the grid's row count, e.g. 250 rows gives "Ncm total
    ''' 250".
    ''' </summary>
    Private Sub CarregaListaNcm()
        Try
            Me.Enabled = False
            utilitarios.BarraProgressoInicializa(Me)
            grdControlNcm.DataSource = Ncm.CarregaListaGrid(utilitarios)
            grdViewNcm.BestFitColumns()
            utilitarios.BarraProgressoFecha()
            Me.Text = "Ncm total " & grdViewNcm.RowCount
            Me.Enabled = True
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the focused grid row into the edit boxes. GetFocusedDataRow returns Nothing when no
    ''' data row has focus, hence the guard. Database nulls turn into empty strings through
    ''' ToString, which the save path later treats as 0.
    ''' </summary>
    Private Sub CarregaDadosFormGrid()
        Try
            If grdViewNcm.RowCount > 0 Then
                Dim dwRow As DataRow = grdViewNcm.GetFocusedDataRow()
                If Not IsNothing(dwRow) Then
                    txtNcm.Text = dwRow.Item("ncm").ToString
                    lblStatus.Text = dwRow.Item("manual").ToString
                    txtFederalNacional.Text = dwRow.Item("federal_nacional").ToString
                    txtFederalImportado.Text = dwRow.Item("federal_importado").ToString
                    txtEstadual.Text = dwRow.Item("estadual").ToString
                    txtMunicipal.Text = dwRow.Item("municipal").ToString
                    txtDescricao.Text = dwRow.Item("descricao").ToString
                End If
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Prints the grid with groups expanded and white, bold footers. The description column is
    ''' hidden only for the printout and shown again afterwards.
    ''' </summary>
    Private Sub ImprimirNcm()
        Try
            If grdViewNcm.RowCount > 0 Then
                grdViewNcm.OptionsPrint.ExpandAllGroups = True
                grdViewNcm.OptionsPrint.PrintDetails = True
                grdViewNcm.OptionsPrint.UsePrintStyles = True
                grdViewNcm.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
                grdViewNcm.AppearancePrint.GroupFooter.Font = New Font(grdViewNcm.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
                grdViewNcm.AppearancePrint.FooterPanel.Font = New Font(grdViewNcm.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
                grdViewNcm.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
                grdViewNcm.Columns("descricao").Visible = False
                ' The numeric arguments are passed to the shared report formatter as they stand;
                ' the title line carries the current date and time.
                FormataImpressaoRelatorio(grdControlNcm, "Ncm", "Data Impressão:" & Date.Now, True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
                grdViewNcm.Columns("descricao").Visible = True
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the form, asking first when data may be on screen. And binds tighter than Or, so in
    ''' effect the prompt appears when any one of the five boxes holds a number; with all of them
    ''' blank or non-numeric the form closes at once.
    ''' </summary>
    Private Sub VoltarTela()
        Try
            If IsNumeric(txtNcm.Text) Or IsNumeric(txtFederalNacional.Text) Or IsNumeric(txtFederalImportado.Text) Or IsNumeric(txtEstadual.Text) Or IsNumeric(txtMunicipal.Text) Or IsNumeric(txtNcm.Text) And IsNumeric(txtFederalNacional.Text) And IsNumeric(txtFederalImportado.Text) And IsNumeric(txtEstadual.Text) And IsNumeric(txtMunicipal.Text) Then
                If MsgBox("Deseja realmente fechar esse formulário ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Form-wide shortcuts: Enter moves to the next control, Esc closes, F3 clears, F5 saves, F8
    ''' deletes. Each branch exits so that only one action runs per key.
    ''' </summary>
    Private Sub frm_ncm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            VoltarTela()
            Exit Sub
        End If
        If e.KeyCode = Keys.F3 Then
            NovoForm()
            Exit Sub
        End If
        If e.KeyCode = Keys.F5 Then
            GravarNcm()
            Exit Sub
        End If
        If e.KeyCode = Keys.F8 Then
            ExcluirNcm()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The grid is filled from the timer rather than here, so the form can appear before the list
    ''' query runs.
    ''' </summary>
    Private Sub frm_ncm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NovoForm()
        CriaGridColunas()
        tmrCarrega.Enabled = True
    End Sub
    ''' <summary>
    ''' Shared by all four rate boxes: whenever any of them changes, every rate box holding
    ''' non-numeric text is emptied, not only the box that raised the event.
    ''' </summary>
    Private Sub txtFederalNacional_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFederalNacional.EditValueChanged, txtFederalImportado.EditValueChanged, txtEstadual.EditValueChanged, txtMunicipal.EditValueChanged
        If Not IsNumeric(txtFederalImportado.Text) Then
            txtFederalImportado.Text = ""
        End If
        If Not IsNumeric(txtFederalNacional.Text) Then
            txtFederalNacional.Text = ""
        End If
        If Not IsNumeric(txtEstadual.Text) Then
            txtEstadual.Text = ""
        End If
        If Not IsNumeric(txtMunicipal.Text) Then
            txtMunicipal.Text = ""
        End If
    End Sub
    Private Sub txtEstadual_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEstadual.KeyPress
        ' The character returned by the helper replaces the typed one, so the helper decides what
        ' reaches the box; the same pattern is used for the other rate boxes.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtEstadual.Text)
    End Sub
    Private Sub txtNcm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNcm.KeyPress
        ' NCM input goes through SomenteNumeros instead of the monetary helper used for the rates.
        e.KeyChar = SomenteNumeros(e)
    End Sub
    Private Sub txtFederalNacional_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFederalNacional.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtFederalNacional.Text)
    End Sub
    Private Sub txtFederalImportado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFederalImportado.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtFederalImportado.Text)
    End Sub
    Private Sub txtMunicipal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMunicipal.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtMunicipal.Text)
    End Sub
    Private Sub btnMontagemGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMontagemGravar.Click
        GravarNcm()
    End Sub
    ''' <summary>
    ''' Enter in the description, the last field, saves immediately.
    ''' </summary>
    Private Sub txtDescricao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescricao.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravarNcm()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Selecting a row with the mouse loads it into the editor; arrow-key navigation is handled in
    ''' frm_ncm_KeyUp.
    ''' </summary>
    Private Sub grdControlNcm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdControlNcm.Click
        CarregaDadosFormGrid()
    End Sub
    Private Sub btnNovoForm_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovoForm.ItemClick
        NovoForm()
    End Sub
    Private Sub btnGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        GravarNcm()
    End Sub
    Private Sub btnExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluirNcm()
    End Sub
    Private Sub btnImprimir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        ImprimirNcm()
    End Sub
    Private Sub btnVoltar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltarTela()
    End Sub
    ''' <summary>
    ''' KeyUp is used so the grid has already moved its focus when the new row is read.
    ''' </summary>
    Private Sub frm_ncm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaDadosFormGrid()
        End If
    End Sub
    ''' <summary>
    ''' The timer turns itself off before loading, so the list is fetched only once per form
    ''' opening.
    ''' </summary>
    Private Sub tmrCarrega_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCarrega.Tick
        tmrCarrega.Enabled = False
        CarregaListaNcm()
    End Sub
End Class
