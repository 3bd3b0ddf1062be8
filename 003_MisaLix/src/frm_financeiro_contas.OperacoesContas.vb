' Handles the actions of the accounts screen on accounts chosen in the grid, where a row counts as
' chosen when its "Check" cell reads "1" and the row's id is taken from "Nº Ctrl". Deleting,
' settling, scheduling and editing each validate the form or the chosen rows, then either delete
' the rows through a fresh cls_financeiro_contas held in the shared Financeiro field or open a
' modal dialog. After that they reload the screen through AlteraMesCalendario and NovaConta.
' Calendar, key and edit events route into the same routines. Errors caught in inner blocks are
' shown in a message box, and errors caught in outer blocks are passed to
' MdErroGeral.GravaErroGeral.
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Works in two passes over the grid. The first pass counts the checked rows and stops the
    ''' whole operation if any of them is already compensated, before anything is deleted. The
    ''' second pass runs only after the user confirms and gives a reason, and it deletes each
    ''' checked row in turn. If ExcluirContas fails partway, rows handled earlier in that pass stay
    ''' deleted and the screen is not reloaded, because Exit Sub skips the refresh.
    ''' </summary>
    Sub ExcluirConta()

        Try

            If grdViewContas.RowCount <= 0 Then

                MsgBox("Não existe nenhuma conta na lista,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            Dim Contador As Integer = 0

            ' A new instance is created for each operation so no account id or reason from an
            ' earlier action is carried into this one.
            Financeiro = Nothing
            Financeiro = New cls_financeiro_contas
            Financeiro.DadosGerais.IdLojaCadastro = idLoja

            Try

                ' Moving focus out of the grid before the scan lets a cell edit that is still open
                ' end before the Check values are read.
                txtPlano1.Focus()

                For R = 0 To grdViewContas.RowCount - 1


                    ' If a Check cell is Nothing, ToString throws, and the inner Catch shows the
                    ' message and cancels.
                    If grdViewContas.GetRowCellValue(R, "Check").ToString = "1" Then

                        Contador += 1
                        ' IdConta is overwritten for each checked row, so
                        ' VerificarContasCompensadas always tests the row currently being visited.
                        Financeiro.DadosGerais.IdConta = grdViewContas.GetRowCellValue(R, "Nº Ctrl").ToString

                        '       Se encontrar alguma conta baixada,aborta operação 
                        If Financeiro.VerificarContasCompensadas Then

                            MsgBox("Existe conta(s) já compensada(s),operação cancelada!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End If

                    End If

                Next

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub

            End Try

            '   Verify if exist any account selected
            If Contador = 0 Then

                MsgBox("Necessário selecionar a(s) conta(s) para exclusão,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub

            End If

            '   If selected accoutn,then delete accounts 

            If MsgBox("Você deseja realmente excluir esta conta?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then

                ' InputBox returns an empty string when the user cancels, so cancelling is
                ' rejected by the blank-reason check below just like an empty answer.
                Financeiro.DadosGerais.MotivoExclusao = InputBox("Informe o motivo da exclusão!", "Exclusão de Conta")

                If Trim(Financeiro.DadosGerais.MotivoExclusao) = "" Then

                    MsgBox("Motivo inválido!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub

                End If

                Financeiro.DadosGerais.IdLojaCadastro = idLoja

                ' The loop below replaces this value with the id of every checked row before each
                ' ExcluirContas call.
                Financeiro.DadosGerais.IdConta = lblNumeroControle.Text

                Try

                    txtPlano1.Focus()

                    For R = 0 To grdViewContas.RowCount - 1

                        If grdViewContas.GetRowCellValue(R, "Check").ToString = "1" Then

                            Financeiro.DadosGerais.IdConta = grdViewContas.GetRowCellValue(R, "Nº Ctrl").ToString

                            If Not Financeiro.ExcluirContas Then

                                MsgBox("Ocorreu um erro na exclusão desta conta,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Exit Sub

                            End If

                        End If

                    Next

                Catch ex As Exception

                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub

                End Try

                ' The calendar is refreshed first, then the grid is reloaded for the date in
                ' dtpVencimento, and NovaConta clears the entry fields last.
                AlteraMesCalendario()

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                '   Recarrega tela novamente
                CarregaInformacoesContaGrid(dtpVencimento.EditValue)
                NovaConta()

            End If


        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same checks as ExcluirConta: the grid must not be empty, no checked row may be
    ''' compensated, and at least one row must be checked. The settlement itself happens in the
    ''' modal frm_financeiro_contas_baixa dialog. Unlike deletion, the calendar is not refreshed
    ''' afterwards, and only NovaConta runs.
    ''' </summary>
    Sub BaixarConta()

        Try

            If grdViewContas.RowCount <= 0 Then

                MsgBox("Nenhuma conta na lista,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            Dim Contador As Integer = 0

            Financeiro = Nothing
            Financeiro = New cls_financeiro_contas
            Financeiro.DadosGerais.IdLojaCadastro = idLoja

            Try

                txtCriterioProcura.Focus()

                For R = 0 To grdViewContas.RowCount - 1


                    If grdViewContas.GetRowCellValue(R, "Check").ToString = "1" Then

                        Contador += 1
                        Financeiro.DadosGerais.IdConta = grdViewContas.GetRowCellValue(R, "Nº Ctrl").ToString

                        '       Se encontrar alguma conta baixada,aborta operação 
                        If Financeiro.VerificarContasCompensadas Then

                            MsgBox("Existe conta já compensada na lista,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                            Exit Sub

                        End If

                    End If

                Next

                If Contador <= 0 Then

                    MsgBox("Nenhuma conta selecionada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub

                End If

                '   Efetua a baixa dos contas selecionadas
                frm_financeiro_contas_baixa.ShowDialog()

                '   Recarrega tela novamente
                NovaConta()

            Catch ex As Exception

                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub

            End Try


        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Validates the account currently loaded in the form before opening the scheduling dialog. The
    ''' control number must be numeric, both plan fields must be filled, the net value must be
    ''' numeric and above zero, and both dates must be valid. Each failure moves focus to the field
    ''' that needs correcting.
    ''' </summary>
    Sub ContaProgramada()
        Try

            '   Pegando os valores dos campos de valor lançamento 
            If Not IsNumeric(lblNumeroControle.Text) Then

                MsgBox("Necessário selecionar a conta,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub

            End If

            If txtPlano1.Text = "" Or lblPlano2.Text = "" Then

                MsgBox("Necessário selecionar o plano de conta,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtPlano1.Focus()
                Exit Sub

            End If

            ' An empty or non-numeric bank code becomes "0". Assigning Text raises
            ' txtCodigoBanco_EditValueChanged, so ConsultaBancoCadastrado runs for code 0.
            If Not IsNumeric(txtCodigoBanco.Text) Then
                txtCodigoBanco.Text = "0"
            End If

            '   Pegando valor do lançamento e verificando se é maior que zero
            If Not IsNumeric(lblValorLiquido.Text) Then

                MsgBox("Valor da conta inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtValorBruto.Focus()

                Exit Sub

            End If

            ' The IsNumeric test above must stay first so that CDbl never receives text. For
            ' example, "0,00" passes IsNumeric, CDbl gives 0, and the account is rejected here.
            If CDbl(lblValorLiquido.Text) <= 0 Then

                MsgBox("Valor da conta inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtValorBruto.Focus()

                Exit Sub

            End If

            '   Verificando se é data
            If Not IsDate(dtpEmissao.EditValue) Then

                MsgBox("Data de emissão inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                dtpEmissao.Focus()

                Exit Sub

            End If

            '   Verificando se é data
            If Not IsDate(dtpVencimento.EditValue) Then

                MsgBox("Data de vencimento inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                dtpVencimento.Focus()

                Exit Sub

            End If

            frm_financeiro_contas_programadas.ShowDialog()

            '   Recarrega tela novamente
            NovaConta()


            AlteraMesCalendario()

        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Escape in the form's KeyDown handler also ends up here.
    ''' </summary>
    Sub Voltar()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the grid layout to an XML file, hides the columns that are not wanted on paper,
    ''' applies print styles and prints through FormataImpressaoRelatorio. It then shows the columns
    ''' again and restores the layout. The report title shows "Créditos" or "Débitos" according to
    ''' the credit radio button.
    ''' </summary>
    Sub ImprimirListagem()

        '   Salva o Layout da grid
        Try

            If grdViewContas.RowCount > 0 Then

                ' Uses the grid's row font name at 8 points bold for the group footer and footer
                ' panel in print.
                Dim fonteImpressa As Font = New Font(grdViewContas.Appearance.Row.Font.Name, 8, FontStyle.Bold)

                ' The file name joins the user code and the cash register number with no folder,
                ' so it resolves against the process's current directory, and each user and
                ' register pair has its own file.
                grdViewContas.SaveLayoutToXml(CodigoUsuarioAbertura & NumeroCaixa & ".xml")

                '   Ocultando algumas colunas 
                grdViewContas.Columns("Check").Visible = False
                grdViewContas.Columns("Lançamento").Visible = False
                grdViewContas.Columns("Nº Documento").Visible = False
                grdViewContas.Columns("Código Barras").Visible = False
                grdViewContas.Columns("Operador").Visible = False
                grdViewContas.Columns("Código Banco").Visible = False
                grdViewContas.Columns("Banco").Visible = False
                grdViewContas.Columns("Forma Pagamento").Visible = False
                grdViewContas.Columns("Espécie").Visible = False

                grdViewContas.OptionsPrint.ExpandAllGroups = False
                grdViewContas.OptionsPrint.PrintDetails = True
                grdViewContas.OptionsPrint.UsePrintStyles = True
                grdViewContas.AppearancePrint.GroupFooter.BackColor = Color.White
                grdViewContas.AppearancePrint.GroupFooter.Font = fonteImpressa
                grdViewContas.AppearancePrint.FooterPanel.Font = fonteImpressa
                ' UsePrintStyles set to True makes the grid print with these AppearancePrint
                ' settings rather than its on-screen appearance.
                grdViewContas.AppearancePrint.FooterPanel.BackColor = Color.White

                '   Formatando impressão do relatório
                FormataImpressaoRelatorio(grdControlContas, "Listagem de Contas: (" & IIf(optCreditoContas.Checked = True, "Créditos", "Débitos") & ")", "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

                '   Restaurando as colunas ocultadas 
                grdViewContas.Columns("Check").Visible = True
                grdViewContas.Columns("Lançamento").Visible = True
                grdViewContas.Columns("Nº Documento").Visible = True
                grdViewContas.Columns("Código Barras").Visible = True
                grdViewContas.Columns("Operador").Visible = True
                grdViewContas.Columns("Código Banco").Visible = True
                grdViewContas.Columns("Forma Pagamento").Visible = True
                grdViewContas.Columns("Espécie").Visible = True

                ' Reapplying the saved XML brings back the full column state from before printing,
                ' including order, widths and visibility.
                grdViewContas.RestoreLayoutFromXml(CodigoUsuarioAbertura & NumeroCaixa & ".xml")

            End If

        Catch ex As Exception

            ' Any failure in the block, including one during printing, is reported with this
            ' layout message.
            MsgBox("Erro ao restaurar o layout da grid!" & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Gw")

        End Try

    End Sub

    ''' <summary>
    ''' Inverts the selection rather than selecting all: a "1" becomes "0" and any other value
    ''' becomes "1". For example, rows checked 1,0,0 become 0,1,1.
    ''' </summary>
    Sub SelecionaContas()

        Try

            If grdViewContas.RowCount > 0 Then

                For R = 0 To grdViewContas.RowCount - 1

                    If grdViewContas.GetRowCellValue(R, "Check").ToString = "1" Then

                        grdViewContas.SetRowCellValue(R, "Check", "0")

                    Else

                        grdViewContas.SetRowCellValue(R, "Check", "1")

                    End If

                Next

            End If

        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Does nothing when the search text is blank. Otherwise it searches within the sector chosen
    ''' by the credit/debit radio buttons, using the option in cmbOpcaoProcura, and binds the result
    ''' straight to the grid.
    ''' </summary>
    Sub ProcuraConta()

        Try

            If Not Trim(txtCriterioProcura.Text) = "" Then

                Financeiro = Nothing
                Financeiro = New cls_financeiro_contas
                Financeiro.DadosGerais.IdLojaCadastro = idLoja

                If optCreditoContas.Checked Then
                    Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO

                Else
                    Financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO

                End If

                Try

                    grdControlContas.DataSource = Financeiro.ProcuraContas(cmbOpcaoProcura.Text, txtCriterioProcura.Text)

                Catch ex As Exception

                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

                End Try

                ' Runs even when the search failed and its message was shown, since the inner
                ' Catch does not exit.
                grdViewContas.BestFitColumns()

            End If

        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Any visibility other than Always, including OnlyInCustomization, is switched to Always.
    ''' Failures are ignored on purpose.
    ''' </summary>
    Sub OcultarCalendario()

        Try

            If LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then

                LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else

                LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            End If

        Catch ex As Exception

            '   Não gera erro

        End Try
    End Sub

    ''' <summary>
    ''' Needs only one checked row and stops scanning at the first one it finds. Compensated
    ''' accounts are not checked here, so the edit dialog receives the selection as it is.
    ''' Afterwards the calendar and the form are refreshed.
    ''' </summary>
    Sub AlterarContas()

        Try

            If grdViewContas.RowCount <= 0 Then

                Exit Sub
            End If

            txtCriterioProcura.Focus()

            Dim SelecionaConta As Boolean = False

            For R = 0 To grdViewContas.RowCount - 1

                If grdViewContas.GetRowCellValue(R, "Check").ToString = "1" Then

                    SelecionaConta = True

                    Exit For

                End If

            Next

            If Not SelecionaConta Then

                MsgBox("Necessário habilitar pelo menos 1 conta,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub

            End If

            frm_financeiro_edita_contas.ShowDialog()

            '   Se entrar para esta procedure,atualiza o layout do calendário
            AlteraMesCalendario()
            NovaConta()

        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    ''' <summary>
    ''' The grid structure and default data are set up before NovaConta prepares a blank entry, and
    ''' the investment-fields timer is started last.
    ''' </summary>
    Private Sub frm_financeiro_contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CriaEstruturaGrid()
        DadosPadroes()
        NovaConta()
        tmrCamposInvestimento.Enabled = True

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F3 new, F5 save, F8 delete, F9 settle, Escape close. They are ignored
    ''' while the form is disabled, for example while its work is under way.
    ''' </summary>
    Private Sub frm_financeiro_contas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '   Verificando se o form está habilitado
        If Not Me.Enabled Then Exit Sub

        If e.KeyCode = Keys.F3 Then NovaConta()
        If e.KeyCode = Keys.F5 Then GravarConta()
        If e.KeyCode = Keys.F8 Then ExcluirConta()
        If e.KeyCode = Keys.F9 Then BaixarConta()
        If e.KeyCode = Keys.Escape Then Voltar()

    End Sub

    Private Sub btnProximoCalendario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProximoCalendario.Click

        AdicionaMesCalendario(True)

    End Sub

    Private Sub btnVoltaCalendario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoltaCalendario.Click

        AdicionaMesCalendario(False)

    End Sub

    Private Sub calendario_PopupMenuShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PopupMenuShowingEventArgs) Handles calendario.PopupMenuShowing
        ' Empties the scheduler's right-click menu so no built-in scheduler commands are offered.
        ' DirectCast throws if the menu is not a DXSubMenuItem.
        DirectCast(e.Menu, DXSubMenuItem).Items.Clear()

    End Sub

    ''' <summary>
    ''' Created lazily on the first appointment drawn and then reused for every later appointment,
    ''' instead of creating a new Font per draw.
    ''' </summary>
    Private fonteCompromisso As Font

    ''' <summary>
    ''' Appointments that start before today are drawn dark red unless cmbOpcaoConta reads
    ''' "COMPENSADA". All other appointments are dark green. Date.Now.Date drops the time, so an
    ''' appointment at 00:00 today is not earlier than today and stays green.
    ''' </summary>
    Private Sub calendario_AppointmentViewInfoCustomizing(ByVal sender As Object, ByVal e As AppointmentViewInfoCustomizingEventArgs) Handles calendario.AppointmentViewInfoCustomizing

        Try
            If fonteCompromisso Is Nothing Then fonteCompromisso = New Font(calendario.Font.FontFamily, 8.25, FontStyle.Bold)

            If Convert.ToDateTime(e.ViewInfo.Appointment.Start) < Date.Now.Date Then

                If cmbOpcaoConta.Text <> "COMPENSADA" Then

                    e.ViewInfo.Appearance.BackColor = Color.DarkRed
                    e.ViewInfo.Appearance.ForeColor = Color.White
                    e.ViewInfo.Appearance.Font = fonteCompromisso

                Else

                    e.ViewInfo.Appearance.BackColor = Color.DarkGreen
                    e.ViewInfo.Appearance.ForeColor = Color.White
                    e.ViewInfo.Appearance.Font = fonteCompromisso

                End If

            Else

                e.ViewInfo.Appearance.BackColor = Color.DarkGreen
                e.ViewInfo.Appearance.ForeColor = Color.White
                e.ViewInfo.Appearance.Font = fonteCompromisso

            End If

        Catch ex As Exception

            ' The exception object is not passed here, only the Err number and description.
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)

        End Try

    End Sub

    Private Sub btnAtualizaCalendario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtualizaCalendario.Click
        AlteraMesCalendario()
    End Sub

    Private Sub optCreditoContas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCreditoContas.Click

        ' Switching between credits and debits redraws the calendar for the new sector and clears
        ' the form.
        AlteraMesCalendario()
        NovaConta()

    End Sub

    Private Sub optDebitoContas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDebitoContas.Click

        AlteraMesCalendario()
        NovaConta()

    End Sub

    ''' <summary>
    ''' Loads the grid for the date of the first selected appointment. The date is passed as a
    ''' "dd/MM/yyyy" string. If the sender is not a SchedulerControl, TryCast yields Nothing and the
    ''' resulting exception goes to the error log.
    ''' </summary>
    Private Sub calendario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles calendario.Click

        Try

            Dim ControleCalendario As DevExpress.XtraScheduler.SchedulerControl = TryCast(sender, DevExpress.XtraScheduler.SchedulerControl)

            '   Verificando se há um appointment selecionado
            If ControleCalendario.SelectedAppointments.Count > 0 Then

                CarregaInformacoesContaGrid(Format(ControleCalendario.SelectedAppointments(0).Start, "dd/MM/yyyy"))

            End If

        Catch ex As Exception

            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    Private Sub optCreditoContas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles optDebitoContas.KeyDown, optCreditoContas.KeyDown

        ' Turns Enter into Tab on the credit/debit options so the user can move on with the
        ' keyboard.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub txtCodigoCredorDevedor_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoCredorDevedor.EditValueChanged
        ' Clearing non-numeric text raises this handler again for the empty value, so
        ' ConsultaDadosCadastro also runs for a blank code.
        If Not IsNumeric(txtCodigoCredorDevedor.Text) Then txtCodigoCredorDevedor.Text = ""
        ConsultaDadosCadastro()
    End Sub

    Private Sub txtCodigoCredorDevedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoCredorDevedor.KeyDown
        If e.KeyCode = Keys.F2 Then AbreConsultaCadastro()
    End Sub

    Private Sub txtCodigoCredorDevedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoCredorDevedor.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtPlano1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlano1.KeyDown
        If e.KeyCode = Keys.F2 Then AbreConsultaPlanoConta()
    End Sub

    Private Sub txtFormaPagamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFormaPagamento.KeyDown
        If e.KeyCode = Keys.F2 Then AbreFormFormasPagamento()
    End Sub

    Private Sub txtCodigoBanco_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoBanco.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoBanco_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoBanco.EditValueChanged
        If Not IsNumeric(txtCodigoBanco.Text) Then txtCodigoBanco.Text = ""
        ConsultaBancoCadastrado()
    End Sub

    Private Sub txtCodigoBanco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoBanco.KeyDown
        If e.KeyCode = Keys.F2 Then AbreFormBanco()
    End Sub

    ''' <summary>
    ''' A single handler serves all four money fields. It passes the field's current text so
    ''' ValidaValorMonetarioDigitacao can judge the new key against what has already been typed. If
    ''' it throws, the exception is swallowed and the key is accepted unchanged.
    ''' </summary>
    Private Sub txtDescontoPorcentagem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAcrescimo.KeyPress, txtDescontoValor.KeyPress, txtValorBruto.KeyPress, txtDescontoPorcentagem.KeyPress

        Try

            Dim Campo As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)

            e.KeyChar = MdlFuncoesGerais.ValidaValorMonetarioDigitacao(e, Campo.Text)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtDescontoPorcentagem_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAcrescimo.EditValueChanged, txtDescontoValor.EditValueChanged, txtValorBruto.EditValueChanged, txtDescontoPorcentagem.EditValueChanged
        ' A change in any of the four money fields recalculates the derived values through
        ' CalculaValorCampo.
        CalculaValorCampo()
    End Sub

    Private Sub txtDiasRecebimento_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiasRecebimento.EditValueChanged
        ' Changing the number of days recalculates the due date.
        CalculaDiaVencimento()
    End Sub

    Private Sub txtDiasRecebimento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiasRecebimento.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' The toolbar button saves the same way as the F5 key.
    ''' </summary>
    Private Sub btnGravarConta_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravarConta.ItemClick
        GravarConta()
    End Sub

End Class
