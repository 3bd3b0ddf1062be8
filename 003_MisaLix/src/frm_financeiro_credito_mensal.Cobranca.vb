' Runs the actions of the monthly credit form on the rows selected in the clients grid. Most
' actions follow one path: read the selected row handles, fetch each client's maintenance record
' through gestorLicenca.ObterDadosManutencao by codigo_cliente, change fields, and pack the
' records and any history entries into a GestorLicencaViewModel. The operator name and code are
' set on gestorLicenca before it saves the model, and CarregaListagemManutencao then reloads the
' grid. Dialog forms are created on first use and reused after that. Tag insertion keeps its state
' between calls in campoTextoFocado and PosicaoTextoCorpoMensagem.
Imports GwEnum
Imports GwGestorDll
Imports GwOffice.Models
Imports GwUtilitarios
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Partial Public Class frm_financeiro_credito_mensal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Enables the transfer button and the three ribbon groups only while at least one client row
    ''' is selected, so actions on selected clients cannot start with an empty selection.
    ''' </summary>
    Public Sub HabilitarBotoes()
        Try
            If grdViewClientes.GetSelectedRows.Length <= 0 Then
                Me.btnTransferenciaRevenda.Enabled = False
                Me.rpgAtivarDesativarCobranca.Enabled = False
                Me.rpgAlterarValorManutencao.Enabled = False
                Me.rpgFinanceiro.Enabled = False
            Else
                Me.btnTransferenciaRevenda.Enabled = True
                Me.rpgAtivarDesativarCobranca.Enabled = True
                Me.rpgAlterarValorManutencao.Enabled = True
                Me.rpgFinanceiro.Enabled = True
            End If

            ' The link-operations group ignores the selection and depends only on the logged-in
            ' profile's permission, so it is set on every call.
            Me.rpgOperacaoVinculo.Enabled = VerificaPermissaoUsuario(PerfildoOperadorLogado, GwOffice.EnumGw.DescricaoPerfilEnum.Vinculação_Provedor, GwCadastro.OperacoesFormularioEnum.Ativar_Desativar_Operacao_Do_Botao)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <Sumary> 
    ''' Desativa ou Ativa a cobrança para os clientes selecionados
    ''' </Sumary>
    Public Sub AtivarDesativarCobranca(ativar As Boolean)
        ' Starts as an empty model so the catch block that reverts changes always has an object to
        ' pass, even if the snapshot below is never taken.
        Dim clone = New GestorLicencaViewModel()
        Try
            Dim selecionados = grdViewClientes.GetSelectedRows()
            'Variavel que será passada por paremetro para o gestorLicença
            Dim param As New GestorLicencaViewModel With
            {
                .Manutencoes = New Generic.List(Of gw_sistema_manutencao),
                .Ocorrencias = New Generic.List(Of gw_sistema_historico)
            }

            ' With no selection, no confirmation is shown, and the empty lists still go on to the
            ' snapshot and the save call below.
            If selecionados.Length > 0 Then
                ' Button2 (No) is the default, so pressing Enter cancels.
                If MessageBox.Show(Me, $"Tem certeza de que deseja {IIf(ativar, "ATIVAR", "DESATIVAR")} a cobrança para este(s) cliente(s)?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Return
                End If

                ' Created here if missing; the other actions in this file use gestorLicenca as it
                ' already stands.
                If IsNothing(gestorLicenca) Then gestorLicenca = New GwGestorDll.AppEvraFen.Funcoes

                'Obtém os dados que vão ser atualizados
                gestorLicenca.NomeOperador = NomeUsuarioAbertura
                gestorLicenca.CodigoOperador = CodigoUsuarioAbertura

                For Each linha In selecionados
                    Dim dataRow = grdViewClientes.GetDataRow(linha)

                    If IsNothing(dataRow) = False Then

                        ' Only the first maintenance record returned for the client is used;
                        ' clients with no record are skipped.
                        Dim manutencao = gestorLicenca.ObterDadosManutencao(dataRow("codigo_cliente")).FirstOrDefault

                        If IsNothing(manutencao) = False Then
                            param.Manutencoes.Add(manutencao)
                        End If
                    End If
                Next
            End If

            ' The snapshot is taken after the records are loaded and before the loop changes
            ' cobrar and adds history entries. The provider-failure branch passes it to
            ' GravarDadosGestorLicenca when the user chooses to revert.
            clone = param.Clone

            ' When deactivating, the reason is asked once per record, so three selected clients
            ' mean three prompts, each stored with its own history entry.
            For Each m In param.Manutencoes
                Dim motivo As String = "COBRANÇA ATIVADA COM SUCESSO!" 'Caso a ação seja pra ativar.

                'Caso a ação seja para desativar, exige que seja informado o motivo e este deve ser gravado na ocorrência
                If ativar = False Then
                    motivo = InputBox("Insira um motivo para desativação da cobrança", "Gw")

                    ' InputBox returns an empty string on Cancel. Returning here skips the save
                    ' for every client, including those already handled in earlier passes of this
                    ' loop.
                    If String.IsNullOrEmpty(motivo) Then
                        MessageBox.Show(Me, "Operação cancelada, motivo para desativação da cobrança não foi informado!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                End If

                If IsNothing(m) = False Then

                    ' cobrar is stored as 1 for active and 0 for inactive.
                    m.cobrar = IIf(ativar, 1, 0)

                    'adiciona o registro da ocorrência
                    Dim ocorrencia = New gw_sistema_historico With {
                        .codigo_cliente = m.codigo_cliente,
                        .operacao = $"{IIf(ativar, "ATIVAR", "DESATIVAR")} COBRANÇA PARA O CLIENTE",
                        .conteudo = motivo
                    }

                    param.Ocorrencias.Add(ocorrencia)
                End If
            Next

            Try
                ' Per the message below, a failure here means the local database was already
                ' written and only the send to the provider failed.
                gestorLicenca.GravaDadosManutencaoProvedor(param, True)
            Catch ex As Exception
                ' Yes is the default button here, so the revert is the action Enter picks. The
                ' grid is reloaded whichever answer is given.
                If MessageBox.Show(Me, "As alterações foram gravadas no banco de dados local, mas a tentativa de enviar as alterações ao provedor falhou." & Environment.NewLine & "Deseja reverter as alterações feitas no banco local?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    'Reverte as alterações no banco local caso não queira subir as alterações pro provedor
                    gestorLicenca.GravarDadosGestorLicenca(clone)
                End If

                CarregaListagemManutencao()
            End Try

            CarregaListagemManutencao()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <Sumary> 
    ''' Altera o valor da manutenção para os clientes selecionados
    ''' </Sumary>
    Public Sub AlterarValorManutencao()
        Try
            Dim novoValor As String = ""
            Dim param = New GestorLicencaViewModel()
            ' Cancel returns an empty string, which leads to the return below before the selection
            ' is even checked.
            novoValor = InputBox("Insira um novo valor para a manutenção", "Gw")
            ' Dots are stripped as thousands separators before parsing. For example, "1.250,50"
            ' becomes "1250,50", which Double.TryParse reads as 1250.5 under a culture whose
            ' decimal separator is the comma.
            novoValor = novoValor.Replace(".", "")
            Dim valorCasting As Double = 0

            If String.IsNullOrEmpty(novoValor) Then Return

            Dim selecionados = grdViewClientes.GetSelectedRows()

            If selecionados.Length <= 0 Then
                MessageBox.Show(Me, "Selecione ao menus um registro para efetuar esta operação!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            Else
                If Double.TryParse(novoValor, valorCasting) = False Then
                    MessageBox.Show(Me, "Operação cancelada! Valor informado encontra-se em um formato incorreto!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                Else
                    ' Zero and negative amounts are rejected, so every saved value is greater than
                    ' zero.
                    If valorCasting <= 0 Then
                        MessageBox.Show(Me, "Operação cancelada! Valor informado inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return
                    End If
                End If
                ' Button2 (No) is the default answer in the confirmation.
                If MessageBox.Show(Me, $"Tem certeza de que deseja Alterar o valor da manutenção para {utilDllGlobal.FormataMoedaBrasil(valorCasting, True, 2)} o(s) cliente(s) selecionado(s)?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Return
            End If

            param.Manutencoes = New Generic.List(Of gw_sistema_manutencao)

            'obtém os dados que vão ser atualizados
            For Each linha In selecionados
                Dim dataRow = grdViewClientes.GetDataRow(linha)

                If IsNothing(dataRow) = False Then

                    Dim manutencao = gestorLicenca.ObterDadosManutencao(dataRow("codigo_cliente")).FirstOrDefault

                    If IsNothing(manutencao) = False Then

                        ' The history entry is built before valor is overwritten, so its text
                        ' holds both the old and the new amount, such as 100 to 150 in currency
                        ' format.
                        Dim ocorrencia = New gw_sistema_historico With {
                        .codigo_cliente = manutencao.codigo_cliente,
                        .operacao = "ALTERAR VALOR DA MANUTENÇÃO",
                        .conteudo = $"O valor da manutenção para o cliente {manutencao.fantasia} com o código {manutencao.codigo_cliente}, foi alterado de {manutencao.valor.ToString("C2")} para {valorCasting.ToString("C2")}"
                        }

                        'atribui o novo valor da manutenção
                        manutencao.valor = valorCasting

                        param.Manutencoes.Add(manutencao)
                        ' The history list is created only when the first record is found. If no
                        ' selected client has a record, Ocorrencias stays Nothing in the saved
                        ' model.
                        If IsNothing(param.Ocorrencias) Then param.Ocorrencias = New Generic.List(Of gw_sistema_historico)
                        param.Ocorrencias.Add(ocorrencia)
                    End If
                End If
            Next

            gestorLicenca.NomeOperador = NomeUsuarioAbertura
            gestorLicenca.CodigoOperador = CodigoUsuarioAbertura

            ' The success message appears only when the save returns True; the grid is reloaded in
            ' either case.
            If gestorLicenca.GravarDadosGestorLicenca(param) Then
                MessageBox.Show(Me, "Operação realizada com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            CarregaListagemManutencao()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    'Carrega as Tags e configura aparência do grid
    Public Sub CarregaTags()
        Try
            ' Clearing the source first makes the grid rebind even if the same kind of list is
            ' assigned again.
            grdControlTags.DataSource = Nothing
            ' Tab 0 (the customer message) loads the tags for the one-off charge; any other tab
            ' loads the tags for the charge notice.
            grdControlTags.DataSource = utilDllGlobal.ObterTagsParaSubstituicaoTexto(
                                                    IIf(tcEmail.SelectedTabPageIndex = 0, _
                                                    GwEnum.Enuns.SetorConfigEmailCobranca.Financeiro_CobrancaPontual, _
                                                    GwEnum.Enuns.SetorConfigEmailCobranca.Financeiro_AvisoCobranca
                                                    ))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the focused tag at the saved caret position of the focused text field, but only when
    ''' that field belongs to the active tab.
    ''' </summary>
    Public Sub InsereTagNoTexto()
        Try
            Dim LinhaSelecionada As DataRow = grdViewTags.GetFocusedDataRow()

            If IsNothing(LinhaSelecionada) = False AndAlso IsNothing(Me.campoTextoFocado) = False Then
                Dim texto As String
                ' Select Case compares exact types, so a MemoEdit only matches its own case, and
                ' other control types insert nothing.
                Select Case Me.campoTextoFocado.GetType()
                    Case GetType(TextEdit)
                        Dim caixaTexto As TextEdit = DirectCast(Me.campoTextoFocado, TextEdit)
                        If Me.tcEmail.SelectedTabPageIndex = 0 AndAlso caixaTexto.Name = "txtAssuntoEmail" Then ' Estiver na aba MENSAGEM CLIENTE
                            ' After each insert the position moves forward by the tag length, so
                            ' repeated inserts follow one another. For example, with "Olá " and
                            ' position 4, a six-character tag gives a ten-character text and
                            ' position 10.
                            texto = caixaTexto.Text.Insert(PosicaoTextoCorpoMensagem, LinhaSelecionada.Item("tag"))
                            caixaTexto.Text = texto
                            PosicaoTextoCorpoMensagem += LinhaSelecionada.Item("tag").ToString.Length
                        End If
                        If Me.tcEmail.SelectedTabPageIndex = 1 AndAlso caixaTexto.Name = "txtAssuntoEmailAviso" Then ' Estiver na guia de MENSAGEM DO AVISO INTERNO
                            texto = caixaTexto.Text.Insert(PosicaoTextoCorpoMensagem, LinhaSelecionada.Item("tag"))
                            caixaTexto.Text = texto
                            PosicaoTextoCorpoMensagem += LinhaSelecionada.Item("tag").ToString.Length
                        End If
                    Case GetType(MemoEdit)
                        Dim caixaTexto As MemoEdit = DirectCast(Me.campoTextoFocado, MemoEdit)
                        If Me.tcEmail.SelectedTabPageIndex = 0 AndAlso caixaTexto.Name = "txtCorpoMensagem" Then ' Estiver na aba MENSAGEM CLIENTE
                            ' If the saved position is beyond the current text length,
                            ' String.Insert throws, and the catch at the end of this method shows
                            ' the message.
                            texto = caixaTexto.Text.Insert(PosicaoTextoCorpoMensagem, LinhaSelecionada.Item("tag"))
                            caixaTexto.Text = texto
                            PosicaoTextoCorpoMensagem += LinhaSelecionada.Item("tag").ToString.Length
                        End If

                        If Me.tcEmail.SelectedTabPageIndex = 1 AndAlso caixaTexto.Name = "txtCorpoMensagemAviso" Then ' Estiver na guia de MENSAGEM DO AVISO INTERNO
                            texto = caixaTexto.Text.Insert(PosicaoTextoCorpoMensagem, LinhaSelecionada.Item("tag"))
                            caixaTexto.Text = texto
                            PosicaoTextoCorpoMensagem += LinhaSelecionada.Item("tag").ToString.Length
                        End If
                End Select
            End If
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Grava os dados no banco
    Private Sub Gravarbanco()
        Try

            Dim selecionados = grdViewClientes.GetSelectedRows()

            If selecionados.Length <= 0 Then
                MessageBox.Show(Me, "Selecione ao menus um registro para efetuar esta operação!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            Else
                ' The payment-method dialog is created once and shown modally; its descricaoForma
                ' and tipoForma properties are read after it closes.
                If IsNothing(form_selecao_forma_recebimento_pagamento) Then form_selecao_forma_recebimento_pagamento = New frm_selecao_formas_recebimento

                form_selecao_forma_recebimento_pagamento.ShowDialog()

                If String.IsNullOrEmpty(form_selecao_forma_recebimento_pagamento.descricaoForma) Or String.IsNullOrEmpty(form_selecao_forma_recebimento_pagamento.tipoForma) Then
                    MessageBox.Show("Necessário selecionar a forma de recebimento,operação cancelada!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                cadastroDllGlobal.FormasRecebimento.Descricao = form_selecao_forma_recebimento_pagamento.descricaoForma
                cadastroDllGlobal.FormasRecebimento.Tipo = form_selecao_forma_recebimento_pagamento.tipoForma
                cadastroDllGlobal.FormasRecebimento.IdLoja = mdllicenca.Idloja

                ' Loads the registered receipt method for this store that matches the chosen
                ' description and type. The operation stops if none is found or if that method has
                ' no carteira.
                If cadastroDllGlobal.FormasRecebimento.CarregaVariaveisFormaRecebimento(GwCadastro.OpcaoConsultaFormaRecebimentoEnum.Descricao_Tipo) = False Then
                    MessageBox.Show("Forma de recebimento não cadastrada,operação cancelada!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                If String.IsNullOrEmpty(cadastroDllGlobal.FormasRecebimento.Carteira) Then
                    MessageBox.Show("Carteira não cadastrada,operação cancelada!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                Dim param As New GestorLicencaViewModel()
                param.Manutencoes = New Generic.List(Of gw_sistema_manutencao)

                ' The form is disabled only after every validation has passed, so the early exits
                ' above never leave it disabled; the catch block enables it again on error.
                Me.Enabled = False

                'obtém os dados que vão ser atualizados
                For Each linha In selecionados
                    Dim dataRow = grdViewClientes.GetDataRow(linha)

                    If IsNothing(dataRow) = False Then

                        Dim manutencao = gestorLicenca.ObterDadosManutencao(dataRow("codigo_cliente")).FirstOrDefault

                        If IsNothing(manutencao) = False Then

                            ' Each selected record gets the carteira as its bank name, with
                            ' banco_codigo reset to 0, plus the description and type of the
                            ' receipt method.
                            manutencao.banco_codigo = 0
                            manutencao.banco = cadastroDllGlobal.FormasRecebimento.Carteira
                            manutencao.forma_pagamento = cadastroDllGlobal.FormasRecebimento.Descricao
                            manutencao.forma_pagamento_tipo = cadastroDllGlobal.FormasRecebimento.Tipo

                            param.Manutencoes.Add(manutencao)
                        End If
                    End If
                Next

                gestorLicenca.NomeOperador = NomeUsuarioAbertura
                gestorLicenca.CodigoOperador = CodigoUsuarioAbertura

                If gestorLicenca.GravarDadosGestorLicenca(param) Then
                    MessageBox.Show(Me, "Operação realizada com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Me.Enabled = True

                CarregaListagemManutencao()

                utilDllGlobal.FocaFormulario(Me)
            End If
        Catch ex As Exception
            Me.Enabled = True
            MessageBox.Show(Me, ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub AlteraPlanoConta()
        Try
            Dim codigo_cliente As Long = 0
            Dim Planoconta As GwEnum.Retorno.PlanoContas

            ' An empty grid exits silently, before any message or account picker is shown.
            If grdViewClientes.RowCount <= 0 Then
                Exit Sub
            End If

            Dim Selecionados = grdViewClientes.GetSelectedRows()

            If Selecionados.Length <= 0 Then
                MessageBox.Show(Me, "Selecione pelo menos um registro para efetuar esta operação!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Planoconta = cadastroDllGlobal.Financeiro.PlanoConta.SelecaoPlanoContaArvore(mdllicenca.Idloja, GwEnum.Enuns.SetorFinanceiro.Recebimentos_Recebimento)

            ' An empty key means no account was chosen in the tree picker, so the form is focused
            ' again and nothing changes.
            If String.IsNullOrEmpty(Planoconta.chave) Then
                utilDllGlobal.FocaFormulario(Me)
                Exit Sub
            End If

            If MessageBox.Show("Você confirma a alteração deste(s) cliente(s)?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Me.Enabled = False

            For Each linha As Integer In Selecionados
                ' The cell text is converted to Long on assignment. A row whose cell is Nothing
                ' throws here and goes to the catch, which logs the error.
                codigo_cliente = grdViewClientes.GetRowCellValue(linha, "codigo_cliente").ToString()
                ' One call is made per selected row. If a call throws, rows processed before it
                ' keep the new account and the form is enabled again in the catch.
                gestorLicenca.AlterarPlanoConta(codigo_cliente, Planoconta.chave)
            Next
            Me.Enabled = True

            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CarregaListagemManutencao()

        Catch ex As Exception
            Me.Enabled = True
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.Default, True)
        End Try
    End Sub

    Private Sub TransferirRevenda()
        Try
            If IsNothing(form_financeiro_credito_mensal_transferencia) Then form_financeiro_credito_mensal_transferencia = New frm_financeiro_credito_mensal_transferencia
            ' The selection is passed to the transfer dialog as its source list; an empty list
            ' stops before the dialog opens.
            Dim lstSelecao = ObterSelecionados()

            If lstSelecao.Count <= 0 Then
                MessageBox.Show("Selecione pelo menos um registro!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            form_financeiro_credito_mensal_transferencia.lsOrigem = lstSelecao
            form_financeiro_credito_mensal_transferencia.Owner = Me
            form_financeiro_credito_mensal_transferencia.ShowDialog()
            ' Both the maintenance listing and the link data are reloaded after the modal dialog
            ' closes, whatever was done in it.
            CarregaListagemManutencao()
            CarregarDadosVinculacao()
            utilDllGlobal.FocaFormulario(Me)
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.Default, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves a single history entry on its own, with only Ocorrencias set in the model. For
    ''' example, operacao "X" is stored as "CONTAS RECORRENTES - X", with the current operator and
    ''' Now. codigo_cliente defaults to 0.
    ''' </summary>
    Private Sub AddOcorrencia(operacao As String, conteudo As String, Optional codigo_cliente As Long = 0)
        Try
            Dim lsOcorrencias As New List(Of gw_sistema_historico)
            Dim Ocorrencia As New gw_sistema_historico With {
                .codigo_cliente = codigo_cliente,
                .operacao = "CONTAS RECORRENTES" & " - " & operacao,
                .conteudo = conteudo,
                .codigo_operador = CodigoUsuarioAbertura,
                .nome_operador = NomeUsuarioAbertura,
                .data = Now
            }
            lsOcorrencias.Add(Ocorrencia)
            gestorLicenca.GravarDadosGestorLicenca(New GestorLicencaViewModel With {.Ocorrencias = lsOcorrencias})
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.Default, True)
        End Try
    End Sub

    Private Sub AlterarDataCobranca()
        Try
            Dim lsSelecionados As New List(Of gw_sistema_manutencao)
            Dim selecionados = grdViewClientes.GetSelectedRows

            If selecionados.Length <= 0 Then
                Exit Sub
            End If

            ' Handles that the grid reports as invalid are skipped. Each remaining DataRow is
            ' converted directly into a maintenance object instead of being read again through
            ' gestorLicenca.
            For Each ind In selecionados
                If grdViewClientes.IsValidRowHandle(ind) Then
                    lsSelecionados.Add(utilDllGlobal.ConvertDataRowToObject(Of gw_sistema_manutencao)(grdViewClientes.GetDataRow(ind)))
                End If
            Next

            ' The postpone dialog works on the converted records. The grid is not reloaded
            ' afterwards; only focus returns to this form.
            If IsNothing(form_financeiro_adiar_cobranca) Then form_financeiro_adiar_cobranca = New frm_financeiro_adiar_cobranca
            form_financeiro_adiar_cobranca.lstManutencao = lsSelecionados
            form_financeiro_adiar_cobranca.ShowDialog()
            utilDllGlobal.FocaFormulario(Me)
        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.Default, True)
        End Try
    End Sub
End Class
