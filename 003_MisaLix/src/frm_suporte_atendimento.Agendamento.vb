' Schedules technician visits for support calls, edits existing schedules, and loads the day's
' routed orders into the agenda grid. It also builds a calendar of per-day totals, prints selected
' service orders, and maps keyboard and button events to the form's routines. Each operation
' creates a fresh cls_sistema_suporte in the shared suporte field and sets it back to Nothing when
' done, in the Catch path too. Saving and editing both finish by reloading the agenda grid for the
' date in dtpPrevisao and then the calendar, so both views show the change. The technician label
' doubles as the validity flag that the save and edit routines check.
Imports DevExpress.XtraScheduler

Partial Public Class frm_suporte_atendimento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds a lookup object only while ConsultaTecnico runs; it is set back to Nothing on both
    ''' success and error.
    ''' </summary>
    Private operadores As cls_cadastro_operadores
    ''' <summary>
    ''' dataInicial and dataFinal bound the period passed to the calendar query in
    ''' CarregaAgendaCalendario.
    ''' </summary>
    Private dataInicial As Date
    Private dataFinal As Date

    ''' <summary>
    ''' Validation runs in a fixed order: client, open call, occurrence, date, hour, then
    ''' technician; the first failure shows a message, focuses the field and stops. Only after
    ''' confirmation is the call saved and the schedule written.
    ''' </summary>
    Public Sub RealizarAgendamento()
        Try
            ' verifica se há cliente selecionado
            If IsNumeric(txtCodigoCliente.Text) = False Or lblFantasia.Text = "" Then
                ' With no valid client, a non-empty agenda grid turns the action into a reschedule
                ' of the focused row, so the client check blocks only when the grid is empty.
                If grdViewAgenda.RowCount > 0 Then
                    ' caso ja existir atendimento, somente altera o agendamento
                    AlteraDadosAtendimento()
                    Exit Sub
                End If
                MsgBox("Necessário selecionar o cliente!", vbCritical, "Gw")
                tabGeral.SelectedTabPage = abaAtendimento
                txtCodigoCliente.Focus()
                Exit Sub
            Else
                ' verifica se há algum atendimento em aberto atraves do codigo do atendimento
                If IsNumeric(lblNumeroAtendimento.Text) = False Then
                    MsgBox("Necessário iniciar um atendimento!", vbCritical, "Gw")
                    tabGeral.SelectedTabPage = abaAtendimento
                    txtCodigoCliente.Focus()
                    Exit Sub
                End If
            End If
            If txtOcorrencia.Text = "" Then
                MsgBox("Necessário informar a ocorrência!", vbCritical, "Gw")
                tabGeral.SelectedTabPage = abaAtendimento
                txtOcorrencia.Focus()
                Exit Sub
            End If

            '⇓⇓⇓⇓⇓⇓⇓  aba de agendamento ⇓⇓⇓⇓⇓⇓⇓
            ' DADOS OBRIGATORIO
            ' DATA AGENDAMENTO DEVE SER MAIOR OU IGUAL DATA ATUAL
            If Not IsDate(dtpPrevisao.EditValue) Then
                MsgBox("Data do agendamento inválido!", vbCritical, "Gw")
                dtpPrevisao.Focus()
                Exit Sub
            End If
            ' Compares against today at midnight, so today's date passes and yesterday's is
            ' rejected; the hour is not compared with the current time.
            If CDate(dtpPrevisao.EditValue) < Date.Now.Date Then
                MsgBox("Data do agendamento inferior a data atual!", vbCritical, "Gw")
                dtpPrevisao.Focus()
                Exit Sub
            End If
            ' HORA AGENDAMENTO DEVE SER VALIDA
            If Not IsDate(txtHoraPrevisao.EditValue) Then
                MsgBox("Hora da agendada inválida!", vbCritical, "Gw")
                txtHoraPrevisao.Focus()
                Exit Sub
            End If
            ' CODIGO TECNICO E VALIDO VINCULADO A EMPRESA LOGADA
            If IsNumeric(txtCodigoTecnico.Text) = False Or lblNomeTecnico.Text = "" Then
                MsgBox("Necessário informar o nome do ténico!", vbCritical, "Gw")
                txtCodigoTecnico.Focus()
                Exit Sub
            End If
            ' No is the default button, so pressing Enter on the dialog cancels; this matters
            ' because Enter in the technician code box calls this method directly.
            If MsgBox("Você confirma o agendamento?", vbYesNo + vbDefaultButton2, "Gw") = vbNo Then
                Exit Sub
            End If
            ' The call is saved before the schedule is written; if saving throws, the Catch block
            ' skips the schedule entirely.
            GravaAtendimento()
            suporte = New cls_sistema_suporte

            suporte.IdLojaCadastro = Idloja
            suporte.NumeroAtendimento = lblNumeroAtendimento.Text
            suporte.CodigoCliente = txtCodigoCliente.Text
            suporte.CodigoTecnico = txtCodigoTecnico.Text
            suporte.NomeTecnico = lblNomeTecnico.Text
            suporte.DataPrevisaoAgenda = dtpPrevisao.EditValue
            ' Only hour and minute are kept and seconds are forced to zero; for example 14:05:37
            ' becomes "14:5:00", which TimeSpan.Parse reads as 14:05:00.
            suporte.HoraPrevisaoAgenda = TimeSpan.Parse(CDate(txtHoraPrevisao.EditValue).Hour & ":" & CDate(txtHoraPrevisao.EditValue).Minute & ":00")
            suporte.TipoOs = SuporteTipoOs.VINCULADA
            suporte.GravaAgendamentoAtendimento()

            suporte = Nothing

            ' Clearing the technician means the next schedule needs a new technician, because the
            ' empty label fails validation.
            txtCodigoTecnico.Text = ""
            lblNomeTecnico.Text = ""

            CarregaAgendaTecnica()
            CarregaAgendaCalendario()

            ' The call number is cleared before NovoForm resets the form, so a later schedule
            ' needs a newly opened call.
            lblNumeroAtendimento.Text = ""
            NovoForm(False)
            tabGeral.SelectedTabPage = abaAgendamento

            MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")
        Catch ex As Exception
            ' Clearing suporte here matters because btnGerarOsAvulsa reuses suporte whenever it is
            ' not Nothing.
            suporte = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' atualiza grid do atendimento encaminhado
    ''' </summary>
    Public Sub CarregaAgendaTecnica()
        ' Shared by the Enter key in the date box, calendar clicks and the save and edit routines.
        ' The grid is filled only for the current store and the date in dtpPrevisao.
        Try
            ' Focus goes to the hour box and back, taking the date editor out of editing before
            ' its EditValue is checked and read.
            txtHoraPrevisao.Focus()
            If Not IsDate(dtpPrevisao.EditValue) Then
                MsgBox("Data previsão inválida!", vbCritical, "Gw")
                Exit Sub
            End If
            dtpPrevisao.Focus()
            suporte = New cls_sistema_suporte

            suporte.IdLojaCadastro = Idloja
            suporte.DataPrevisaoAgenda = dtpPrevisao.EditValue
            '  carrega grid de oss encaminhadas
            grdControlAgenda.DataSource = suporte.CarregaAtendimentoEncaminhado()
            ' Column widths are refit after each rebind because the new rows may need different
            ' widths.
            grdViewAgenda.BestFitColumns()

            suporte = Nothing

        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every change of the technician code. The label gets first name plus surname when the
    ''' lookup succeeds and is emptied otherwise, including for non-numeric codes; the save and edit
    ''' checks treat an empty label as "no technician".
    ''' </summary>
    Public Sub ConsultaTecnico()
        Try
            If IsNumeric(txtCodigoTecnico.Text) Then
                operadores = New cls_cadastro_operadores
                operadores.IdLojaCadastro = Idloja
                operadores.CodigoOperador = txtCodigoTecnico.Text
                If operadores.CarregaInformacoesVeriavel Then
                    lblNomeTecnico.Text = operadores.NomeOperador & " " & operadores.Sobrenome
                Else
                    lblNomeTecnico.Text = ""
                End If
            Else
                lblNomeTecnico.Text = ""
            End If
            operadores = Nothing

        Catch ex As Exception
            operadores = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' abre consulta de técnico
    ''' </summary>
    Public Sub AbreConsultaTecnico()
        Try
            ' The shared search form reads these global settings to decide what to search for
            ' (operators) and which form gets the chosen value back.
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_OPERADOR
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.SUPORTE_ATENDIMENTO_AGENDA
            ' The search form is created once and reused on later calls.
            If IsNothing(form_procura_geral) Then
                form_procura_geral = New frm_procura_geral_novo
            End If
            form_procura_geral.ShowDialog()
            ' After the modal search closes, this form is brought back to the front before focus
            ' is placed in the client code box.
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            txtCodigoCliente.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Reschedules the focused agenda row. The order number comes from the grid row rather than
    ''' lblNumeroAtendimento, so no client, open call or occurrence is required. Date, hour and
    ''' technician rules match RealizarAgendamento.
    ''' </summary>
    Public Sub AlteraDadosAtendimento()
        Try
            If grdViewAgenda.RowCount <= 0 Then
                Exit Sub
            End If
            Dim linha As DataRow
            ' GetFocusedDataRow can return Nothing, for example when the focus is on a group row;
            ' the method then quietly does nothing.
            linha = grdViewAgenda.GetFocusedDataRow
            If IsNothing(linha) Then
                Exit Sub
            End If
            '⇓⇓⇓⇓⇓⇓⇓ VALIDA CAMPOS DO TECNICO ⇓⇓⇓⇓⇓⇓⇓
            ' DATA AGENDAMENTO DEVE SER MAIOR OU IGUAL DATA ATUAL
            If Not IsDate(dtpPrevisao.EditValue) Then
                MsgBox("Data do agendamento inválido!", vbCritical, "Gw")
                dtpPrevisao.Focus()
                Exit Sub
            End If
            If CDate(dtpPrevisao.EditValue) < Date.Now.Date Then
                MsgBox("Data do agendamento inferior a data atual!", vbCritical, "Gw")
                dtpPrevisao.Focus()
                Exit Sub
            End If
            ' HORA AGENDAMENTO DEVE SER VALIDA
            If Not IsDate(txtHoraPrevisao.EditValue) Then
                MsgBox("Hora da agendada inválida!", vbCritical, "Gw")
                txtHoraPrevisao.Focus()
                Exit Sub
            End If

            ' CODIGO TECNICO E VALIDO VINCULADO A EMPRESA LOGADA
            If IsNumeric(txtCodigoTecnico.Text) = False Or lblNomeTecnico.Text = "" Then
                MsgBox("Necessário informar o nome do ténico!", vbCritical, "Gw")
                txtCodigoTecnico.Focus()
                Exit Sub
            End If
            If MsgBox("Você deseja realmente alterar o agendamento?", vbYesNo + vbDefaultButton2, "Gw") = vbNo Then
                Exit Sub
            End If
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = Idloja
            ' The numero_os column of the focused row identifies which order is updated.
            suporte.NumeroAtendimento = linha.Item("numero_os").ToString
            suporte.DataPrevisaoAgenda = dtpPrevisao.EditValue
            suporte.HoraPrevisaoAgenda = TimeSpan.Parse(CDate(txtHoraPrevisao.EditValue).Hour & ":" & CDate(txtHoraPrevisao.EditValue).Minute & ":00")
            suporte.CodigoTecnico = txtCodigoTecnico.Text
            suporte.NomeTecnico = lblNomeTecnico.Text
            suporte.AlteraAtendimentoOs()

            suporte = Nothing

            txtCodigoTecnico.Text = ""
            lblNomeTecnico.Text = ""

            CarregaAgendaTecnica()
            CarregaAgendaCalendario()


            MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the calendar from scratch: appointments and resources are cleared first, so
    ''' repeated calls do not stack duplicates.
    ''' </summary>
    Public Sub CarregaAgendaCalendario()
        Try
            Dim dt As New DataTable
            stCalendario.Appointments.Clear()
            stCalendario.Resources.Clear()
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = Idloja
            dt = suporte.CarregaAgendaCalendario(dataInicial, dataFinal, True)
            Dim item As Appointment
            Dim recurso As Resource
            Dim x As Integer
            For x = 0 To dt.Rows.Count - 1
                ' Each row becomes one all-day entry whose start and end are both data_previsao
                ' and whose caption is the row's total. For example, a row with total 5 shows as
                ' an all-day entry labeled 5 on its day.
                item = stCalendario.CreateAppointment(AppointmentType.Normal, _
                            Convert.ToDateTime(dt.Rows(x)("data_previsao")), _
                            Convert.ToDateTime(dt.Rows(x)("data_previsao")), _
                            dt.Rows(x)("total"))
                item.AllDay = True
                stCalendario.Appointments.Add(item)
            Next
            dataAgenda.GroupType = SchedulerGroupType.Resource
            ' A single resource with ID 1 and an empty caption is added after the entries, with
            ' grouping by resource and the resource navigator always shown.
            recurso = stCalendario.CreateResource(1)
            recurso.Caption = ""
            stCalendario.Resources.Add(recurso)
            dataAgenda.ResourceNavigator.Visibility = ResourceNavigatorVisibility.Always
            suporte = Nothing
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Prints the orders for every selected agenda row, not just the focused one. The wait
    ''' indicator is switched off on every exit path, including the empty selection and errors.
    ''' </summary>
    Public Sub ImprimeOsGerada()
        Try
            If MsgBox("Você confirma a impressão?", vbYesNo + vbDefaultButton2, "Gw") = vbNo Then
                Exit Sub
            End If
            Me.Wait(True)
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = Idloja
            Dim selectedRows() As Integer = grdViewAgenda.GetSelectedRows()
            Dim numerosOs As String = ""
            Dim x As Integer
            Dim linha As DataRow
            If selectedRows.Length > 0 Then
                For x = 0 To selectedRows.Length - 1
                    linha = grdViewAgenda.GetDataRow(selectedRows(x))
                    If Not IsNothing(linha) Then
                        ' The separator goes only between numbers; for example, selected rows with
                        ' orders 12 and 15 give "12|15".
                        If numerosOs <> "" Then
                            numerosOs &= "|"
                        End If
                        numerosOs &= linha.Item("numero_os").ToString
                    End If
                Next
            Else
                Me.Wait(False)
                suporte = Nothing
                Exit Sub
            End If
            suporte.NumerosOsGeradosImpressao = numerosOs
            ' False here, versus True in btnGerarOsAvulsa, prints the orders listed in
            ' NumerosOsGeradosImpressao.
            suporte.ImprimeOrdemServido(False)
            Me.Wait(False)
            suporte = Nothing
        Catch ex As Exception
            Me.Wait(False)
            suporte = Nothing
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Form-wide shortcuts: F3 starts a new form, F5 opens a call, F12 finishes it and Escape goes
    ''' back. They are ignored while the form is disabled.
    ''' </summary>
    Private Sub frm_suporte_atendimento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F3 Then
            NovoForm(False)
        End If
        If e.KeyCode = Keys.F5 Then
            AbreAtendimento()
        End If
        If e.KeyCode = Keys.F12 Then
            FinalizarAtendimento()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    Private Sub frm_suporte_atendimento_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            NovoFormLoad()
        End If
    End Sub

    ''' <summary>
    ''' Closing is always cancelled and handed to VoltaTela, so the close button never disposes this
    ''' form.
    ''' </summary>
    Private Sub frm_suporte_atendimento_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        VoltaTela()
    End Sub

    Private Sub txtCodigoCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoCliente.KeyPress
        ' SomenteNumeros supplies the replacement character, which keeps the client code numeric.
        e.KeyChar = SomenteNumeros(e)
    End Sub
    Private Sub txtCodigoCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoCliente.KeyDown
        If e.KeyCode = Keys.Enter Then
            ConsultaCliente()
        End If
        If e.KeyCode = Keys.F2 Then
            AbreConsultaCliente()
        End If
    End Sub

    ''' <summary>
    ''' The submodule list is reloaded every time the combo gains focus, so it follows the current
    ''' module choice.
    ''' </summary>
    Private Sub cboSubModulo_GotFocus(sender As Object, e As EventArgs) Handles cboSubModulo.GotFocus
        CarregaSubModulos()
    End Sub

    Private Sub btnNovoAtendimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovoAtendimento.ItemClick
        NovoForm(False)
    End Sub

    Private Sub btnIniciarAtendimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIniciarAtendimento.ItemClick
        AbreAtendimento()
    End Sub

    Private Sub tmrCalculaTempoAtendimento_Tick(sender As Object, e As EventArgs) Handles tmrCalculaTempoAtendimento.Tick
        CalculaTempoAtendimento()
    End Sub

    Private Sub cboSubModulo_KeyDown(sender As Object, e As KeyEventArgs) Handles cboSubModulo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the submodule combo opens the call, the same action as F5.
            AbreAtendimento()
        End If
    End Sub

    Private Sub btnFinalizarAtendimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarAtendimento.ItemClick
        FinalizarAtendimento()
    End Sub

    Private Sub tmrProximoTecnico_Tick(sender As Object, e As EventArgs) Handles tmrProximoTecnico.Tick
        ' Timer-driven routines run on each tick for as long as their timers are enabled.
        ProximoTecnico()
    End Sub
    Private Sub tmrAvisoTecnico_Tick(sender As Object, e As EventArgs) Handles tmrAvisoTecnico.Tick
        AvisoTecnico()
    End Sub
    Private Sub btnTecnicoAtivos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTecnicoAtivos.ItemClick
        AbreListagemTecnicoAtivo()
    End Sub
    Private Sub btnGravarStatus_Click(sender As Object, e As EventArgs) Handles btnGravarStatus.Click
        GravaStatusTecnico()
    End Sub

    Private Sub tabGeral_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabGeral.SelectedPageChanged
        ' The selected tab's caption text is what AbaGeralSelecionada receives to choose its
        ' action.
        AbaGeralSelecionada(e.Page.Text)
    End Sub

    Private Sub grdControlHistorico_Click(sender As Object, e As EventArgs) Handles grdControlHistorico.Click
        CarregaOcorrenciaHistorico()
    End Sub

    Private Sub grdControlHistorico_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlHistorico.KeyUp
        ' KeyUp fires after the grid has moved its focus, so the occurrence loaded belongs to the
        ' newly focused history row.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then
            CarregaOcorrenciaHistorico()
        End If
    End Sub

    Private Sub grdControlPendente_DoubleClick(sender As Object, e As EventArgs) Handles grdControlPendente.DoubleClick
        CarregaAtendimentoPendenteSelecionado()
    End Sub

    Private Sub grdControlPendente_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPendente.KeyDown
        ' Enter and double-click both load the focused pending call.
        If e.KeyCode = Keys.Enter Then
            CarregaAtendimentoPendenteSelecionado()
        End If
    End Sub

    Private Sub btnExcluirAtendimento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirAtendimento.ItemClick
        ExcluirAtendimento()
    End Sub

    Private Sub btnLembrete_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLembrete.ItemClick
        AbreLembrete()
    End Sub

    Private Sub txtCodigoClienteAgenda_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub btnRealizarAgendamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRealizarAgendamento.ItemClick
        RealizarAgendamento()
    End Sub

    Private Sub dtpPrevisao_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpPrevisao.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaAgendaTecnica()
        End If
    End Sub
    Private Sub txtCodigoTecnico_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoTecnico.KeyDown
        ' F2 opens the technician search; Enter saves the schedule immediately, and the
        ' confirmation dialog defaults to No.
        If e.KeyCode = Keys.F2 Then
            AbreConsultaTecnico()
        End If
        If e.KeyCode = Keys.Enter Then
            RealizarAgendamento()
        End If
    End Sub

    Private Sub txtCodigoTecnico_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoTecnico.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtCodigoTecnico_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoTecnico.EditValueChanged
        ' Each keystroke or pasted value triggers a fresh technician lookup, which keeps the name
        ' label in step with the code.
        ConsultaTecnico()
    End Sub

    Private Sub grdControlAgenda_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlAgenda.KeyDown
        ' F6 reschedules the focused agenda row; F9 prints every selected row.
        If e.KeyCode = Keys.F6 Then
            AlteraDadosAtendimento()
        End If
        If e.KeyCode = Keys.F9 Then
            ImprimeOsGerada()
        End If
    End Sub

    Private Sub dataAgenda_Click(sender As Object, e As EventArgs) Handles dataAgenda.Click
        Try
            ' TryCast yields Nothing if the sender is not a SchedulerControl; the next line would
            ' then throw and end up in the Catch message.
            Dim scheduler As DevExpress.XtraScheduler.SchedulerControl = TryCast(sender,  _
                DevExpress.XtraScheduler.SchedulerControl)
            If scheduler.SelectedAppointments.Count > 0 Then
                ' The first selected entry's start date, cut down to the day, becomes the agenda
                ' date, and the grid reloads for that day. Clicking with no entry selected empties
                ' the grid.
                dtpPrevisao.EditValue = CDate(Format(scheduler.SelectedAppointments(0).Start, "dd/MM/yyyy"))
                CarregaAgendaTecnica()
            Else
                grdControlAgenda.DataSource = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub btnGerarOsAvulsa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarOsAvulsa.ItemClick
        ' A suporte object left over from an earlier operation is reused; otherwise a new one is
        ' created. Passing True prints a standalone order without setting order numbers.
        If IsNothing(suporte) Then
            suporte = New cls_sistema_suporte
        End If
        suporte.ImprimeOrdemServido(True)
    End Sub

End Class
