' Manages the email side of the frm_mala_direta_novo mail merge: it lists, loads and deletes
' stored email templates, saves SMTP settings, sends a campaign on a worker thread, and searches
' past campaigns. Each data operation builds a new cls_cadastro_cliente, sets
' MalaDireta.IdLojaCadastro to Idloja, calls one MalaDireta method, and then sets the shared
' clientes field back to Nothing. To send, EnviarEmailCliente validates the inputs, saves the SMTP
' settings through GravaEmailConfig, copies the template name and subject into fields, starts
' EnvioEmailThread, and then loops in MonitoraThread on the UI thread until the worker stops.
' Errors appear in message boxes titled Gw, except on the worker thread, where they are logged.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports GwUtilitarios

Partial Public Class frm_mala_direta_novo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Scratch reference reused by many methods: each one assigns a new instance, uses it for one
    ''' call and clears it, so no state carries over from one call to the next.
    ''' </summary>
    Private clientes As cls_cadastro_cliente
    Private utilitarios As cls_utilitarios
    Private email As cls_email_padrao
    ''' <summary>
    ''' Worker started by EnviarEmailCliente; MonitoraThread polls its ThreadState to tell when
    ''' sending has ended.
    ''' </summary>
    Private threadEnvio As Threading.Thread
    ''' <summary>
    ''' When True, EnviarEmailCliente skips the client-grid checks, and the flag is passed on to
    ''' EnviarEmailMalaDireta.
    ''' </summary>
    Private emailTeste As Boolean
    ''' <summary>
    ''' Cleared before each send and set by EnvioEmailThread when it catches an exception, so
    ''' MonitoraThread can skip its success message.
    ''' </summary>
    Private envioFalhou As Boolean
    ''' <summary>
    ''' This field and the next one hold copies of the combo text and subject text, taken on the UI
    ''' thread before the worker starts, so the worker reads plain strings instead of the controls.
    ''' </summary>
    Private nomeModeloEnvio As String
    Private assuntoEnvio As String

    Friend WithEvents txtEmailBase As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents grdControlModelos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewModelos As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtNomeModeloEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkSemClienteRevenda As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblStatusEnvioEmail As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblNumeroModelo As DevExpress.XtraEditors.LabelControl

#Region "Modelos Email"
    ''' <summary>
    ''' With paraObjCombo True, refills the template combo with the nome_modelo of each listed row;
    ''' otherwise it binds the same listing straight to the template grid and fits its columns.
    ''' </summary>
    Public Sub CarregaModelosEmailCadastrados(paraObjCombo As Boolean)
        Try

            Dim tbListagem As DataTable = New DataTable

            clientes = New cls_cadastro_cliente

            clientes.MalaDireta.IdLojaCadastro = Idloja

            If paraObjCombo Then
                ' Clearing the combo first keeps names from being added twice when this runs
                ' again.
                Me.cboModeloCadastrados.Properties.Items.Clear()
                tbListagem = clientes.MalaDireta.CarregaListagemModelos
                ' An empty listing leaves the combo empty; names are added in the order the
                ' listing returns its rows.
                For i As Integer = 0 To tbListagem.Rows.Count - 1
                    Me.cboModeloCadastrados.Properties.Items.Add(tbListagem.Rows(i).Item("nome_modelo"))
                Next
            Else
                Me.grdControlModelos.DataSource = clientes.MalaDireta.CarregaListagemModelos
                Me.grdViewModelos.BestFitColumns()
            End If

            clientes = Nothing

        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' After a Yes/No prompt whose default button is No, deletes the focused grid template,
    ''' identified by its nome_modelo and the store id, then reloads the grid and resets the editor
    ''' through NovoModeloEtiqueta.
    ''' </summary>
    Public Sub ExcluiModeloEmail()
        Try
            ' With no rows or no focused row there is nothing to delete, so it returns without a
            ' message.
            If Me.grdViewModelos.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = Me.grdViewModelos.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            If MsgBox("Você deseja realmente excluir este modelo:" & dr.Item("nome_modelo").ToString, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub

            clientes = New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja
            clientes.MalaDireta.NomeModeloEmail = dr.Item("nome_modelo").ToString
            clientes.MalaDireta.ExcluiModeloEmail()
            clientes = Nothing
            ' Refreshes the grid; NovoModeloEtiqueta then reloads both the grid and the combo, so
            ' the deleted name also leaves the combo.
            Me.CarregaModelosEmailCadastrados(False)

            Me.NovoModeloEtiqueta()
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Clears the name, the number label and the rich-text body, then reloads both template lists
    ''' so they reflect the stored templates.
    ''' </summary>
    Public Sub NovoModeloEtiqueta()
        Try
            Me.txtNomeModeloEmail.Text = ""
            Me.lblNumeroModelo.Text = ""
            Me.txtEmailBase.Text = Nothing
            Call CarregaModelosEmailCadastrados(True)
            Call CarregaModelosEmailCadastrados(False)
            Me.txtNomeModeloEmail.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the focused row's template body into the rich editor through LoadDocument and copies
    ''' its name and number into the form.
    ''' </summary>
    Public Sub CarregaModeloEmailSelecionado()
        Try

            If Me.grdViewModelos.RowCount <= 0 Then Exit Sub
            Dim dr As DataRow = Me.grdViewModelos.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub

            ' Disabling the form blocks further clicks while the document loads; the catch block
            ' re-enables it so that a failure does not leave the form locked.
            Me.Enabled = False

            clientes = New cls_cadastro_cliente

            clientes.MalaDireta.IdLojaCadastro = Idloja
            clientes.MalaDireta.NomeModeloEmail = dr.Item("nome_modelo").ToString
            Me.lblNumeroModelo.Text = dr.Item("numero_modelo").ToString

            Me.txtEmailBase.LoadDocument(clientes.MalaDireta.CarregaModeloSelecionado)
            clientes = Nothing
            Me.txtNomeModeloEmail.Text = dr.Item("nome_modelo").ToString
            Me.Enabled = True
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
        Catch ex As Exception
            Me.Enabled = True
            clientes = Nothing
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Only "Email" does any work here: it fills the template combo and the SMTP fields. "Grupo",
    ''' "Etiquetas" and any other value leave the form unchanged.
    ''' </summary>
    Public Sub SelecionaTabDestino(tabSelecionada As String)
        Try
            Select Case tabSelecionada
                Case "Grupo"
                Case "Etiquetas"
                Case "Email"
                    Call CarregaModelosEmailCadastrados(True)
                    Call CarregaConfigEmail()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub


#Region "Envio de Email"
    ''' <summary>
    ''' Copies the stored sender, password, server, port and authentication flag into the form only
    ''' when MalaDireta.CarregaConfigEmail returns True; otherwise the fields keep their current
    ''' text.
    ''' </summary>
    Public Sub CarregaConfigEmail()
        Try

            clientes = New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja

            If clientes.MalaDireta.CarregaConfigEmail Then
                Me.txtRemetente.Text = clientes.MalaDireta.EmailRemetente
                Me.txtSenhaEmail.Text = clientes.MalaDireta.SenhaEmail
                Me.txtsmtp.Text = clientes.MalaDireta.Smtp
                Me.txtPortaSmtp.Text = clientes.MalaDireta.PortaSmtp
                Me.chkRequerAutenticacao.Checked = clientes.MalaDireta.RequerAutenticacao
            End If

            clientes = Nothing

        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Checks that a template is chosen, that the subject is not blank and, unless emailTeste is
    ''' set, that the client grid has a focused row. GravaEmailConfig must then succeed, which both
    ''' validates and saves the SMTP settings, before the worker starts.
    ''' </summary>
    Public Sub EnviarEmailCliente()
        Try

            If Me.cboModeloCadastrados.Text = "" Then
                MsgBox("Necessário selecionar o modelo do email!", MsgBoxStyle.Critical, "Gw")
                Me.cboModeloCadastrados.Focus()
                Exit Sub
            End If

            If Trim(Me.txtAssuntoEmail.Text) = "" Then
                MsgBox("Necessário informar o assunto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Me.txtAssuntoEmail.Focus()
                Exit Sub
            End If

            If Not Me.emailTeste Then

                If Me.grdViewClientes.RowCount <= 0 Then
                    MsgBox("Necessário seleconar os clientes,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

                If IsNothing(Me.grdViewClientes.GetFocusedDataRow) Then
                    MsgBox("Necessário seleconar os clientes,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

            End If

            ' False means a validation message was already shown or saving failed, so the send
            ' stops here.
            If GravaEmailConfig(False) = False Then Exit Sub


            MessageBox.Show("O envio dos email será enviado em segundo plano, não feche este formulário, apenas minimize-o!",
                        "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Both send buttons stay disabled until MonitoraThread sees the worker end, so a
            ' second send cannot start while one is running.
            Me.btnEmailEnvio.Enabled = False
            Me.btnEmailTeste.Enabled = False

            Me.nomeModeloEnvio = Me.cboModeloCadastrados.Text
            Me.assuntoEnvio = Me.txtAssuntoEmail.Text
            ' Reset so that a failure from an earlier send does not hide this send's success
            ' message.
            Me.envioFalhou = False
            Me.threadEnvio = New Threading.Thread(AddressOf EnvioEmailThread)
            Me.threadEnvio.Start()

            ' Does not return until the worker stops; the loop inside processes window messages so
            ' the form stays responsive.
            MonitoraThread()

        Catch ex As Exception
            ' Restores the form and buttons if anything before or during thread start-up throws.
            Me.Enabled = True
            Me.btnEmailTeste.Enabled = True
            Me.btnEmailEnvio.Enabled = True
            Me.utilitarios.BarraProgressoFecha()
            Me.utilitarios = Nothing
            Me.clientes = Nothing
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Polls threadEnvio on the UI thread and flips the status label's visibility on each pass so
    ''' that it blinks. Running and WaitSleepJoin count as still sending; any other state, such as
    ''' Stopped, re-enables the buttons, hides the label and leaves the loop.
    ''' </summary>
    Public Sub MonitoraThread()
        Try
            Dim encerrar As Boolean = False
            While Not encerrar
                If Me.lblStatusEnvioEmail.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                    Me.lblStatusEnvioEmail.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Else
                    Me.lblStatusEnvioEmail.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                End If
                Select Case Me.threadEnvio.ThreadState
                    Case Threading.ThreadState.Running
                        Me.lblStatusEnvioEmail.Caption = "Enviando email aguarde..."
                    Case Threading.ThreadState.WaitSleepJoin
                        Me.lblStatusEnvioEmail.Caption = "Enviando email aguarde..."
                    Case Else
                        Me.btnEmailTeste.Enabled = True
                        Me.btnEmailEnvio.Enabled = True
                        Me.lblStatusEnvioEmail.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                        Exit While
                End Select
                ' Processes pending window messages on each pass so the blinking label repaints
                ' and the form can be minimized while the loop runs.
                Application.DoEvents()
            End While
            Application.DoEvents()
            ' Shown when the loop ends, unless EnvioEmailThread flagged a failure in envioFalhou
            ' (the error was already shown and logged there).
            If Not Me.envioFalhou Then
                MessageBox.Show("Operação concluída com sucesso!",
                    "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            Me.btnEmailTeste.Enabled = True
            Me.btnEmailEnvio.Enabled = True
            Me.lblStatusEnvioEmail.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ' Failures in the monitor are logged under the Cadastro module as well as shown.
            MdlFuncoesGerais.utilDllGlobal.GravaErroGeral(ex, GwUtilitarios.ModuloSistema.Cadastro, True)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the worker thread started by EnviarEmailCliente. Exceptions are logged under the
    ''' Mensagens module and flagged in envioFalhou.
    ''' </summary>
    Public Sub EnvioEmailThread()
        Try
            ' Uses its own local instance instead of the shared clientes field, which the
            ' UI-thread methods keep creating and clearing.
            Dim clientesEnvio As New cls_cadastro_cliente
            utilitarios = New cls_utilitarios()
            clientesEnvio.MalaDireta.IdLojaCadastro = Idloja

            clientesEnvio.MalaDireta.NomeModeloEmail = Me.nomeModeloEnvio
            clientesEnvio.MalaDireta.AssuntoEmail = Me.assuntoEnvio
            ' Passes the test flag, the client grid view and the cls_utilitarios instance to
            ' EnviarEmailMalaDireta, which does the actual sending.
            clientesEnvio.MalaDireta.EnviarEmailMalaDireta(Me.emailTeste, Me.grdViewClientes, utilitarios)

        Catch ex As Exception
            Me.envioFalhou = True
            MdlFuncoesGerais.utilDllGlobal.GravaErroGeral(ex, GwUtilitarios.ModuloSistema.Mensagens, True)
        End Try
    End Sub
#End Region

#End Region

#Region "Campanha"
    ''' <summary>
    ''' Hides all three search inputs, then shows only the ones the chosen option needs: both date
    ''' pickers for "Período", the criterion box for the text and number options. An option not
    ''' listed leaves all three hidden.
    ''' </summary>
    Public Sub OcultaCamposProcura()
        Try
            Me.lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.lciCriterio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            Select Case Me.cboOpcaoProcura.Text
                Case "Período"
                    Me.lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Case "Nome", "Email", "Modelo", "Assunto", "Nº Campanha", "Nome Operador"
                    Me.lciCriterio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Validates the inputs for the chosen search mode, binds the matching campaigns to the result
    ''' grid, then loads the listing for the focused campaign.
    ''' </summary>
    Public Sub ConsultaCampanhas()
        Try

            Select Case Me.cboOpcaoProcura.Text
                Case "Período"
                    If Not IsDate(Me.dtpInicial.EditValue) Then
                        MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                        Me.dtpInicial.Focus()
                        Exit Sub
                    End If
                    If Not IsDate(Me.dtpFinal.EditValue) Then
                        MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                        Me.dtpFinal.Focus()
                        Exit Sub
                    End If
                    ' Example: a start date of the 10th and an end date of the 5th of the same
                    ' month is rejected; equal dates pass.
                    If CDate(Me.dtpInicial.EditValue) > CDate(Me.dtpFinal.EditValue) Then
                        MsgBox("Data inicial superior a data final!", MsgBoxStyle.Critical, "Gw")
                        Me.dtpInicial.Focus()
                        Exit Sub
                    End If
                Case "Nome", "Email", "Modelo", "Assunto", "Nome Operador"
                    If Trim(Me.txtCriterio.Text) = "" Then
                        MsgBox("Necessário informar o critério!", MsgBoxStyle.Critical, "Gw")
                        Me.txtCriterio.Focus()
                        Exit Sub
                    End If
                Case "Nº Campanha"
                    ' Example: "abc" fails IsNumeric, "0" or "-3" fail the check below, and "12"
                    ' passes both.
                    If Not IsNumeric(Me.txtCriterio.Text) Then
                        MsgBox("Necessário informar o numero da campanha!", MsgBoxStyle.Critical, "Gw")
                        Me.txtCriterio.Focus()
                        Exit Sub
                    End If
                    If CDbl(Me.txtCriterio.Text) <= 0 Then
                        MsgBox("Necessário informar o numero da campanha!", MsgBoxStyle.Critical, "Gw")
                        Me.txtCriterio.Focus()
                        Exit Sub
                    End If
            End Select

            clientes = New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja

            ' The mode text and all three filter values are passed whatever the mode; any error
            ' from CDate converting the picker values is reported by the catch.
            Me.grdControlResultado.DataSource = clientes.MalaDireta.ConsultaCampanha(Me.cboOpcaoProcura.Text, CDate(Me.dtpInicial.EditValue), CDate(Me.dtpFinal.EditValue), Me.txtCriterio.Text)
            Me.grdViewResultado.BestFitColumns()

            clientes = Nothing

            ' Runs after binding so that the detail grid matches the newly focused result row, or
            ' is emptied when there is none.
            Call CarregaListagemCampanha()

        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Clears the detail grid first so it stays empty whenever no result row is focused, then loads
    ''' the listing for the focused campaign using its numero_companha value.
    ''' </summary>
    Public Sub CarregaListagemCampanha()
        Try

            Me.grdControlListagem.DataSource = Nothing

            If Me.grdViewResultado.RowCount <= 0 Then Exit Sub

            Dim dr As DataRow = Me.grdViewResultado.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub

            clientes = New cls_cadastro_cliente

            clientes.MalaDireta.IdLojaCadastro = Idloja
            clientes.MalaDireta.NumeroCampanha = CDbl(dr.Item("numero_companha").ToString)

            Me.grdControlListagem.DataSource = clientes.MalaDireta.CarregaListagemCampanha

            Me.grdViewListagem.BestFitColumns()

            clientes = Nothing

        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
#End Region

#Region "Funções Uteis"
    ''' <summary>
    ''' Unchecks chkSemClienteRevenda and enables it only while chkSomenteGw is checked, so it is
    ''' always left unchecked when it becomes disabled; errors are logged under the Recebimento
    ''' module without a message.
    ''' </summary>
    Public Sub StatusCampoRevenda()
        Try
            Me.chkSemClienteRevenda.Checked = False
            Me.chkSemClienteRevenda.Enabled = False
            If Me.chkSomenteGw.Checked Then Me.chkSemClienteRevenda.Enabled = True
        Catch ex As Exception
            MdlFuncoesGerais.utilDllGlobal.GravaErroGeral(ex, GwUtilitarios.ModuloSistema.Recebimento, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the sender address, SMTP server, port and password in that order, stopping at the
    ''' first failure with a message and focus on that field, then saves all five settings. Returns
    ''' True only after GravaConfigEmail completes; after an exception it shows the message and
    ''' falls through to the default False.
    ''' </summary>
    Public Function GravaEmailConfig(mostrarMsg As Boolean) As Boolean
        Try

            If Not MdlFuncoesGerais.ValidaEmail(Me.txtRemetente.Text) Then
                MsgBox("Email inválido!", MsgBoxStyle.Critical, "Gw")
                Me.txtRemetente.Focus()
                Return False
            End If

            If Me.txtsmtp.Text = "" Then
                MsgBox("Provedor smtp inválido!", MsgBoxStyle.Critical, "Gw")
                Me.txtsmtp.Focus()
                Return False
            End If

            If Not IsNumeric(Me.txtPortaSmtp.Text) Then
                MsgBox("Porta smtp inválida!", MsgBoxStyle.Critical, "Gw")
                Me.txtPortaSmtp.Focus()
                Return False
            End If

            ' Example: "587" passes; "0" or "-25" pass IsNumeric but fail here. Numeric text
            ' beyond the Integer range makes CInt throw, and the catch reports it.
            If CInt(Me.txtPortaSmtp.Text) <= 0 Then
                MsgBox("Porta smtp inválida!", MsgBoxStyle.Critical, "Gw")
                Me.txtPortaSmtp.Focus()
                Return False
            End If

            If Trim(Me.txtSenhaEmail.Text) = "" Then
                MsgBox("Senha smtp inválida!", MsgBoxStyle.Critical, "Gw")
                Me.txtSenhaEmail.Focus()
                Return False
            End If


            clientes = New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja

            clientes.MalaDireta.EmailRemetente = Me.txtRemetente.Text
            clientes.MalaDireta.Smtp = Me.txtsmtp.Text
            clientes.MalaDireta.PortaSmtp = Me.txtPortaSmtp.Text
            clientes.MalaDireta.SenhaEmail = Me.txtSenhaEmail.Text
            clientes.MalaDireta.RequerAutenticacao = Me.chkRequerAutenticacao.Checked
            clientes.MalaDireta.GravaConfigEmail()

            clientes = Nothing

            ' mostrarMsg lets a direct save confirm to the user, while EnviarEmailCliente passes
            ' False so no extra message appears during a send.
            If mostrarMsg Then MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            Return True

        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Function
#End Region

End Class
