' Drives a support-desk form through the life of one customer support session: it looks up a
' customer, opens a session, keeps saving its text, and finalizes it, while showing pending
' sessions, reminders and a read-only technician calendar. The label lblNumeroAtendimento acts as
' the shared state: a numeric value means a session is open, and most methods branch on it.
' NovoForm is the hub. NovoForm(False) saves any open session, clears the form and records the
' technician as free. NovoForm(True) switches the form into in-progress mode. The methods share
' the class fields suporte and utilitarios, which each method recreates and sets to Nothing, so a
' method must not rely on a value another method left behind.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraPdfViewer
Imports MisaLix.MontaXmlEnvioNfe
Imports DevExpress.XtraScheduler
Imports MisaLix.WebServiceEnvioNfePbh

Partial Public Class frm_suporte_atendimento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sets up the form when it loads: the master-password item, the default forecast date and
    ''' time, the calendar limits, and the initial data loads, then puts focus on the customer code
    ''' box.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            ' The master-password layout item is shown only when the license flag is exactly True;
            ' in every other case it is hidden.
            If mdl_formularios.ConfiguracaoSistema.DadosGw.LicencaControleGw = True Then
                lciSenhaMaster.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                lciSenhaMaster.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
            dtpPrevisao.EditValue = DateTime.Now.Date

            ' The mask shows and edits only hours and minutes, but EditValue receives a full
            ' DateTime, so the date part is still held in the value.
            txtHoraPrevisao.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime
            txtHoraPrevisao.Properties.Mask.EditMask = "HH:mm"
            txtHoraPrevisao.Properties.Mask.UseMaskAsDisplayFormat = True
            txtHoraPrevisao.EditValue = DateTime.Now
            ' The first of the current month; the end value is the first of the next month.
            dataInicial = New Date(DateTime.Now.Year, DateTime.Now.Month, 1)
            dataFinal = dataInicial.AddMonths(1)

            'deixa do janela de agendamento paina agenda
            dataAgenda.ActiveViewType = SchedulerViewType.Month
            ' Every edit, create, delete, drag and resize option is turned off below, so the
            ' calendar is view-only and changes can come only from code.
            dataAgenda.OptionsCustomization.AllowAppointmentEdit = UsedAppointmentType.None
            dataAgenda.OptionsCustomization.AllowAppointmentCreate = UsedAppointmentType.None
            dataAgenda.OptionsCustomization.AllowAppointmentDelete = UsedAppointmentType.None
            dataAgenda.OptionsCustomization.AllowAppointmentMultiSelect = False


            dataAgenda.OptionsCustomization.AllowAppointmentDrag = UsedAppointmentType.None
            dataAgenda.OptionsCustomization.AllowAppointmentDragBetweenResources = UsedAppointmentType.None
            ' The full day stays visible; the 8:00 to 18:00 work time only changes how those hours
            ' are shaded in the day view.
            dataAgenda.DayView.ShowWorkTimeOnly = False

            dataAgenda.DayView.WorkTime.Start = TimeSpan.FromHours(8)
            dataAgenda.DayView.WorkTime.[End] = TimeSpan.FromHours(18)
            dataAgenda.Views.MonthView.CompressWeekend = False
            dataAgenda.OptionsCustomization.AllowAppointmentResize = UsedAppointmentType.None
            ' The calendar cannot be navigated outside the current month. In December, AddMonths
            ' rolls the end over to the first of January of the next year.
            dataAgenda.LimitInterval.Start = dataInicial
            dataAgenda.LimitInterval.[End] = dataFinal

            ' NovoForm(False) runs before the pending grid is selected. At load there is normally
            ' no numeric session number, so it only clears the fields and records the technician
            ' as LIVRE.
            DadosPadroes()
            NovoForm(False)
            CarregaModulos()
            ProximoTecnico()
            CarregaAgendaTecnica()
            tmrProximoTecnico.Enabled = True
            ' This must come after NovoForm, because NovoForm selects abaAtendimento and would
            ' otherwise hide the pending tab on startup.
            tabGeral.SelectedTabPage = abaPendente
            lblSenhaMaster.Text = SenhaMasterSistema

            mdl_formularios.ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            txtCodigoCliente.Select()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub
    ''' <summary>
    ''' Saves the current text of an open session without closing it. NovoForm calls it before
    ''' clearing the form so that typed text is not lost.
    ''' </summary>
    Sub GravaAtendimento()
        Try
            If Not IsNumeric(lblNumeroAtendimento.Text) Then 'Verifica se atendimento não foi iniciado
                MsgBox("Atendimento não foi iniciado!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            utilitarios = New cls_utilitarios
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = Idloja
            suporte.CodigoCliente = txtCodigoCliente.Text
            suporte.NumeroAtendimento = lblNumeroAtendimento.Text
            suporte.Solicitante = txtSolicitante.Text
            suporte.Modulo = cboModulo.Text
            suporte.SubModulo = cboSubModulo.Text
            ' Only the occurrence and solution texts pass through removeAcentos; the requester and
            ' module fields are saved exactly as typed.
            suporte.Ocorrencia = utilitarios.removeAcentos(txtOcorrencia.Text)
            suporte.Solucao = utilitarios.removeAcentos(txtSolucao.Text)
            suporte.GravaAtendimentoSuporte(False) 'retira o teste se o atendimento nao esta fechado
            utilitarios = Nothing
            suporte = Nothing

        Catch ex As Exception
            utilitarios = Nothing
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' With False it saves any open session, clears every field and records the technician as
    ''' LIVRE. With True it keeps the loaded data, enables the text boxes and records
    ''' EM_ATENDIMENTO. It always replaces the shared suporte field with a new object, so callers
    ''' holding data in suporte lose it here.
    ''' </summary>
    Sub NovoForm(habilitarCampos As Boolean)
        Try
            ' The save happens only on the reset path, so calling NovoForm(True) right after
            ' opening a session does not write it a second time.
            If habilitarCampos = False And IsNumeric(lblNumeroAtendimento.Text) Then
                GravaAtendimento()
            End If
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = Idloja
            tmrAvisoTecnico.Enabled = False
            lblProximoTecnico.BackColor = Color.DarkGreen
            ' This is overridden to False on the reset path below, so the finalize button stays
            ' enabled only in in-progress mode.
            btnFinalizarAtendimento.Enabled = True
            ' Stopping the elapsed-time timer here means each caller that resumes a session must
            ' turn it back on after NovoForm returns.
            tmrCalculaTempoAtendimento.Enabled = False
            If habilitarCampos = False Then
                txtOcorrencia.Enabled = False
                txtSolucao.Enabled = False
            Else
                txtOcorrencia.Enabled = True
                txtSolucao.Enabled = True
            End If

            ' Both controls are re-enabled only on the reset path, so the technician status can be
            ' changed only while no session is in progress.
            cboStatusTecnico.Enabled = False
            btnGravarStatus.Enabled = False

            tabGeral.SelectedTabPage = abaAtendimento
            If habilitarCampos = False Then
                cboStatusTecnico.Enabled = True
                btnGravarStatus.Enabled = True
                lblUltimoAtendimentoData.Text = ""
                lblUltimoTecnico.Text = ""
                btnIniciarAtendimento.Enabled = True
                btnFinalizarAtendimento.Enabled = False
                lblTelefone.Text = ""
                lblNumeroAtendimento.Text = ""
                lblInicioAtendimento.Text = ""
                lblTempoCorrido.Text = ""
                txtCodigoCliente.Text = ""
                lblFantasia.Text = ""
                lblRazao.Text = ""
                lblCnpj.Text = ""
                lblConsultor.Text = ""
                lblContato.Text = ""
                txtSolicitante.Text = ""
                cboModulo.Text = ""
                cboSubModulo.Text = ""
                lblSistema.Text = ""
                txtOcorrencia.Text = ""
                txtSolucao.Text = ""
                ' Records the technician's free status through the new suporte object. Its
                ' IdLojaCadastro was set above, and no customer or session number is set.
                suporte.GravaSequenciaAtendimentoSuporte(StatusTecnicoAtendimento.LIVRE)
                txtCodigoCliente.Focus()
            Else
                suporte.GravaSequenciaAtendimentoSuporte(StatusTecnicoAtendimento.EM_ATENDIMENTO)
                btnIniciarAtendimento.Enabled = False
                txtOcorrencia.Focus()
            End If
            ' The timer is off while the next technician and the lists reload. If an exception
            ' escapes before the last line of the Try, the catch leaves the timer disabled.
            tmrProximoTecnico.Enabled = False
            ProximoTecnico()
            CarregaAtendimentoPendente()
            CarregaDadosLembrete()
            tmrProximoTecnico.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the pending grid to a fresh result on every call and refits the column widths to the
    ''' new data.
    ''' </summary>
    Sub CarregaAtendimentoPendente()
        Try
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = Idloja
            grdControlPendente.DataSource = suporte.CarregaAtendimentoPendente
            grdViewPendente.BestFitColumns()
            suporte = Nothing
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form rather than closing it, so its controls and field values are still there the
    ''' next time it is shown.
    ''' </summary>
    Public Sub VoltaTela()
        Me.Hide()
        mdl_formularios.ConfiguracaoSistema.Utilitarios.FocaFormulario(frm_principal)
    End Sub

    Sub LimpaCamposCliente(limparCodigo As Boolean)
    End Sub

    ''' <summary>
    ''' Fills the customer labels from the code typed in the box. It may warn about a pending
    ''' financial issue, and it resumes the customer's open session if there is one. Non-numeric
    ''' input skips the lookup.
    ''' </summary>
    Public Sub ConsultaCliente()
        Try
            If IsNumeric(txtCodigoCliente.Text) Then
                utilitarios = New cls_utilitarios
                utilitarios.BarraProgressoInicializa(Me)
                utilitarios.BarraProgressoEditaValor(2, 1, "Consultando...")
                suporte = New cls_sistema_suporte
                suporte.IdLojaCadastro = Idloja
                suporte.CodigoCliente = txtCodigoCliente.Text
                If suporte.ConsultaCliente = True Then
                    lblFantasia.Text = suporte.Clientes.NomeFantasia
                    lblRazao.Text = suporte.Clientes.RazaoEmpresa
                    lblCnpj.Text = suporte.Clientes.CPFCNPJ
                    lblConsultor.Text = suporte.Clientes.NomeVendedor
                    lblTelefone.Text = suporte.Clientes.TelefoneCliente
                    lblContato.Text = suporte.Clientes.NomeContato
                    lblSistema.Text = suporte.SistemaEmpresa
                    ' The progress bar is closed before the Yes/No question, so the question is
                    ' not shown while the bar is still on screen.
                    If suporte.DescricaoPendenciaFinanceira <> "" Then
                        utilitarios.BarraProgressoFecha()
                        ' DefaultButton2 makes No the default answer. Answering No runs
                        ' NovoForm(False), which also saves and clears any session that is already
                        ' open in the form.
                        If MsgBox($"Existe pendencia financeira deste cliente:{vbNewLine}{suporte.DescricaoPendenciaFinanceira}{vbNewLine}Deseja continuar?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then
                            NovoForm(False)
                            txtCodigoCliente.Focus()
                            Exit Sub
                        End If
                    End If

                    ' When no earlier session exists, the last-session labels are blanked, so data
                    ' from a previous customer does not remain.
                    If suporte.ObtemUltimoAtendimentoDoCliente = True Then
                        lblUltimoAtendimentoData.Text = suporte.UltimoAtendimentoData
                        lblUltimoTecnico.Text = suporte.UltimoTecnicoAtendimento
                    Else
                        lblUltimoAtendimentoData.Text = ""
                        lblUltimoTecnico.Text = ""
                    End If
                    ' An open session found for this customer is loaded back into the fields.
                    ' NovoForm(True) then puts the form into in-progress mode, and the
                    ' elapsed-time timer is restarted because NovoForm turned it off.
                    If suporte.VerificaAtendimentoAberto = True Then
                        If suporte.CarregaVariaveisAtendimento(True) = True Then
                            txtSolicitante.Text = suporte.Solicitante
                            cboModulo.Text = suporte.Modulo
                            cboSubModulo.Text = suporte.SubModulo
                            txtOcorrencia.Text = suporte.Ocorrencia
                            txtSolucao.Text = suporte.Solucao
                            lblNumeroAtendimento.Text = suporte.NumeroAtendimento
                            lblInicioAtendimento.Text = suporte.DataHoraInicioAtendimento
                            ' After this call, suporte refers to the object NovoForm created, not
                            ' the one that held the consulted customer data.
                            NovoForm(True)
                            tmrCalculaTempoAtendimento.Enabled = True
                            txtOcorrencia.Focus()
                        Else
                            txtSolicitante.Focus()
                        End If
                    Else
                        txtSolicitante.Focus()
                    End If
                    CarregaDadosLembrete()
                Else
                    LimpaCamposCliente(False)
                End If
                suporte = Nothing
            Else
                LimpaCamposCliente(False)
            End If
            ' The progress bar is closed again here; on the pending-financial path it was already
            ' closed above.
            If utilitarios IsNot Nothing Then utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
        Catch ex As Exception
            If utilitarios IsNot Nothing Then utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Points the shared lookup form at customer search for this screen, then shows it modally. The
    ''' selection is expected to come back through the lookup form, since nothing here reads a
    ''' result.
    ''' </summary>
    Public Sub AbreConsultaCliente()
        Try
            mdl_formularios.ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_CLIENTE
            mdl_formularios.ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.SUPORTE_ATENDIMENTO
            ' The lookup form is created once and then reused by later calls through the shared
            ' module field.
            If IsNothing(mdl_formularios.form_procura_geral) Then
                mdl_formularios.form_procura_geral = New frm_procura_geral_novo
            End If
            mdl_formularios.form_procura_geral.ShowDialog()
            mdl_formularios.ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            txtCodigoCliente.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new session for the selected customer after checking the required fields. It then
    ''' reads back the session number and start time, and switches the form to in-progress mode.
    ''' </summary>
    Public Sub AbreAtendimento()
        Try
            ' The disabled start button means a session is already running, so the call returns
            ' silently, before the numeric check that would show a message.
            If btnIniciarAtendimento.Enabled = False Then Exit Sub
            If IsNumeric(lblNumeroAtendimento.Text) Then
                MsgBox("Já existe um atendimento em aberto!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Or evaluates both sides. A numeric code whose lookup failed, leaving lblFantasia
            ' empty, is still rejected.
            If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then
                MsgBox("Necessário informar o cliente!", MsgBoxStyle.Critical, "Gw")
                txtCodigoCliente.Focus()
                Exit Sub
            End If
            If txtSolicitante.Text = "" Then
                MsgBox("Necessário informar o solicitante!", MsgBoxStyle.Critical, "Gw")
                txtSolicitante.Focus()
                Exit Sub
            End If
            If cboModulo.Text = "" Then
                MsgBox("Necessário informar o módulo!", MsgBoxStyle.Critical, "Gw")
                cboModulo.Focus()
                Exit Sub
            End If
            If cboSubModulo.Text = "" Then
                MsgBox("Necessário informar o sub-módulo!", MsgBoxStyle.Critical, "Gw")
                cboSubModulo.Focus()
                Exit Sub
            End If

            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = Idloja
            suporte.CodigoCliente = txtCodigoCliente.Text
            suporte.Solicitante = txtSolicitante.Text
            suporte.Modulo = cboModulo.Text
            suporte.SubModulo = cboSubModulo.Text
            suporte.TipoOs = SuporteTipoOs.VINCULADA
            suporte.SistemaEmpresa = lblSistema.Text
            suporte.GravaAtendimentoSuporte(False)
            ' The fields are refilled from the object after saving, so the form shows what the
            ' save left in suporte, including the number that marks the session as open.
            txtSolicitante.Text = suporte.Solicitante
            cboModulo.Text = suporte.Modulo
            cboSubModulo.Text = suporte.SubModulo

            txtOcorrencia.Text = suporte.Ocorrencia
            txtSolucao.Text = suporte.Solucao
            lblNumeroAtendimento.Text = suporte.NumeroAtendimento
            lblInicioAtendimento.Text = suporte.DataHoraInicioAtendimento
            ' Cleared before NovoForm(True), which creates its own suporte object. Because the
            ' session number is now numeric, the timer is then restarted.
            suporte = Nothing
            NovoForm(True)
            tmrCalculaTempoAtendimento.Enabled = True

        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the module list from the "modulo" column of the returned table. The list is cleared
    ''' first, so repeated calls do not duplicate items.
    ''' </summary>
    Sub CarregaModulos()
        Try
            Dim dtModulos As New DataTable
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = Idloja
            dtModulos = suporte.CarregaModuloCadastrados(True)
            cboModulo.Properties.Items.Clear()
            For i As Integer = 0 To dtModulos.Rows.Count - 1
                cboModulo.Properties.Items.Add(dtModulos.Rows(i)("modulo"))
            Next
            suporte = Nothing

        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the sub-module list for the module currently typed or chosen. The list is cleared
    ''' before the empty check, so an empty module leaves no stale sub-modules.
    ''' </summary>
    Sub CarregaSubModulos()
        Try
            cboSubModulo.Properties.Items.Clear()
            If cboModulo.Text = "" Then
                Exit Sub
            End If
            Dim dtSubModulos As New DataTable
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = Idloja
            suporte.Modulo = cboModulo.Text
            dtSubModulos = suporte.CarregaSubModuloCadastrados()
            For i As Integer = 0 To dtSubModulos.Rows.Count - 1
                cboSubModulo.Properties.Items.Add(dtSubModulos.Rows(i)("sub_modulo"))
            Next
            suporte = Nothing
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the elapsed-time label from the start time shown on the form. The text is produced
    ''' by the shared calculation helper.
    ''' </summary>
    Sub CalculaTempoAtendimento()
        Try
            ' Both a numeric session number and a parseable start text are required. For example,
            ' an empty start label fails IsDate, and both labels are blanked.
            If IsNumeric(lblNumeroAtendimento.Text) And IsDate(lblInicioAtendimento.Text) Then
                utilitariosCalculo = New cls_utilitarios
                lblTempoCorrido.Text = utilitariosCalculo.Calculo.CalculoDiferencaDataHoraTexto(lblInicioAtendimento.Text)
                utilitariosCalculo = Nothing
            Else
                lblInicioAtendimento.Text = ""
                lblTempoCorrido.Text = ""
            End If
        Catch ex As Exception
            utilitariosCalculo = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the open session after every field is filled and the user confirms. It then resets
    ''' the form for the next customer.
    ''' </summary>
    Sub FinalizarAtendimento()
        Try
            If btnFinalizarAtendimento.Enabled = False Then Exit Sub
            If Not IsNumeric(lblNumeroAtendimento.Text) Then 'Verifica se atendimento não foi iniciado
                MsgBox("Atendimento não foi iniciado!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then
                MsgBox("Necessário informar o cliente!", MsgBoxStyle.Critical, "Gw")
                txtCodigoCliente.Focus()
                Exit Sub
            End If
            If txtSolicitante.Text = "" Then
                MsgBox("Necessário informar o solicitante!", MsgBoxStyle.Critical, "Gw")
                txtSolicitante.Focus()
                Exit Sub
            End If
            If cboModulo.Text = "" Then
                MsgBox("Necessário informar o módulo!", MsgBoxStyle.Critical, "Gw")
                cboModulo.Focus()
                Exit Sub
            End If
            If cboSubModulo.Text = "" Then
                MsgBox("Necessário informar o sub-módulo!", MsgBoxStyle.Critical, "Gw")
                cboSubModulo.Focus()
                Exit Sub
            End If
            If txtOcorrencia.Text = "" Then
                MsgBox("Necessário informar a ocorrência!", MsgBoxStyle.Critical, "Gw")
                txtOcorrencia.Focus()
                Exit Sub
            End If
            If txtSolucao.Text = "" Then
                MsgBox("Necessário informar a solução!", MsgBoxStyle.Critical, "Gw")
                txtSolucao.Focus()
                Exit Sub
            End If
            ' DefaultButton2 makes No the default, so pressing Enter at the question does not
            ' finalize the session.
            If MsgBox("Você confirma a finalização deste atendimento?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            suporte = New cls_sistema_suporte
            utilitarios = New cls_utilitarios
            suporte.IdLojaCadastro = Idloja
            suporte.CodigoCliente = txtCodigoCliente.Text
            suporte.NumeroAtendimento = lblNumeroAtendimento.Text

            suporte.Solicitante = txtSolicitante.Text
            suporte.Modulo = cboModulo.Text
            suporte.SubModulo = cboSubModulo.Text
            ' As in GravaAtendimento, accents are removed from the occurrence and solution texts
            ' before they are sent.
            suporte.Ocorrencia = utilitarios.removeAcentos(txtOcorrencia.Text)
            suporte.Solucao = utilitarios.removeAcentos(txtSolucao.Text)
            suporte.TipoOs = SuporteTipoOs.VINCULADA
            suporte.FinalizaAtendimento()
            suporte = Nothing
            ' The number is cleared before NovoForm(False), so NovoForm does not save the session
            ' again through GravaAtendimento after it has been finalized.
            lblNumeroAtendimento.Text = ""
            NovoForm(False)
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            txtCodigoCliente.Focus()
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

End Class
