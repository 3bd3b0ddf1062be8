' Handles the monthly maintenance tasks of the form: removing a client from the maintenance list,
' generating the accounts for a billing day range, emailing each generated account's boleto,
' loading and test-sending the email settings, choosing which ribbon groups show for each tab, and
' linking or unlinking recurring charges to a master client. Most actions read their inputs from
' the form's controls and create a fresh cls_financeiro_contas, cls_email_padrao or
' cls_utilitarios in the shared form fields financeiro, email and utilitarios, then set those
' fields back to Nothing after use. Long operations disable the form and show a progress bar, and
' both the normal and the error path re-enable the form. Errors are shown in a message box and are
' not rethrown. The link and unlink actions call CarregarDadosVinculacao afterwards so both charge
' grids show the new state.
Imports ACBrLib.Core.DFe
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports GwCadastro
Imports GwConfiguracao
Imports GwCompras
Imports GwEnum
Imports GwEstoque
Imports GwFinanceiro
Imports GwFiscal
Imports GwGestorDll
Imports GwOffice.Models
Imports GwUtil
Imports Microsoft.SqlServer.Server
Imports Newtonsoft.Json
Imports NTwain.Data
Imports Org.BouncyCastle.Asn1.Ocsp
Imports System.Data.SqlClient
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters

Partial Public Class frm_financeiro_credito_mensal
    Inherits XtraForm

#Region "FUNÇÕES E SUB ROTINAS"

#Region "SUB ROTINAS"

    ''' <summary>
    ''' Removes the focused client in the client grid through MsExcluiCliente, using the current
    ''' store id, then reloads the list and clears the entry fields.
    ''' </summary>
    Public Sub ExcluiClienteManutencao()
        Try
            'Exclui o cliente da listagem principal das manutenções 
            Dim drCredorDevedor As DataRow

            ' Does nothing when the grid is empty or no data row has focus, for example when a
            ' group row is focused.
            If grdViewClientes.RowCount > 0 Then
                drCredorDevedor = grdViewClientes.GetFocusedDataRow

                If Not IsNothing(drCredorDevedor) Then

                    ' DefaultButton2 makes "No" the default answer, so pressing Enter by accident
                    ' does not delete.
                    If MsgBox("Você deseja realmente excluir este cliente?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then Exit Sub
                    financeiro = New cls_financeiro_contas
                    financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja

                    ' The client is identified only by the codigo_cliente column of the focused
                    ' row.
                    financeiro.CredorDevedor.CodigoCredorDevedor = drCredorDevedor.Item("codigo_cliente").ToString()
                    financeiro.MsExcluiCliente()
                    financeiro = Nothing
                    ' The list is reloaded and the entry fields cleared so the removed client no
                    ' longer shows and cannot be edited afterwards.
                    CarregaListagemManutencao()
                    LimpaCamposLancamento(True)
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' Clears the shared field so a half-built object from the failed call is not reused.
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Validates the billing day range, generates the accounts through MsGeraBoletosManutencao and
    ''' shows the result in the generated grid, which EnviaPorEmail later reads.
    ''' </summary>
    Public Sub GerarManutencao()
        Try
            ' IsNumeric is checked first so the CInt conversions below do not throw on text such
            ' as "abc".
            If Not IsNumeric(txtDiaInicial.Text) Then
                MsgBox("Dia inicial inválido!", MsgBoxStyle.Critical, "Gw")
                txtDiaInicial.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtDiaFinal.Text) Then
                MsgBox("Dia final inválido!", MsgBoxStyle.Critical, "Gw")
                txtDiaFinal.Focus()
                Exit Sub
            End If
            ' Zero and negative days are rejected; a range such as 5 to 10 passes every check.
            If CInt(txtDiaInicial.Text) <= 0 Then
                MsgBox("Dia inicial inválido!", MsgBoxStyle.Critical, "Gw")
                txtDiaInicial.Focus()
                Exit Sub
            End If
            If CInt(txtDiaFinal.Text) <= 0 Then
                MsgBox("Dia final inválido!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' A reversed range such as 10 to 5 stops here, with focus on the initial day.
            If CInt(txtDiaInicial.Text) > CInt(txtDiaFinal.Text) Then
                MsgBox("Dia inicial superior ao dia final!", MsgBoxStyle.Critical, "Gw")
                txtDiaInicial.Focus()
                Exit Sub
            End If

            If MsgBox("Você confirma a geração da(s) conta(s)?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then Exit Sub

            ' The form stays disabled while generating so no other action can start; the Catch
            ' block re-enables it as well.
            Me.Enabled = False

            utilitarios = New cls_utilitarios
            financeiro = New cls_financeiro_contas
            ' The progress bar is started before the same utilitarios object is handed to
            ' MsGeraBoletosManutencao.
            utilitarios.BarraProgressoInicializa(Me)

            financeiro.ModeloEtiqueta = cboModeloEtiqueta.Text
            financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
            ' The day texts are assigned as typed, since they passed the checks above.
            financeiro.DiaInicialCobranca = txtDiaInicial.Text
            financeiro.DiaFinalCobranca = txtDiaFinal.Text
            financeiro.ProximoMes = chkProximoMes.Checked
            ' The returned data becomes the source of the generated grid; its "Nº Conta" and
            ' "Email" columns are what EnviaPorEmail reads.
            grdControlGeradas.DataSource = financeiro.MsGeraBoletosManutencao(utilitarios)
            grdViewGeradas.BestFitColumns()
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing

            financeiro = Nothing

            Me.Enabled = True
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            Me.Enabled = True
            ' utilitarios is still Nothing when the failure happens before it is created, so the
            ' progress bar is closed only if it exists.
            If Not IsNothing(utilitarios) Then utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Prints the client grid with the report title shown; when the grid has no rows nothing is
    ''' printed and no message appears.
    ''' </summary>
    Public Sub ImprimeListagem()
        Try

            If grdViewClientes.RowCount > 0 Then

                FormataImpressaoRelatorio(grdControlClientes, "Listagem de contas mensais", "", True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0, False)
                ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Emails a boleto to every row of the generated grid, so GerarManutencao must have filled that
    ''' grid first; with an empty grid nothing happens.
    ''' </summary>
    Public Sub EnviaPorEmail()
        Try

            If grdViewGeradas.RowCount > 0 Then
                ' Subject and message are required before any row is processed.
                If txtAssunto.Text = "" Then
                    MsgBox("Necessário informar o assunto!", MsgBoxStyle.Critical, "Gw")
                    txtAssunto.Focus()
                    Exit Sub
                End If
                If txtMensagem.Text = "" Then
                    MsgBox("Necessário informar a mensagem!", MsgBoxStyle.Critical, "Gw'")
                    txtMensagem.Focus()
                    Exit Sub
                End If

                If MsgBox("Você confirma o email?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then Exit Sub

                Me.Enabled = False

                utilitarios = New cls_utilitarios
                utilitarios.BarraProgressoInicializa(Me)

                ' Progress is reported as position out of total; with 3 rows it shows 1 of 3, 2 of
                ' 3, then 3 of 3.
                For intCont = 0 To grdViewGeradas.RowCount - 1
                    utilitarios.BarraProgressoEditaValor(grdViewGeradas.RowCount, intCont + 1, "Gerando e enviando...")

                    ' Rows whose Email fails ValidaEmail are skipped without a message, and no
                    ' boleto is generated for them.
                    If ValidaEmail(grdViewGeradas.GetRowCellValue(intCont, "Email").ToString) = True Then

                        '*** EFETUA A GERAÇÃO DO BOLETO DA CONTA
                        financeiro = New cls_financeiro_contas
                        email = New cls_email_padrao

                        financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
                        ' The account number from the grid row selects which boleto BoletoGeracao
                        ' builds.
                        financeiro.Boleto.NumeroConta = grdViewGeradas.GetRowCellValue(intCont, "Nº Conta").ToString
                        financeiro.BoletoGeracao(False, Nothing)

                        '*** REGRA DE NEGOCIO, SE O BOLETO NÃO FOI GERADO, GARANTE QUE NÃO SEJA ENVIADO. 
                        If financeiro.Boleto.CaminhoBoleto <> "" Then
                            ' Sender, password, SMTP server and port come from the settings
                            ' controls as currently typed, not reloaded from stored settings.
                            email.IdLojaCadastro = mdllicenca.Idloja
                            email.EmailRemetente = txtEmail.Text
                            email.SenhaEmail = txtSenha.Text
                            email.Smtp = txtSmtp.Text
                            email.PortaSmtp = Me.txtPorta.Text
                            email.RequerAutenticacao = chkRequerAutenticacao.Checked
                            ' Line breaks become HTML breaks, so "Olá" followed by a new line and
                            ' "Segue" is sent as "Olá<br>Segue".
                            email.CorpoEmailSimples = Replace(txtMensagem.Text, vbCrLf, "<br>")
                            email.EmailDestinatario = grdViewGeradas.GetRowCellValue(intCont, "Email").ToString

                            email.EmailCopia = ""
                            email.Assunto = txtAssunto.Text
                            email.ArquivoAnexo = financeiro.Boleto.CaminhoBoleto
                            email.EnviaEmail()
                        End If

                        ' Both per-row objects are dropped so the next row starts with fresh
                        ' instances.
                        email = Nothing
                        financeiro = Nothing
                    End If
                Next
                utilitarios.BarraProgressoFecha()
                utilitarios = Nothing

                Me.Enabled = True
                ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            End If

        Catch ex As Exception
            ' A failure stops the loop; emails already sent for earlier rows stay sent, and the
            ' form is re-enabled so it stays usable.
            Me.Enabled = True
            financeiro = Nothing
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            email = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Clears only the subject and message of the send-by-email fields; the stored email settings
    ''' controls are left as they are.
    ''' </summary>
    Public Sub LimpaCamposEmail()
        Try
            txtAssunto.Text = ""
            Me.txtMensagem.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the email settings controls from the stored configuration for the current store; when
    ''' CarregaConfiguracaoEmail returns False no control changes.
    ''' </summary>
    Public Sub CarregaConfiguracaoEmail()
        Try
            email = New cls_email_padrao
            email.IdLojaCadastro = mdllicenca.Idloja
            If email.CarregaConfiguracaoEmail = True Then

                txtAssuntoEmailAviso.Text = email.AssuntoAviso
                txtCorpoMensagemAviso.Text = email.CorpoAviso

                txtEmail.Text = email.EmailRemetente
                txtSenha.Text = email.SenhaEmail
                txtSmtp.Text = email.Smtp
                Me.txtPorta.Text = email.PortaSmtp
                chkRequerAutenticacao.Checked = email.RequerAutenticacao
                txtAssuntoEmail.Text = email.Assunto
                txtCorpoMensagem.Text = email.CorpoEmailSimples

                If Not IsNothing(email.PlanoConta) Then
                    ' PlanoConta is split on "|" into up to four plan fields; "A|B" fills plan 1
                    ' with A and plan 2 with B and leaves 3 and 4 untouched, and parts after the
                    ' fourth are ignored. A value without "|" is not shown at all.
                    If email.PlanoConta.Contains("|") Then
                        Dim vetorPlanos() As String
                        vetorPlanos = email.PlanoConta.Split("|")
                        For i = 0 To vetorPlanos.Length - 1
                            If i = 0 Then txtConfigPlano1.Text = vetorPlanos(0)
                            If i = 1 Then txtConfigPlano2.Text = vetorPlanos(1)
                            If i = 2 Then txtConfigPlano3.Text = vetorPlanos(2)
                            If i = 3 Then txtConfigPlano4.Text = vetorPlanos(3)
                        Next
                    End If
                End If

                If Not String.IsNullOrEmpty(email.FormaRecebimento) Then
                    ' A value with at least one "|" splits into at least two parts, so both
                    ' indexes below exist; "X|Y" puts X in the receipt form and Y in the species
                    ' field.
                    If email.FormaRecebimento.Contains("|") Then
                        Dim vetorForma() As String

                        vetorForma = email.FormaRecebimento.Split("|")
                        txtConfigFormaRecebimento.Text = vetorForma(0)
                        txtConfigEspecie.Text = vetorForma(1)
                    End If
                End If
            End If

            email = Nothing
        Catch ex As Exception
            email = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Sends a test email to the sender's own address, checking the connection fields and the
    ''' subject and body first.
    ''' </summary>
    Public Sub EnviaEmailTeste()
        Try
            If txtEmail.Text = "" Or txtSenha.Text = "" Or txtSmtp.Text = "" Or txtPorta.Text = "" Then
                MsgBox("Necessário informar os dados do email!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If String.IsNullOrEmpty(txtAssuntoEmail.Text) Then
                MessageBox.Show("Necessário informar o assunto!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtAssuntoEmail.Focus()
                Exit Sub
            End If

            If String.IsNullOrEmpty(txtCorpoMensagem.Text) Then
                MessageBox.Show("Necessário informar o corpo do email!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtCorpoMensagem.Focus()
                Exit Sub
            End If

            ' A one-row sample table with fixed example values stands in for real contract data so
            ' the notice template can be filled without a real client.
            Dim dt As New DataTable
            dt.Columns.Add("contrato_data", GetType(Date))
            dt.Columns.Add("contrato_data_renovacao", GetType(Date))
            dt.Columns.Add("nome_fantasia", GetType(String))
            dt.Columns.Add("sobrenome_razao", GetType(String))
            dt.Columns.Add("data_vencimento", GetType(Date))
            dt.Columns.Add("obs", GetType(String))
            dt.Columns.Add("liquido", GetType(Decimal))
            dt.Columns.Add("codigo_barras", GetType(String))

            dt.Rows.Add(Date.Now.Date, Date.Now.AddYears(1).Date, "EMPRESA  EXEMPLO", "EMPRESA EXEMPLO DESENVOLVEDORA DE SOFTWARE", Date.Now.AddYears(1).Date, "", 120.12, "")
            ' The settings are saved first and then reloaded, so the test uses exactly what was
            ' stored; if saving fails no email is sent.
            If SalvaConfigEmail(False) Then

                email = New cls_email_padrao
                email.IdLojaCadastro = mdllicenca.Idloja
                If email.CarregaConfiguracaoEmail = True Then

                    utilitarios = New cls_utilitarios
                    utilitarios.BarraProgressoInicializa(Me)
                    ' Progress is shown as step 1 of 2 since there is a single send.
                    utilitarios.BarraProgressoEditaValor(2, 1, "Enviando teste...")
                    ' On the first tab the stored body is sent as is, with line breaks turned into
                    ' HTML breaks; on any other tab a price adjustment notice is built from the
                    ' sample data.
                    If tcEmail.SelectedTabPageIndex = 0 Then
                        email.EmailDestinatario = txtEmail.Text
                        email.CorpoEmailSimples = email.CorpoEmailSimples.Replace(vbCrLf, "<br>")
                        email.EmailCopia = ""

                    Else

                        email.EmailDestinatario = txtEmail.Text
                        email.Assunto = "Reajuste de manutenção"

                        ' Sample contract values are set on the shared financeiroDll object before
                        ' formatting, and they stay set on it after this method ends.
                        financeiroDll.DadosContrato.indice_contrato = "12"
                        financeiroDll.DadosContrato.porcentagem = 5.78D
                        financeiroDll.DadosContrato.meses_contrato = 12


                        ' The body is filled in two passes: FormataCamposNotificacao fills the
                        ' notice from the template text and the sample table, then
                        ' FormataCorpoEmailManutencao fills the remaining fields from the first
                        ' sample row with a sample name.
                        email.CorpoEmailSimples = financeiroDll.FormataCamposNotificacao(txtCorpoMensagemAviso.Text, dt, 100, 120.12D)
                        email.CorpoEmailSimples = utilDllGlobal.FormataCorpoEmailManutencao(email.CorpoEmailSimples, dt.Rows(0), "FULANO DE TAL")
                        email.EmailCopia = ""
                    End If
                    email.EnviaEmail()
                    utilitarios.BarraProgressoFecha()
                    utilitarios = Nothing

                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                End If
                ' The email object is cleared whether or not the configuration could be loaded.
                email = Nothing
            End If
        Catch ex As Exception
            If Not IsNothing(utilitarios) Then utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            email = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Hides every tab-dependent ribbon group, then shows only those for the named tab; grupoVoltar
    ''' always stays visible.
    ''' </summary>
    Public Sub OcultaCampos(tabSelecionada As String)
        Try
            Me.grupoLimpa.Visible = False
            Me.grupoGravarLancamento.Visible = False
            Me.grupoImprimir.Visible = False
            Me.grupoGeracao.Visible = False
            Me.grupoEmail.Visible = False
            Me.grupoVoltar.Visible = True
            Me.rpgOperacaoVinculo.Visible = False
            Me.rpgTransferenciaRevenda.Visible = False
            Me.rpgAlterarValorManutencao.Visible = False
            Me.rpgAtivarDesativarCobranca.Visible = False
            Me.rpgFinanceiro.Visible = False

            ' The tab name must match one of these texts exactly; "Configuração do Email" or any
            ' other name leaves only grupoVoltar visible.
            Select Case tabSelecionada
                Case "Pesquisa"
                    Me.grupoLimpa.Visible = True
                    Me.grupoGravarLancamento.Visible = True
                    Me.grupoImprimir.Visible = True
                    Me.rpgTransferenciaRevenda.Visible = True
                    Me.rpgAlterarValorManutencao.Visible = True
                    Me.rpgAtivarDesativarCobranca.Visible = True
                    Me.rpgFinanceiro.Visible = True
                    Exit Select
                Case "Geração"
                    Me.grupoGeracao.Visible = True
                    Me.grupoEmail.Visible = True
                    Exit Select
                Case "Configuração do Email"
                    Exit Select
                Case "Vinculação Financeira"
                    Me.rpgOperacaoVinculo.Visible = True
                    Exit Select
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the linking view for the focused client: its linked charges, the charges not linked to
    ''' it, and a total of the master value plus the linked values.
    ''' </summary>
    Public Sub CarregarDadosVinculacao()
        Try

            ' Inicializar runs before the client check, so it runs even when no client is focused
            ' and the method exits early.
            Inicializar()

            Dim valorTotal As Decimal = 0
            Dim clienteSelecionado As DataRow = grdViewClientes.GetFocusedDataRow

            If IsNothing(clienteSelecionado) Then
                Exit Sub
            End If

            ' dtSelecionada holds the charges linked to this master client; dtVinculada, from
            ' FiltrarTodasNaoVincunladas, feeds the not-linked grid below.
            Dim dtSelecionada As DataTable = cobrancaR.FiltrarContasRecorrentesPorCodigoMaster(clienteSelecionado("codigo_cliente"))
            Dim dtVinculada As DataTable = cobrancaR.FiltrarTodasNaoVincunladas(clienteSelecionado("codigo_cliente"))

            grdControlCobrancaVinculada.DataSource = Nothing
            ' The source is set to Nothing first so the grid drops its old binding before the new
            ' table is attached.
            grdControlCobrancaVinculada.DataSource = cobrancaR.FiltrarContasRecorrentesPorCodigoMaster(clienteSelecionado("codigo_cliente"))

            Dim vlrCobrancasVinculadas() As DataRow = dtSelecionada.Select("valor > 0")
            Dim intVlrCobrancasVinculadas As Double = vlrCobrancasVinculadas.Sum(Function(v) CInt(v("valor")))

            Dim vlrPrincipal As Double = clienteSelecionado("valor")

            ' The total starts from the client's own value and adds each linked row's value; a
            ' master of 100 with linked charges of 50 and 30 shows 180 as currency.
            valorTotal = clienteSelecionado("valor").ToString
            For noU = 0 To dtSelecionada.Rows.Count - 1
                valorTotal = valorTotal + dtSelecionada.Rows(noU)("valor")
            Next

            lblNomeLojaPrincipal.Text = "Fantasia: " & clienteSelecionado("fantasia")
            ' The branch count is the number of linked rows, whatever their value.
            lblQtdFiliais.Text = "Qtd Filiais: " & dtSelecionada.Rows.Count
            lblTotalVinculacao.Text = "Total Geral: " & valorTotal.ToString("C2")


            grdControlCobrancaNaoVinculada.DataSource = Nothing
            grdControlCobrancaNaoVinculada.DataSource = dtVinculada

            ' Both buttons are disabled before HabilitarBotoes runs.
            btnVincularCobranca.Enabled = False
            btnDesvincularCobranca.Enabled = False

            HabilitarBotoes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Links every selected not-linked charge to the focused client by setting id_master to the
    ''' client code and saving it through VincularCobranca.
    ''' </summary>
    Public Sub VincularCobranca()
        Try

            ' The selected row handles are read before the checks and the confirmation.
            Dim lstCobranca() As Integer = grdViewCobrancaNaoVinculada.GetSelectedRows
            Dim contratoSelecionado As DataRow = grdViewClientes.GetFocusedDataRow

            ' Without a focused client the user is sent to the entry tab to choose one.
            If IsNothing(contratoSelecionado) Then
                MessageBox.Show("Selecione um cliente válido para efetuar a vinculação!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                tabGeral.SelectedTabPage = abaLancamento
                Exit Sub
            End If

            If MessageBox.Show("Deseja vincular esta(s) cobrança(s) ao cliente de código: " & contratoSelecionado.Item("codigo_cliente") & " ?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

            ' With no selected charges nothing is saved, but the view is still reloaded.
            If lstCobranca.Length > 0 Then
                Dim dr As DataRow
                Dim gwManutencao As gw_sistema_manutencao

                For Each linhas In lstCobranca
                    ' Handles that do not give a data row, and rows that cannot be converted to
                    ' gw_sistema_manutencao, are skipped.
                    If grdViewCobrancaNaoVinculada.IsValidRowHandle(linhas) Then
                        dr = grdViewCobrancaNaoVinculada.GetDataRow(linhas)
                        If Not IsNothing(dr) Then
                            gwManutencao = utilDllGlobal.ConvertDataRowToObject(Of gw_sistema_manutencao)(dr)

                            If Not IsNothing(gwManutencao) Then
                                gwManutencao.id_master = contratoSelecionado.Item("codigo_cliente")
                                cobrancaR.VincularCobranca(gwManutencao)

                            End If
                        End If
                    End If
                Next
            End If

            ' Reloading moves the newly linked charges from the not-linked grid to the linked
            ' grid.
            CarregarDadosVinculacao()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Unlinks every selected charge in the linked grid through DesvincularCobranca and then
    ''' reloads the linking view.
    ''' </summary>
    Public Sub DesvincularCobranca()

        Try

            Dim lstCobranca() As Integer = grdViewCobrancaVinculada.GetSelectedRows
            Dim contratoSelecionado As DataRow = grdViewClientes.GetFocusedDataRow

            If IsNothing(contratoSelecionado) Then
                MessageBox.Show("Selecione um cliente válido para efetuar a vinculação!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                tabGeral.SelectedTabPage = abaLancamento
                Exit Sub
            End If


            If MessageBox.Show("Deseja desvincular esta(s) cobrança(s) do cliente de código: " & contratoSelecionado.Item("codigo_cliente") & " ?", "Gw", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

            If lstCobranca.Length > 0 Then
                Dim dr As DataRow
                Dim gwManutencao As gw_sistema_manutencao

                For Each linhas In lstCobranca
                    If grdViewCobrancaVinculada.IsValidRowHandle(linhas) Then
                        dr = grdViewCobrancaVinculada.GetDataRow(linhas)
                        If Not IsNothing(dr) Then
                            gwManutencao = utilDllGlobal.ConvertDataRowToObject(Of gw_sistema_manutencao)(dr)

                            If Not IsNothing(gwManutencao) Then
                                ' The object is passed as read from the row, and a success message
                                ' appears once for each charge unlinked, so selecting three
                                ' charges shows it three times.
                                cobrancaR.DesvincularCobranca(gwManutencao)
                                MessageBox.Show(Me, "Operação realizada com sucesso!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    End If
                Next
            End If

            ' Reloading moves the unlinked charges back into the not-linked grid and updates the
            ' count and total.
            CarregarDadosVinculacao()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#End Region

End Class
