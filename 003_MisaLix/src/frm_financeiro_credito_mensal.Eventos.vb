' Wires the monthly-credit form's keyboard shortcuts, toolbar buttons, grid events and text boxes
' to the form's own routines, and holds the handful of routines that need more than one step. The
' cached objects `form_sistema_desconto`, `utilitarios`, `contratos` and `email` are shared state:
' most are created on first use and reused, while `email` is rebuilt on every save. Contract
' handling runs in a fixed order: `SelecaoContrato` first enables or clears the date editors, then
' `CalculaDataRenovacao` derives the renewal date. Tag insertion relies on
' `PosicaoTextoCorpoMensagem` and `campoTextoFocado`, which the LostFocus handlers of the message
' fields set and the tag grid's LostFocus resets.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports GwCadastro
Imports GwCadastro.Cls
Imports GwCadastro.Cls.Pessoas
Imports GwEnum
Imports GwEnum.Enuns
Imports GwEstoque.Cls
Imports GwEstoque.Cls.Produto
Imports GwEstoque.Cls.Produto.ReciboProduto
Imports GwFinanceiro.Cls
Imports GwFinanceiro.Cls.Produto
Imports GwFinanceiro.Cls.Produto.RecebimentoProduto
Imports GwGestor.Cls
Imports GwGestor.Cls.Contratos
Imports GwGestor.Cls.Encomendas
Imports GwGestor.Cls.Produtos
Imports GwGestor.Cls.Sistema
Imports GwGestor.Cls.Sistema.Mensagem
Imports GwGestor.Cls.Suporte
Imports GwUtil
Imports GwUtilitarios
Imports OfficeOpenXml
Imports OfficeOpenXml.Style
Imports OfficeOpenXml.Table

Partial Public Class frm_financeiro_credito_mensal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks the permission first, then opens the programmed-discount form through `utilitarios`
    ''' and hands focus back to this form. A user without the `DESCONTO_PROGRAMADO`/`Alterar` right
    ''' leaves before any object is created.
    ''' </summary>
    Sub DescontoProgramado()
        Try
            If (Not (VerificaPermissaoUsuario(PerfildoOperadorLogado, GwOffice.EnumGw.DescricaoPerfilEnum.DESCONTO_PROGRAMADO, OperacoesFormularioEnum.Alterar))) Then
                MessageBox.Show("Nível de acesso insuficiente,operação cancelada!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The discount form is created once and kept in a field, so later clicks reopen the
            ' same instance instead of building a new one.
            If (IsNothing(form_sistema_desconto) = True) Then
                form_sistema_desconto = New frm_sistema_programa_desconto()
            End If

            If (IsNothing(utilitarios) = True) Then
                utilitarios = New cls_utilitarios()
            End If

            utilitarios.AbreFormGeralPadraoUsarEste(Me, form_sistema_desconto, GwOffice.EnumGw.DescricaoPerfilEnum.CREDITO_MENSAL, True, False, True)

            ' Brings this form back to the front after the child form has been opened.
            utilDllGlobal.FocaFormulario(Me)

        Catch ex As Exception
            ' Dropping the cached reference makes the next attempt build a fresh discount form
            ' rather than reuse one that failed to open.
            form_sistema_desconto = Nothing
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the combo's visible text to a `RecorrenteOpcao`; the text must match exactly, in upper
    ''' case and with the accent. Any other text, including empty, loads nothing and leaves the
    ''' previous results on screen. The combo's change event and the refresh button both call this.
    ''' </summary>
    Sub CarregaOcorrenciaSelecionada()
        Try
            Select Case cboOpcaoOcorrencia.Text

                Case "TODAS"
                    CarregaOcorrenciaGeracao(RecorrenteOpcao.Todas)
                Case "OCORRÊNCIAS"
                    CarregaOcorrenciaGeracao(RecorrenteOpcao.Processados)
                Case "PENDENTES"
                    CarregaOcorrenciaGeracao(RecorrenteOpcao.Pendentes)

            End Select
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.GestorEnderecos, True)
        End Try
    End Sub

    ''' <summary>
    ''' With a contract chosen, the date editors end up enabled and keep their values. With an empty
    ''' contract, both are blanked and locked. This runs before `CalculaDataRenovacao` when the
    ''' contract combo changes, so the blanked dates are already in place when the renewal is
    ''' recalculated.
    ''' </summary>
    Sub SelecaoContrato()
        Try
            ' Enabling first matters: a selection made after an empty one must undo the earlier
            ' disabling.
            dtDataContrato.Enabled = True
            dtDataRenovacao.Enabled = True

            If (String.IsNullOrEmpty(cboContrato.Text) = True) Then
                ' Setting an empty string instead of a date makes `IsDate` false in
                ' `CalculaDataRenovacao`, so no renewal is computed for a blank contract.
                dtDataContrato.EditValue = ""
                dtDataRenovacao.EditValue = ""
                dtDataRenovacao.Enabled = False
                dtDataContrato.Enabled = False

                Exit Sub
            End If


        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.GestorEnderecos, True)
        End Try
    End Sub

    ''' <summary>
    ''' Renewal date is the contract date plus the contract's month count, found by store id and
    ''' contract name. `AddMonths` keeps the day of month and clamps it to the end of a shorter
    ''' month: a contract dated on the 31st with one month renews on the last day of the next month.
    ''' </summary>
    Sub CalculaDataRenovacao()
        Try
            ' The contract lookup object is created on first use and reused; its store id is set
            ' again on every call.
            If (IsNothing(contratos) = True) Then
                contratos = New cls_gw_sistema_gestor
            End If

            contratos.IdLojaCadastro = mdllicenca.Idloja

            ' Clearing the renewal before any early exit means an invalid date or an empty
            ' contract leaves it blank rather than showing a stale value.
            dtDataRenovacao.EditValue = ""
            If ((IsDate(dtDataContrato.EditValue) = False) Or String.IsNullOrEmpty(cboContrato.Text)) Then
                Exit Sub
            End If

            ' When the lookup finds no contract, the renewal stays blank from the step above.
            If (contratos.Contratos.ConsultaContrato(mdllicenca.Idloja, cboContrato.Text)) Then

                ' A month count of zero or less is treated as one, so a contract stored with 0
                ' months dated on the 10th renews on the 10th of the next month. The corrected
                ' value is written back into the lookup object.
                If (contratos.Contratos.MesesContrato <= 0) Then
                    contratos.Contratos.MesesContrato = 1
                End If

                dtDataRenovacao.EditValue = CDate(dtDataContrato.EditValue).AddMonths(contratos.Contratos.MesesContrato)
            End If


        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.GestorEnderecos, True)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the required fields in order: email, password, SMTP host, then port. The first
    ''' failure shows a message, focuses that field and returns False without saving. Otherwise it
    ''' builds the pipe-joined settings, saves and returns True. An exception shows its message and
    ''' returns False. `exibirMensagem` only controls the success message.
    ''' </summary>
    Function SalvaConfigEmail(exibirMensagem As Boolean) As Boolean
        Try
            Dim configPlano As String = ""
            Dim configRecebimento As String = ""

            If (ValidaEmail(txtEmail.Text) = False) Then
                MsgBox("Necessário informar o email!", MsgBoxStyle.Critical, "Gw")
                txtEmail.Focus()
                Return False
            ElseIf (txtSenha.Text = "") Then
                MsgBox("Necessário informar a senha do email!", MsgBoxStyle.Critical, "Gw")
                txtSenha.Focus()
                Return False
            ElseIf (txtSmtp.Text = "") Then
                MsgBox("Necessário o provedor smtp!", MsgBoxStyle.Critical, "Gw")
                txtSmtp.Focus()
                Return False
            ElseIf (txtPorta.Text = "") Then
                MsgBox("Necessário informar a porta do provedor smtp!", MsgBoxStyle.Critical, "Gw")
                txtPorta.Focus()
                Return False
            End If

            ' The first plan field anchors the string, and fields 2 to 4 are appended with a pipe
            ' only when non-empty. For example, "A", "", "C", "" gives "A|C", so positions are not
            ' kept. If field 1 is empty, the whole setting is empty even when the others are
            ' filled.
            If (Not (String.IsNullOrEmpty(txtConfigPlano1.Text))) Then
                configPlano = txtConfigPlano1.Text & IIf(String.IsNullOrEmpty(txtConfigPlano2.Text), "", "|" & txtConfigPlano2.Text) & IIf(String.IsNullOrEmpty(txtConfigPlano3.Text), "", "|" & txtConfigPlano3.Text) & IIf(String.IsNullOrEmpty(txtConfigPlano4.Text), "", "|" & txtConfigPlano4.Text)
            End If

            If (Not (String.IsNullOrEmpty(txtConfigFormaRecebimento.Text))) Then
                ' Same scheme for payment form and species: "X" and "Y" give "X|Y", and "X" with
                ' an empty species gives "X".
                configRecebimento = txtConfigFormaRecebimento.Text & IIf(String.IsNullOrEmpty(txtConfigEspecie.Text), "", "|" & txtConfigEspecie.Text)
            End If

            email = New cls_email_padrao
            ' This `PlanoConta` value is overwritten by `configPlano` before the save, so only the
            ' pipe-joined text is stored. This read still runs, and any exception it raises goes
            ' to the catch and returns False.
            email.PlanoConta = formPlanoReceitas.PlanoSelecionado
            email.IdLojaCadastro = mdllicenca.Idloja

            email.EmailRemetente = txtEmail.Text
            email.SenhaEmail = txtSenha.Text
            email.Smtp = txtSmtp.Text
            email.PortaSmtp = txtPorta.Text
            email.RequerAutenticacao = chkRequerAutenticacao.Checked
            email.Assunto = txtAssuntoEmail.Text
            email.CorpoEmailSimples = txtCorpoMensagem.Text

            email.PlanoConta = configPlano
            email.FormaRecebimento = configRecebimento
            email.AssuntoAviso = txtAssuntoEmailAviso.Text
            email.CorpoAviso = txtCorpoMensagemAviso.Text

            email.GravaConfigEmail()
            ' The settings object is released after each save; every save builds a new one.
            email = Nothing
            If (exibirMensagem = True) Then
                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Turns each selected row of the clients grid into a maintenance model. Rows with no data row
    ''' behind them, such as group rows, are skipped by the null check. If an error occurs partway,
    ''' the message is shown and the items collected so far are returned. With no selection, the
    ''' result is an empty list.
    ''' </summary>
    Private Function ObterSelecionados() As List(Of GwOffice.Models.gw_sistema_manutencao)
        Dim itensSelecionados As New List(Of GwOffice.Models.gw_sistema_manutencao)
        Try
            Dim indicesSelecionados() As Integer = grdViewClientes.GetSelectedRows()

            If (indicesSelecionados.Length > 0) Then
                For Each indice As Integer In indicesSelecionados
                    If (grdViewClientes.IsValidRowHandle(indice)) Then
                        Dim linhaSelecionada As DataRow = grdViewClientes.GetDataRow(indice)
                        If (Not (IsNothing(linhaSelecionada))) Then
                            itensSelecionados.Add(utilDllGlobal.ConvertDataRowToObject(Of GwOffice.Models.gw_sistema_manutencao)(linhaSelecionada))
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

        Return itensSelecionados
    End Function

    ''' <summary>
    ''' Form-level shortcuts: F3 clears for a new entry, F5 saves, Esc goes back. Keys are ignored
    ''' while the form is disabled, so shortcuts cannot fire during a running operation that
    ''' disables it.
    ''' </summary>
    Private Sub frm_financeiro_credito_mensal_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (Me.Enabled = False) Then Exit Sub

        If (e.KeyCode = Keys.F3) Then
            LimpaCamposLancamento(True)
        End If

        If (e.KeyCode = Keys.F5) Then
            GravaLancamento()
        End If

        If (e.KeyCode = Keys.Escape) Then
            VoltaTela()
        End If
    End Sub

    ''' <summary>
    ''' Because the form is hidden rather than closed, `NovoFormLoad` runs on every show so
    ''' reopening refreshes the screen.
    ''' </summary>
    Private Sub frm_financeiro_credito_mensal_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If (Me.Visible = True) Then
            NovoFormLoad()
        End If
    End Sub

    Private Sub frm_financeiro_credito_mensal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is always cancelled and `VoltaTela` handles leaving, so the form instance
        ' survives to be shown again and reloaded by `VisibleChanged`.
        e.Cancel = True
        VoltaTela()
    End Sub

    Private Sub txtCodigoCliente_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoCliente.EditValueChanged
        ' Runs on every change of the code, so each typed digit triggers a client lookup.
        ConsultaCliente()
    End Sub

    Private Sub txtPlano1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPlano1.KeyDown
        If (e.KeyCode = Keys.F2) Then
            AbreConsultaPlanoConta(False)
        End If
    End Sub

    Private Sub txtCodigoCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoCliente.KeyPress
        ' The typed character is replaced by whatever `SomenteNumeros` returns for it.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtValor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValor.KeyPress
        ' The current text is passed along with the key so the typed character can be judged
        ' against what is already there.
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtValor.Text)
    End Sub

    Private Sub txtFormaPagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFormaPagamento.KeyDown
        If (e.KeyCode = Keys.F2) Then
            AbreFormaPagamento(False)
        End If

        If (e.KeyCode = Keys.Enter) Then
            ' Enter moves on to the contract combo, continuing the entry order.
            cboContrato.Focus()
        End If
    End Sub

    Private Sub txtCodigoCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoCliente.KeyDown
        If (e.KeyCode = Keys.F2) Then
            AbreConsultaCliente()
        End If
    End Sub

    Private Sub btnGravaLancamentoForm_Click(sender As Object, e As EventArgs) Handles btnGravaLancamentoForm.Click
        GravaLancamento()
    End Sub

    Private Sub cboDia_Properties_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboDia.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub grdControlClientes_Click(sender As Object, e As EventArgs) Handles grdControlClientes.Click
    End Sub

    Private Sub grdControlClientes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlClientes.KeyUp
        ' Handled on KeyUp so the grid has already moved its focused row when
        ' `SelecionaClienteLista` reads it.
        If (e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down) Then
            SelecionaClienteLista()
        End If
    End Sub

    Private Sub grdControlClientes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlClientes.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            ExcluiClienteManutencao()
        End If
        If (e.KeyCode = Keys.Enter) Then
            SelecionaClienteLista()
        End If
    End Sub

    Private Sub btnGravaLancamento_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGravaLancamento.ItemClick
        GravaLancamento()
    End Sub

    Private Sub btnGerarManutencao_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnGerarManutencao.ItemClick
        GerarManutencao()
    End Sub

    Private Sub txtDiaInicial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDiaInicial.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub txtDiaFinal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDiaFinal.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub btnNovoLancamento_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNovoLancamento.ItemClick
        LimpaCamposLancamento(True)
    End Sub

    Private Sub btnImprimirListagem_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImprimirListagem.ItemClick
        ImprimeListagem()
    End Sub

    Private Sub btnEnviarEmail_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEnviarEmail.ItemClick
        EnviaPorEmail()
    End Sub

    Private Sub txtPorta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPorta.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub btnSalvaEmail_Click(sender As Object, e As EventArgs) Handles btnSalvaEmail.Click
        SalvaConfigEmail(True)
    End Sub

    Private Sub btnEnviaTeste_Click(sender As Object, e As EventArgs) Handles btnEnviaTeste.Click
        EnviaEmailTeste()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub tabGeral_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tabGeral.SelectedPageChanged
        OcultaCampos(e.Page.Text)
    End Sub

    ''' <summary>
    ''' Only the displayed text changes; the cell values stay as stored. For the flag columns, "1"
    ''' shows as SIM and any other value as NÃO. `valor` is shown as currency in the current
    ''' culture, e.g. 150.5 becomes "R$ 150,50" under pt-BR. Only this grid formats `excluido`.
    ''' </summary>
    Private Sub grdViewClientes_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewClientes.CustomDrawCell
        If (IsNothing(e.CellValue) = False) Then

            If ((e.Column.FieldName = "desativado") Or (e.Column.FieldName = "cobrar") Or (e.Column.FieldName = "excluido")) Then
                e.DisplayText = IIf(e.CellValue.ToString = "1", "SIM", "NÃO")
                e.Appearance.TextOptions.HAlignment = HorzAlignment.Center
            End If

            If (e.Column.FieldName = "valor") Then
                e.DisplayText = CDbl(e.CellValue).ToString("C2")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same display rules as the clients grid, without `excluido`. The empty catch leaves the
    ''' default text when a value cannot be converted.
    ''' </summary>
    Private Sub grdViewCobrancaVinculada_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewCobrancaVinculada.CustomDrawCell
        Try
            If (IsNothing(e.CellValue) = False) Then
                If ((e.Column.FieldName = "desativado") Or (e.Column.FieldName = "cobrar")) Then
                    e.DisplayText = IIf(e.CellValue.ToString = "1", "SIM", "NÃO")
                    e.Appearance.TextOptions.HAlignment = HorzAlignment.Center
                End If

                If (e.Column.FieldName = "valor") Then
                    e.DisplayText = CDbl(e.CellValue).ToString("C2")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Together with the linked grid's handler, this keeps selection in at most one of the two
    ''' grids: selecting here clears the other grid and enables only the link button.
    ''' </summary>
    Private Sub grdViewCobrancaNaoVinculada_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdViewCobrancaNaoVinculada.SelectionChanged
        Try
            If (grdViewCobrancaNaoVinculada.GetSelectedRows.Length > 0) Then
                btnVincularCobranca.Enabled = True

                grdViewCobrancaVinculada.ClearSelection()
            Else
                btnVincularCobranca.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdViewCobrancaVinculada_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdViewCobrancaVinculada.SelectionChanged
        Try
            If (grdViewCobrancaVinculada.GetSelectedRows.Length > 0) Then
                btnDesvincularCobranca.Enabled = True

                grdViewCobrancaNaoVinculada.ClearSelection()
            Else
                btnDesvincularCobranca.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdViewCobrancaNaoVinculada_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdViewCobrancaNaoVinculada.CustomDrawCell
        Try
            If (IsNothing(e.CellValue) = False) Then
                If ((e.Column.FieldName = "desativado") Or (e.Column.FieldName = "cobrar")) Then
                    e.DisplayText = IIf(e.CellValue.ToString = "1", "SIM", "NÃO")
                    e.Appearance.TextOptions.HAlignment = HorzAlignment.Center
                End If

                If (e.Column.FieldName = "valor") Then
                    e.DisplayText = CDbl(e.CellValue).ToString("C2")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnVincularCobranca_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVincularCobranca.ItemClick
        VincularCobranca()
    End Sub

    Private Sub btnDesvincularCobranca_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDesvincularCobranca.ItemClick
        DesvincularCobranca()
    End Sub

    Private Sub btnTransferenciaRevenda_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTransferenciaRevenda.ItemClick
        TransferirRevenda()
    End Sub

    Private Sub grdViewClientes_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles grdViewClientes.SelectionChanged
        HabilitarBotoes()
    End Sub

    Private Sub grdControlClientes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlClientes.DoubleClick
        SelecionaClienteLista()
    End Sub

    ''' <summary>
    ''' The checks run in sequence, so a later match overrides an earlier one: no charge beats a
    ''' master link, which beats having a link. A row with `possui_vinculo` true, `id_master` 5 and
    ''' `cobrar` 0 is drawn dark red. If a column is missing or cannot be converted, the empty catch
    ''' leaves the default style.
    ''' </summary>
    Private Sub grdViewClientes_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles grdViewClientes.RowStyle
        Try
            Dim linha As DataRow
            linha = grdViewClientes.GetDataRow(e.RowHandle)
            If (Not IsNothing(linha)) Then
                If (linha("possui_vinculo") = True) Then
                    e.Appearance.BackColor = Color.DarkGreen
                    e.Appearance.ForeColor = Color.White
                End If

                If (CInt(linha("id_master")) > 0) Then
                    e.Appearance.BackColor = Color.GreenYellow
                    e.Appearance.ForeColor = Color.Black
                End If

                If (CInt(linha("cobrar")) = 0) Then
                    e.Appearance.BackColor = Color.DarkRed
                    e.Appearance.ForeColor = Color.White
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnAtivarCobranca_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAtivarCobranca.ItemClick
        AtivarDesativarCobranca(True)
    End Sub

    Private Sub btnDesativarCobranca_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDesativarCobranca.ItemClick
        AtivarDesativarCobranca(False)
    End Sub

    Private Sub btnAlterarValorManutencao_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAlterarValorManutencao.ItemClick
        AlterarValorManutencao()
    End Sub

    Private Sub grdViewTags_DoubleClick(sender As Object, e As EventArgs) Handles grdViewTags.DoubleClick
        InsereTagNoTexto()
    End Sub

    Private Sub txtAssuntoEmail_GotFocus(sender As Object, e As EventArgs) Handles txtAssuntoEmail.GotFocus
    End Sub

    Private Sub txtCorpoMensagem_GotFocus(sender As Object, e As EventArgs) Handles txtCorpoMensagem.GotFocus
    End Sub


    Private Sub txtCorpoMensagem_LostFocus(sender As Object, e As EventArgs) Handles txtCorpoMensagem.LostFocus
        ' The exact-type test matters because the memo and single-line boxes each have their own
        ' handler. The caret position and field are saved so a later double-click on the tag grid
        ' knows where `InsereTagNoTexto` should insert.
        If (sender.GetType Is GetType(MemoEdit) = True) Then
            Dim campotexto As MemoEdit

            campotexto = sender
            PosicaoTextoCorpoMensagem = campotexto.SelectionStart
            campoTextoFocado = sender
        End If
    End Sub

    Private Sub txtAssuntoEmail_LostFocus(sender As Object, e As EventArgs) Handles txtAssuntoEmail.LostFocus, txtAssuntoEmailAviso.LostFocus
        ' Shared by both subject boxes, with the same exact-type test: a control whose type merely
        ' derives from `TextEdit` would not be recorded here.
        If (sender.GetType Is GetType(TextEdit) = True) Then
            Dim campotexto As TextEdit

            campotexto = sender
            PosicaoTextoCorpoMensagem = campotexto.SelectionStart
            campoTextoFocado = sender
        End If
    End Sub

    Private Sub grdViewTags_LostFocus(sender As Object, e As EventArgs) Handles grdViewTags.LostFocus
        ' Resetting here means a tag can only be inserted from a double-click made right after
        ' leaving a text field; the reset comes after that double-click is handled.
        PosicaoTextoCorpoMensagem = 0
        campoTextoFocado = Nothing
    End Sub

    Private Sub btnBanco_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnBanco.ItemClick
        Gravarbanco()
    End Sub

    Private Sub btnAlteraPlanoConta_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAlteraPlanoConta.ItemClick
        AlteraPlanoConta()
    End Sub

    Private Sub btnFiltrarStatus_Click(sender As Object, e As EventArgs) Handles btnFiltrarStatus.Click
        CarregaListagemManutencao()
    End Sub

    Private Sub btnAlterarDataCobranca_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAlterarDataCobranca.ItemClick
        AlterarDataCobranca()
    End Sub

    Private Sub btnDescontoProgramado_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDescontoProgramado.ItemClick
        DescontoProgramado()
    End Sub

    Private Sub cboOpcaoOcorrencia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOpcaoOcorrencia.SelectedIndexChanged
        CarregaOcorrenciaSelecionada()
    End Sub

    Private Sub btnAtualizaOcorrencias_Click(sender As Object, e As EventArgs) Handles btnAtualizaOcorrencias.Click
        CarregaOcorrenciaSelecionada()
    End Sub

    Private Sub txtConfigPlano1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtConfigPlano1.KeyDown
        If (e.KeyCode = Keys.F2) Then
            AbreConsultaPlanoConta(True)
        End If
    End Sub

    Private Sub txtConfigFormaRecebimento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtConfigFormaRecebimento.KeyDown
        If (e.KeyCode = Keys.F2) Then
            AbreFormaPagamento(True)
        End If

    End Sub

    Private Sub txtCorpoMensagemAviso_LostFocus(sender As Object, e As EventArgs) Handles txtCorpoMensagemAviso.LostFocus
        ' Same bookkeeping for the notice body, so tags can be inserted there too.
        If (sender.GetType Is GetType(MemoEdit) = True) Then
            Dim campotexto As MemoEdit

            campotexto = sender
            PosicaoTextoCorpoMensagem = campotexto.SelectionStart
            campoTextoFocado = sender
        End If
    End Sub

    Private Sub tcEmail_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles tcEmail.SelectedPageChanged
        ' Tags are reloaded on every switch between the email pages.
        CarregaTags()
    End Sub

    Private Sub cboContrato_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboContrato.SelectedIndexChanged
        ' Choosing a contract also recalculates renewal, as does a change of the contract date.
        SelecaoContrato()
        CalculaDataRenovacao()
    End Sub

    Private Sub dtDataContrato_EditValueChanged(sender As Object, e As EventArgs) Handles dtDataContrato.EditValueChanged
        ' Any change to the contract date recalculates the renewal; clearing the date leaves the
        ' renewal blank.
        CalculaDataRenovacao()

    End Sub
End Class
