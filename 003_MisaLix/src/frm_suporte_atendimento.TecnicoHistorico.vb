' Drives the technician side of a support-call screen and the tabs that show a client's history. A
' timer polls for the next technician in the queue, and the logged-in technician can set their own
' status. The tabs load the client's past calls, sold products, PCs, layout document and reminder.
' Each loader creates a fresh cls_sistema_suporte scoped to the licensed store
' (mdllicenca.Idloja), copies its results into controls, then sets the shared field back to
' Nothing on both the success and the error path. Opening a pending call or the active-technicians
' list is refused while lblNumeroAtendimento holds a number, which marks a call as open. Every
' method catches its own exceptions and shows them in a message box.
Imports DevExpress.XtraEditors

Imports MisaLix.EnumGw

Partial Public Class frm_suporte_atendimento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shared working instance that each loader replaces with a new object and clears when it
    ''' finishes, so no state carries from one method to the next.
    ''' </summary>
    Dim suporte As cls_sistema_suporte
    Dim utilitarios As cls_utilitarios
    Dim utilitariosCalculo As cls_utilitarios
    ''' <summary>
    ''' Used only by ProximoTecnico, apart from suporte, so the queue poll never replaces the object
    ''' another method holds.
    ''' </summary>
    Dim suporteProximoTecnico As cls_sistema_suporte

#Region "TELA"

    Public Sub ProximoTecnico()
        Try
            ' The polling timer is stopped during the query so a tick cannot start a second
            ' lookup. It is re-enabled at the end and in the catch, so polling resumes even after
            ' an error.
            tmrProximoTecnico.Enabled = False
            suporteProximoTecnico = New cls_sistema_suporte
            suporteProximoTecnico.IdLojaCadastro = mdllicenca.Idloja
            If suporteProximoTecnico.VerificaProximoTecnico Then
                lblProximoTecnico.Text = suporteProximoTecnico.NomeTecnico
            Else
                lblProximoTecnico.Text = "TODOS EM ATENDIMENTO"
            End If
            cboStatusTecnico.Text = suporteProximoTecnico.SeuStatus

            ' Blinking runs only when the next technician in the queue is the logged-in user.
            ' Otherwise the blink stops and the label is forced back to green, so it is never left
            ' red in mid-blink.
            If suporteProximoTecnico.CodigoProximoTecnico = CodigoUsuarioAbertura Then
                tmrAvisoTecnico.Enabled = True
            Else
                tmrAvisoTecnico.Enabled = False
                lblProximoTecnico.BackColor = Color.DarkGreen
            End If

            suporteProximoTecnico = Nothing
            tmrProximoTecnico.Enabled = True

        Catch ex As Exception
            tmrProximoTecnico.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub AvisoTecnico()
        Try
            ' Each call flips the label colour, and any colour other than dark green becomes dark
            ' green. Repeated calls therefore alternate green, red, green.
            If lblProximoTecnico.BackColor = Color.DarkGreen Then
                lblProximoTecnico.BackColor = Color.DarkRed
            Else
                lblProximoTecnico.BackColor = Color.DarkGreen
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub AbreListagemTecnicoAtivo()
        Try
            ' A numeric call number means a call is already loaded, so the list may not be opened
            ' over it.
            If IsNumeric(lblNumeroAtendimento.Text) Then
                MsgBox("Existe um atendimento em aberto!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            utilitarios = New cls_utilitarios

            ' The listing form is created once and then reused on later calls.
            If IsNothing(form_suporte_listagem_tecnico) Then form_suporte_listagem_tecnico = New frm_suporte_tecnicos_ativos
            utilitarios.AbreFormGeralPadraoUsarEste(Me, form_suporte_listagem_tecnico, Nothing, True, False, True)
            NovoForm(False)

            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)

            utilitarios = Nothing
        Catch ex As Exception
            utilitarios = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub GravaStatusTecnico()
        Try

            ' An empty status is rejected before the confirmation is shown.
            If cboStatusTecnico.Text = "" Then
                MsgBox("Status inválido!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' DefaultButton2 makes No the default, so pressing Enter cancels the change.
            If MsgBox("Você deseja realmente alterar este status?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = mdllicenca.Idloja
            suporte.SeuStatus = cboStatusTecnico.Text
            suporte.CodigoTecnico = CodigoUsuarioAbertura

            ' Only the exact text "LIVRE" maps to the free status. Any other non-empty text,
            ' whatever it says, is saved as AUSENTE.
            If cboStatusTecnico.Text = "LIVRE" Then
                suporte.AtivaDesativaTecnico(StatusTecnicoAtendimento.LIVRE, 1)
            Else
                suporte.AtivaDesativaTecnico(StatusTecnicoAtendimento.AUSENTE, 1)
            End If

            suporte = Nothing
            ' The label is refreshed at once instead of waiting for the next timer tick.
            ' ProximoTecnico itself re-enables the timer, and this line repeats that.
            tmrProximoTecnico.Enabled = False
            ProximoTecnico()
            tmrProximoTecnico.Enabled = True

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            tmrProximoTecnico.Enabled = True
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub AbaGeralSelecionada(ByVal abaSelecionada As String)
        Try
            ' All groups are hidden first, so only the "Atendimento" and "Agendamento" tabs show
            ' any of them. A tab name that matches no case leaves every group hidden.
            grupoInicioAtendimento.Visible = False
            grupoFinalizaAtendimento.Visible = False
            grupoExcluiAtendimento.Visible = False
            grupoAgendamento.Visible = False

            ' The names must match the tab captions exactly, accents included. For example,
            ' "Historico Pcs" without the accent would match nothing here.
            Select Case abaSelecionada
                Case "Atendimento"
                    grupoInicioAtendimento.Visible = True
                    grupoFinalizaAtendimento.Visible = True
                    grupoExcluiAtendimento.Visible = True
                Case "Histórico Atendimento"
                    CarregaHistoricoClienteAtendimento()
                Case "Produtos"
                    CarregaHistoricoProdutos()
                Case "Histórico Pcs"
                    CarregaHistoricoPcs()
                Case "Layout"
                    CarregaLayoutCliente()
                Case "Agendamento"
                    grupoAgendamento.Visible = True
                    CarregaAgendaCalendario()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CarregaLayoutCliente()
        Try
            txtTexto.Text = ""
            ' The text box is cleared first so a previous client's layout never stays on screen.
            ' Loading needs a numeric client code and a filled trade name, which together mean a
            ' client has been loaded. Or evaluates both tests, but either one failing exits.
            If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then Exit Sub

            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = mdllicenca.Idloja
            suporte.CodigoCliente = txtCodigoCliente.Text
            suporte.Clientes.idLojaCadastro = mdllicenca.Idloja
            suporte.Clientes.Codigo = txtCodigoCliente.Text

            ' The layout is read only when the client record loads and names a layout file.
            ' Otherwise the text stays blank and no progress bar is shown.
            If suporte.Clientes.CarregaInformacoesClientes(False) AndAlso suporte.Clientes.NomeArquivoLayout <> "" Then
                utilitarios = New cls_utilitarios
                utilitarios.BarraProgressoInicializa(Me)
                utilitarios.BarraProgressoEditaValor(2, 1, "Gravando...")

                suporte.NomeArquivoCarregamento = suporte.Clientes.NomeArquivoLayout
                ' The file name set on the line above is what CarregaDocumentoSugestao uses with
                ' the "LayoutSuporte" key; the result is loaded into the rich text editor.
                txtTexto.LoadDocument(suporte.CarregaDocumentoSugestao("LayoutSuporte"))

                suporte = Nothing
                utilitarios.BarraProgressoFecha()
            End If

            utilitarios = Nothing
            suporte = Nothing
        Catch ex As Exception
            If Not IsNothing(utilitarios) Then utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CarregaHistoricoPcs()
        Try
            ' The grid is unbound before the client check, so leaving with no client shows an
            ' empty grid rather than old rows.
            grdControlPcs.DataSource = Nothing
            If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then Exit Sub

            suporte = New cls_sistema_suporte
            utilitarios = New cls_utilitarios
            utilitarios.BarraProgressoInicializa(Me)
            ' The progress bar wraps the remote query and is closed on both the normal and the
            ' error path.
            utilitarios.BarraProgressoEditaValor(2, 1, "Conectando no provedor...")

            suporte.IdLojaCadastro = mdllicenca.Idloja
            suporte.CodigoCliente = txtCodigoCliente.Text
            grdControlPcs.DataSource = suporte.CarregaHistoricoPcs

            grdViewPcs.BestFitColumns()

            suporte = Nothing
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
        Catch ex As Exception
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CarregaHistoricoProdutos()
        Try
            grdControlProdutos.DataSource = Nothing
            If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then Exit Sub

            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = mdllicenca.Idloja
            suporte.CodigoCliente = txtCodigoCliente.Text
            grdControlProdutos.DataSource = suporte.CarregaHistoricoProdutosVendidos

            ' The returned data must have "grupo" and "subgrupo" columns. Rows are nested by
            ' group, then subgroup, and every group is expanded.
            grdViewProdutos.Columns("grupo").GroupIndex = 0
            grdViewProdutos.Columns("subgrupo").GroupIndex = 1
            grdViewProdutos.ExpandAllGroups()

            grdViewProdutos.BestFitColumns()

            suporte = Nothing
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CarregaHistoricoClienteAtendimento()
        Try
            grdControlHistorico.DataSource = Nothing
            ' Both detail boxes are cleared along with the grid, so a client with no history shows
            ' nothing from the previous one.
            txtOcorrenciaHistorico.Text = ""
            txtSolucaoHistorico.Text = ""
            If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then Exit Sub

            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = mdllicenca.Idloja
            suporte.CodigoCliente = txtCodigoCliente.Text
            grdControlHistorico.DataSource = suporte.CarregaHistoricoAtendimento

            grdViewHistorico.BestFitColumns()

            suporte = Nothing

            ' Fills the detail boxes from whichever row the grid focuses after binding.
            CarregaOcorrenciaHistorico()

        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CarregaOcorrenciaHistorico()
        Try
            ' With an empty grid or no focused row, the boxes keep their current text.
            If grdViewHistorico.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = grdViewHistorico.GetFocusedDataRow

            If IsNothing(dr) Then Exit Sub

            txtOcorrenciaHistorico.Text = dr("ocorrencia").ToString
            txtSolucaoHistorico.Text = dr("solucao").ToString

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CarregaAtendimentoPendenteSelecionado()
        Try
            If IsNumeric(lblNumeroAtendimento.Text) Then
                MsgBox("Existe um atendimento em aberto!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            Dim dr As DataRow = grdViewPendente.GetFocusedDataRow

            ' If the pending grid has no focused row, nothing happens.
            If IsNothing(dr) Then Exit Sub

            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = mdllicenca.Idloja
            suporte.NumeroAtendimento = dr("numero_os").ToString
            ' The call is looked up by the focused row's "numero_os". If loading fails, the form
            ' is left untouched.
            If Not suporte.CarregaVariaveisAtendimento(True) Then
                suporte = Nothing
                MsgBox("Não foi possível selecionar este atendimento!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Setting the call number here is what later makes the open-call guards refuse another
            ' selection until the call is closed or deleted.
            lblNumeroAtendimento.Text = suporte.NumeroAtendimento
            txtCodigoCliente.Text = suporte.CodigoCliente
            lblFantasia.Text = suporte.Clientes.NomeFantasia
            lblRazao.Text = suporte.Clientes.RazaoEmpresa
            lblConsultor.Text = suporte.ConsultaCliente()
            lblCnpj.Text = suporte.Clientes.CPFCNPJ
            txtSolicitante.Text = suporte.Solicitante
            cboModulo.Text = suporte.Modulo
            cboSubModulo.Text = suporte.SubModulo
            lblContato.Text = suporte.Clientes.NomeContato
            lblTelefone.Text = suporte.Clientes.TelefoneCliente
            txtOcorrencia.Text = suporte.Ocorrencia
            txtSolucao.Text = suporte.Solucao
            lblInicioAtendimento.Text = suporte.DataHoraInicioAtendimento
            lblUltimoAtendimentoData.Text = suporte.UltimoAtendimentoData
            lblUltimoTecnico.Text = suporte.UltimoTecnicoAtendimento
            lblSistema.Text = suporte.SistemaEmpresa

            suporte = Nothing

            ' Switches to the call tab and starts the elapsed-time timer for the loaded call.
            tabGeral.SelectedTabPage = abaAtendimento

            NovoForm(True)
            txtSolucao.Focus()
            tmrCalculaTempoAtendimento.Enabled = True
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub ExcluirAtendimento()
        Try
            If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then Exit Sub
            ' No is the default button, so pressing Enter cancels the delete.
            If MsgBox("Você confirma a exclusão deste atendimento?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then Exit Sub

            Dim resposta As String = InputBox("Informe o motivo da exclusão!", "Exclusão de Atendimento", "")
            ' A reason that is blank or only spaces cancels the delete.
            If Trim(resposta) = "" Then Exit Sub
            ' The first 100 characters are kept, upper-cased, with apostrophes removed. For
            ' example, "o'k teste" becomes "OK TESTE".
            resposta = Replace(UCase(Mid(resposta, 1, 100)), "'", "")

            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = mdllicenca.Idloja
            suporte.NumeroAtendimento = CDbl(lblNumeroAtendimento.Text)
            suporte.MotivoExclusao = resposta
            suporte.ExcluirAtendimento()

            suporte = Nothing
            ' Clearing the number lifts the open-call guard, so a pending call can be selected
            ' again.
            lblNumeroAtendimento.Text = ""

            NovoForm(False)

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub AbreLembrete()
        Try
            ' The client code is passed to the reminder form through the shared
            ' ConfiguracaoSistema.Lembrete settings, falling back to 0 when the code box is not
            ' numeric.
            ConfiguracaoSistema.Lembrete.CodigoCliente = IIf(IsNumeric(txtCodigoCliente.Text), txtCodigoCliente.Text, 0)
            ConfiguracaoSistema.Lembrete.SetorLembrete = SetorLembrete.SUPORTE

            utilitarios = New cls_utilitarios

            If IsNothing(form_lembrete) Then form_lembrete = New frm_lembrete
            utilitarios.AbreFormGeralPadraoUsarEste(Me, form_lembrete, Nothing, True, False, False)

            ' The reminder text is reloaded after the form call returns so edits made there show
            ' up here.
            CarregaDadosLembrete()

            ' Resetting to 0 keeps a later reminder opened elsewhere from inheritng this client.
            ConfiguracaoSistema.Lembrete.CodigoCliente = 0

            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            utilitarios = Nothing
        Catch ex As Exception
            utilitarios = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CarregaDadosLembrete()
        Try
            suporte = New cls_sistema_suporte
            suporte.IdLojaCadastro = mdllicenca.Idloja
            ' Uses the same fallback as AbreLembrete: a non-numeric code box reads the reminder
            ' for client 0.
            suporte.CodigoCliente = IIf(IsNumeric(txtCodigoCliente.Text), txtCodigoCliente.Text, 0)
            txtLembrete.Text = suporte.CarregaLembrete()
            suporte = Nothing
        Catch ex As Exception
            suporte = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

End Class
