' Manages the monthly recurring-billing record for each client of a store (Idloja). On open,
' NovoFormLoad fills the combos, contract and label models, occurrence grid and maintenance list;
' CarregarCombos must run before CarregaListagemManutencao because the list looks up the selected
' filter caption in filtroStatus. ConsultaCliente fills the entry fields first from the client
' registry and then from gestorLicenca. GravaLancamento validates those fields, merges them into
' the stored maintenance model and saves it, then reloads the list and clears the fields. Shared
' objects such as contratos and financeiroDll are created lazily and reused; most failures are
' shown in a message box, while two loaders log them through GravaErroGeral.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraSplashScreen
Imports GwLicenca
Imports GwLiberacao
Imports GwEnum
Imports GwCadastro
Imports GwFinanceiro
Imports GwUtilitarios

Partial Public Class frm_financeiro_credito_mensal
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Hides the form instead of closing it, so the instance and its field values persist for the
    ''' next time it is shown.
    ''' </summary>
    Public Sub VoltaTela()
        Hide()
        ConfiguracaoSistema.Utilitarios.FocaFormulario(frm_principal)
    End Sub
    ''' <summary>
    ''' Only the two charge grids are reset; entry fields and the other grids keep their contents.
    ''' </summary>
    Public Sub NovoForm()
        Try
            grdControlCobrancaNaoVinculada.DataSource = Nothing
            grdControlCobrancaVinculada.DataSource = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Fills cboModeloEtiqueta with the "titulo" of each label model for the current store. The
    ''' etiquetas object is released on both the success path and the error path.
    ''' </summary>
    Public Sub CarregaModeloEtiquetas()
        Try

            Dim dtEtiquetas As New DataTable

            etiquetas = New cls_cadastro_etiquetas

            etiquetas.IdLojaCadastro = Idloja


            dtEtiquetas = etiquetas.CarregaModelosEtiquetas

            cboModeloEtiqueta.Properties.Items.Clear()

            ' A table with no rows leaves the combo empty after the Clear above.
            For n As Integer = 0 To dtEtiquetas.Rows.Count - 1

                cboModeloEtiqueta.Properties.Items.Add(dtEtiquetas.Rows(n).Item("titulo"))


            Next

            etiquetas = Nothing

        Catch ex As Exception
            etiquetas = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

        End Try
    End Sub
    Public Sub NovoFormLoad()
        Try

            CarregaConfiguracaoEmail()

            CarregaModeloEtiquetas()

            DadosPadroes()

            CarregarCombos()

            CarregaModelosContratos()

            CarregaListagemManutencao()
            tabGeral.SelectedTabPage = abaLancamento

            OcultaCampos("Pesquisa")

            txtCodigoCliente.Select()

            tcEmail.SelectedTabPageIndex = 0

            lblNomeLojaPrincipal.Text = ""
            lblQtdFiliais.Text = ""
            lblTotalVinculacao.Text = ""

            btnVincularCobranca.Enabled = False
            btnDesvincularCobranca.Enabled = False

            HabilitarBotoes()

            CarregaTags()

            CarregaOcorrenciaGeracao(Enuns.RecorrenteOpcao.Todas)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Reuses contratos once created. The blank first item lets the user choose no contract, which
    ''' ConsultaCliente and GravaLancamento then treat as having no contract dates.
    ''' </summary>
    Public Sub CarregaModelosContratos()


        Try
            If IsNothing(contratos) Then
                contratos = New cls_gw_sistema_gestor
            End If

            contratos.Contratos.IdLojaCadastro = Idloja

            Dim dt As DataTable = contratos.Contratos.CarregaGridContratos

            cboContrato.Properties.Items.Clear()

            cboContrato.Properties.Items.Add("")

            For i As Integer = 0 To dt.Rows.Count - 1

                cboContrato.Properties.Items.Add(dt.Rows(i).Item("titulo"))

            Next

        Catch ex As Exception
            ' Errors here are logged through the shared utility instead of a message box.
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try

    End Sub
    ''' <summary>
    ''' The listing is requested with today as both date arguments; opcao selects which recurring
    ''' entries are returned.
    ''' </summary>
    Public Sub CarregaOcorrenciaGeracao(opcao As Enuns.RecorrenteOpcao)

        Try
            If IsNothing(financeiroDll) Then
                financeiroDll = New Financeiro(CodigoUsuarioAbertura, NomeUsuarioAbertura, True)
            End If

            grdControlOcorrencias.DataSource = financeiroDll.RecorrenteListagem(Idloja, opcao, Date.Now, Date.Now)

            grdViewOcorrencias.BestFitColumns()

        Catch ex As Exception
            utilDllGlobal.GravaErroGeral(ex, ModuloSistema.Geral, True)
        End Try

    End Sub

    ''' <summary>
    ''' filtroStatus maps each visible caption to its status enum. The combo items are taken from
    ''' its Keys, so the chosen text can be turned back into the enum in CarregaListagemManutencao.
    ''' </summary>
    Public Sub CarregarCombos()
        Try
            cmbFiltrar.Properties.Items.Clear()


            filtroStatus.Clear()

            filtroStatus.Add("ATIVOS TODOS", Enuns.StatusCobrancaRecorrente.TodosAtivos)
            filtroStatus.Add("ATIVOS", Enuns.StatusCobrancaRecorrente.Ativos)
            filtroStatus.Add("SEM COBRANÇA", Enuns.StatusCobrancaRecorrente.Inativo)
            filtroStatus.Add("DESATIVADOS", Enuns.StatusCobrancaRecorrente.Desativado)
            filtroStatus.Add("EXCLUIDOS", Enuns.StatusCobrancaRecorrente.Excluido)
            filtroStatus.Add("TODOS", Enuns.StatusCobrancaRecorrente.Todos)
            filtroStatus.Add("VINCULADOS", Enuns.StatusCobrancaRecorrente.Vinculados)

            cmbFiltrar.Properties.Items.AddRange(filtroStatus.Keys.ToArray)

            ' Selects the first caption so SelectedItem is never Nothing when the listing loads.
            cmbFiltrar.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Passing False keeps the typed client code, so ConsultaCliente can reset the fields before
    ''' loading new ones. dtInicioCobranca is not reset here.
    ''' </summary>
    Public Sub LimpaCamposLancamento(Optional limparCodigo As Boolean = True)
        Try
            If limparCodigo Then
                txtCodigoCliente.Text = ""

            End If


            cboContrato.Text = ""
            ' Contract dates are set to an empty string. GravaLancamento later sees a non-date and
            ' replaces it with today.
            dtDataContrato.EditValue = ""
            dtDataRenovacao.EditValue = ""

            chkCobrar.Checked = True
            chkDesativa.Checked = False

            lblCodigoConsultor.Text = ""
            lblFantasia.Text = ""
            lblRazao.Text = ""
            lblConsultor.Text = ""
            cboDia.Text = ""
            txtValor.Text = ""
            txtPlano1.Text = ""
            lblPlano2.Text = ""
            lblPlano3.Text = ""
            lblPlano4.Text = ""
            txtFormaPagamento.Text = ""
            lblEspecie.Text = ""
            lblIdBanco.Text = ""
            lblBanco.Text = ""

            tabGeral.SelectedTabPage = abaLancamento

            txtCodigoCliente.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Runs only for a numeric code. Registry data fills the names and consultant first. If
    ''' gestorLicenca also has a record, it overrides the consultant and fills the billing fields.
    ''' If it has none, only the registry fields remain filled.
    ''' </summary>
    Public Sub ConsultaCliente()
        Try

            If IsNumeric(txtCodigoCliente.Text) Then
                LimpaCamposLancamento(False)


                cadastroDllGlobal.Cliente.CodigoCliente = CInt(txtCodigoCliente.Text)
                If cadastroDllGlobal.Cliente.CarregaVariavelCliente(OpcaoPesquisaCliente.CodigoCliente) Then
                    lblFantasia.Text = cadastroDllGlobal.Cliente.Nome
                    lblRazao.Text = cadastroDllGlobal.Cliente.NomeCompleto
                    lblCodigoConsultor.Text = cadastroDllGlobal.Cliente.CodigoVendedor
                    lblConsultor.Text = cadastroDllGlobal.Cliente.NomeVendedor


                    If gestorLicenca.ConsultaCliente(txtCodigoCliente.Text, False) Then

                        ' Stored 0 means unchecked, and any other value means checked. This
                        ' matches the 1/0 written by GravaLancamento.
                        chkCobrar.Checked = If(gestorLicenca.Dados.cobrar = 0, False, True)
                        chkDesativa.Checked = If(gestorLicenca.Dados.desativado = 0, False, True)
                        dtInicioCobranca.EditValue = gestorLicenca.Dados.data_geracao
                        lblCodigoConsultor.Text = gestorLicenca.Dados.codigo_consultor
                        lblConsultor.Text = gestorLicenca.Dados.nome_consultor
                        cboDia.Text = gestorLicenca.Dados.dia_vencimento
                        ' The stored value is converted to Decimal and shown as Brazilian currency
                        ' with two decimals.
                        txtValor.Text = utilDllGlobal.FormataMoedaBrasil(New Decimal(gestorLicenca.Dados.valor), True, 2)
                        txtPlano1.Text = gestorLicenca.Dados.plano_conta1
                        lblPlano2.Text = gestorLicenca.Dados.plano_conta2
                        lblPlano3.Text = gestorLicenca.Dados.plano_conta3
                        lblPlano4.Text = gestorLicenca.Dados.plano_conta4
                        txtFormaPagamento.Text = gestorLicenca.Dados.forma_pagamento
                        lblEspecie.Text = gestorLicenca.Dados.forma_pagamento_tipo
                        lblIdBanco.Text = gestorLicenca.Dados.banco_codigo
                        lblBanco.Text = gestorLicenca.Dados.banco
                        cboContrato.Text = gestorLicenca.Dados.contrato_titulo
                        dtDataContrato.EditValue = gestorLicenca.Dados.contrato_data
                        dtDataRenovacao.EditValue = gestorLicenca.Dados.contrato_data_renovacao

                        ' With no contract title, the stored dates are cleared from the screen so
                        ' they do not show for a client without a contract.
                        If String.IsNullOrEmpty(gestorLicenca.Dados.contrato_titulo) Then
                            dtDataContrato.EditValue = ""
                            dtDataRenovacao.EditValue = ""
                        End If
                    End If
                Else
                    LimpaCamposLancamento(False)
                End If
                cliente = Nothing
            Else
                LimpaCamposLancamento(False)
            End If
        Catch ex As Exception
            cliente = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Sets shared values that tell the selection dialog which form called it. config switches to
    ''' the configuration caption. FormChamadaPlanoConta is emptied after the modal dialog closes,
    ''' so later callers do not inherit it.
    ''' </summary>
    Public Sub AbreConsultaPlanoConta(Optional config As Boolean = False)
        Try
            FormChamadaPlanoConta = "gw_planoreceita"
            FormSelecionaPlanoConta = "FINANCEIRO CONTAS MENSAIS"
            If config Then
                FormSelecionaPlanoConta = "FINANCEIRO CONTAS MENSAIS CONFIG"
            End If
            form_selecao_plano_de_conta.ShowDialog()
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            FormChamadaPlanoConta = ""
            txtPlano1.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the search sector and the calling form before opening the modal search. Focus then
    ''' returns here on the code field.
    ''' </summary>
    Public Sub AbreConsultaCliente()
        Try
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_CLIENTE
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.FINANCEIRO_CONTAS_MENSAIS
            form_procura_geral.ShowDialog()
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            txtCodigoCliente.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the plan-of-accounts dialog, using FormularioSolicitadoPadrao to identify
    ''' the caller.
    ''' </summary>
    Public Sub AbreFormaPagamento(Optional config As Boolean = False)
        Try
            FormularioSolicitadoPadrao = "FINANCEIRO CONTAS MENSAIS"
            If config Then
                FormularioSolicitadoPadrao = "FINANCEIRO CONTAS MENSAIS CONFIG"
            End If
            form_selecao_forma_recebimento_pagamento.ShowDialog()
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            txtFormaPagamento.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Each check shows a message, focuses the offending field where there is one, and exits.
    ''' Nothing is saved until every check passes and the user confirms.
    ''' </summary>
    Public Sub GravaLancamento()
        Try
            If Not IsNumeric(txtCodigoCliente.Text) Or lblFantasia.Text = "" Then
                MsgBox("Necessário selecionar o cliente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoCliente.Focus()
                Exit Sub
            End If

            If Not IsDate(dtInicioCobranca.EditValue) Then
                MsgBox("Data do inicio da cobrança inválida!", MsgBoxStyle.Critical, "Gw")
                dtInicioCobranca.Focus()
                Exit Sub
            End If

            If Not IsNumeric(cboDia.Text) Then
                MsgBox("Dia de vencimento inválido!", MsgBoxStyle.Critical, "Gw")
                cboDia.Focus()
                Exit Sub
            End If

            If Not IsNumeric(cboDia.Text) Then
                MsgBox("Necessário selecionar o dia do vencimento!", MsgBoxStyle.Critical, "Gw")
                cboDia.Focus()
                Exit Sub
            End If

            ' The text is compared with numbers through VB implicit conversion. Only days 1 to 31
            ' pass; for example, "0" or "32" is rejected.
            If cboDia.Text <= 0 Or cboDia.Text > 31 Then
                MsgBox("Necessário selecionar o dia do vencimento!", MsgBoxStyle.Critical, "Gw")
                cboDia.Focus()
                Exit Sub
            End If

            If Not IsNumeric(txtValor.Text) Then
                MsgBox("Necessário informar o valor!", MsgBoxStyle.Critical, "Gw")
                txtValor.Focus()
                Exit Sub
            End If

            ' Zero or negative amounts are rejected once the text is known to be numeric.
            If txtValor.Text <= 0 Then
                MsgBox("Necessário informar o valor!", MsgBoxStyle.Critical, "Gw")
                txtValor.Focus()
                Exit Sub
            End If

            ' A plan needs both its code and the second-level description filled.
            If txtPlano1.Text = "" Or lblPlano2.Text = "" Then
                MsgBox("Necessário informar o plano de conta!", MsgBoxStyle.Critical, "Gw")
                txtPlano1.Focus()
                Exit Sub
            End If

            If txtFormaPagamento.Text = "" Or lblEspecie.Text = "" Then
                MsgBox("Necessário informar a forma de pagamento!", MsgBoxStyle.Critical, "Gw")
                txtFormaPagamento.Focus()
                Exit Sub
            End If

            ' The bank check has no field to focus, since the bank comes from the payment-form
            ' selection.
            If Not IsNumeric(lblIdBanco.Text) Or lblBanco.Text = "" Then
                MsgBox("Necessário selecionar o banco!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' Button2 makes No the default answer, so pressing Enter cancels.
            If MessageBox.Show("Você confirma a gravação dos dados?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Return
            End If

            ' Empty contract dates are saved as today; for example, a client without a contract
            ' gets today as both contract and renewal date.
            If Not IsDate(dtDataContrato.EditValue) Then
                dtDataContrato.EditValue = Date.Now
            End If

            If Not IsDate(dtDataRenovacao.EditValue) Then
                dtDataRenovacao.EditValue = Date.Now
            End If

            Dim model As New GwOffice.Models.gw_sistema_manutencao

            ' When a client record exists (id > 0), its due day is updated and saved before the
            ' maintenance record. A later failure leaves that client change already stored.
            Dim licencaModel As GwGestorDll.GestorLicencaViewModel = gestorLicenca.ObterDadosGestorLicenca(txtCodigoCliente.Text)

            If Not IsNothing(licencaModel.Cliente) AndAlso licencaModel.Cliente.id > 0 Then
                licencaModel.Cliente.dia_vencimentogw = cboDia.Text
                cadastroDllGlobal.Cliente.GravaClienteModel(licencaModel.Cliente)
            End If

            ' Reusing the stored maintenance keeps any fields the form does not set. Otherwise a
            ' new empty model is filled.
            If Not IsNothing(licencaModel) AndAlso Not IsNothing(licencaModel.Manutencao) Then
                model = licencaModel.Manutencao
            End If
            ' A record without a reseller takes the store data from the first licencaDll client.
            If model.id_revenda <= 0 Then
                model.id_revenda = licencaDll.Cliente(0).DadosFiscais.IdLoja
                model.fantasia_revenda = licencaDll.Cliente(0).DadosFiscais.Fantasia
                model.razao_revenda = licencaDll.Cliente(0).DadosFiscais.RazaoSocial
            End If


            model.codigo_consultor = lblCodigoConsultor.Text
            model.nome_consultor = lblConsultor.Text
            model.fantasia = lblFantasia.Text
            model.razao = lblRazao.Text
            model.codigo_cliente = txtCodigoCliente.Text

            ' cobrar is stored as 1/0, while desativado takes the Boolean directly.
            model.cobrar = IIf(chkCobrar.Checked, 1, 0)
            model.data_geracao = dtInicioCobranca.EditValue
            model.dia_vencimento = CLng(cboDia.Text)
            model.valor = txtValor.Text
            model.plano_conta1 = txtPlano1.Text
            model.plano_conta2 = lblPlano2.Text
            model.plano_conta3 = lblPlano3.Text
            model.plano_conta4 = lblPlano4.Text
            model.forma_pagamento = txtFormaPagamento.Text
            model.forma_pagamento_tipo = lblEspecie.Text
            model.banco = lblBanco.Text

            model.banco_codigo = lblIdBanco.Text

            model.contrato_data = CDate(dtDataContrato.EditValue)
            model.contrato_data_renovacao = CDate(dtDataRenovacao.EditValue)
            model.contrato_titulo = cboContrato.Text
            model.desativado = chkDesativa.Checked

            model.codigo_operador = CodigoUsuarioAbertura
            model.nome_operador = NomeUsuarioAbertura


            gestorLicenca.GravarManutencaoModel(model)


            MessageBox.Show("Operação concluída com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The list is reloaded before the fields are cleared, so the saved client shows up
            ' under the current filter.
            CarregaListagemManutencao()

            LimpaCamposLancamento()

        Catch ex As Exception
            financeiro = Nothing
            comissao = Nothing
            cliente = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' The filter caption selected in cmbFiltrar is looked up in filtroStatus. This requires
    ''' CarregarCombos to have run; otherwise the lookup throws and the message box shows the error.
    ''' </summary>
    Public Sub CarregaListagemManutencao()

        Try
            Inicializar()

            grdControlClientes.DataSource = Nothing

            grdControlClientes.DataSource = cobrancaR.FiltrarContasTodasRecorrentes(filtroStatus(cmbFiltrar.SelectedItem.ToString))

            ' Columns are resized after each reload to fit the new data.
            grdViewClientes.BestFitColumns()

            HabilitarBotoes()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Resets the occurrence options and e-mail fields. cboDia offers 10, 15, 20 and 25 with 10
    ''' preselected, though GravaLancamento accepts any typed day from 1 to 31.
    ''' </summary>
    Public Sub DadosPadroes()
        Try
            cboOpcaoOcorrencia.Properties.Items.Clear()
            cboOpcaoOcorrencia.Properties.Items.Add("TODAS")
            cboOpcaoOcorrencia.Properties.Items.Add("OCORRÊNCIAS")
            cboOpcaoOcorrencia.Properties.Items.Add("PENDENTES")
            cboOpcaoOcorrencia.Text = "OCORRÊNCIAS"
            grdControlGeradas.DataSource = Nothing
            txtAssunto.Text = ""
            txtMensagem.Text = ""
            txtDiaInicial.Text = ""
            txtDiaFinal.Text = ""
            chkProximoMes.Checked = False

            cboDia.Properties.Items.Clear()

            cboDia.Properties.Items.Add("10")
            cboDia.Properties.Items.Add("15")
            cboDia.Properties.Items.Add("20")
            cboDia.Properties.Items.Add("25")
            cboDia.Text = "10"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' The form is disabled while the row loads to block input, and re-enabled on both the normal
    ''' path and the error path.
    ''' </summary>
    Public Sub SelecionaClienteLista()
        Try
            Enabled = False
            If grdViewClientes.RowCount > 0 Then
                Dim rw As DataRow = grdViewClientes.GetFocusedDataRow
                If Not IsNothing(rw) Then
                    txtCodigoCliente.Text = rw("codigo_cliente").ToString
                    ' data_geracao goes through its string form into CDate. A null or non-date
                    ' value throws and is reported by the catch.
                    dtInicioCobranca.EditValue = CDate(rw("data_geracao").ToString)
                    cboDia.Text = rw("dia_vencimento").ToString
                    ' After copying the key fields, the linkage data is loaded and the
                    ' financial-linkage tab is shown.
                    CarregarDadosVinculacao()
                    tabGeral.SelectedTabPage = tabVinculacaoFinanceira
                End If
            End If
            Enabled = True
        Catch ex As Exception
            Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
End Class
