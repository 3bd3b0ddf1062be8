' Prints, emails, finalizes and deletes the budget shown on the form, opens the client and product
' registration screens, loads the license grid, and wires the form's keys and edits to helpers
' elsewhere in the class. The budget operations share one flow: they check that lblNumeroOrcamento
' holds a number, create the shared orcamento field if it is Nothing, copy control values into it,
' call one cls_orcamento method, and set the field back to Nothing. Inner Catch blocks show the
' message and stop. Outer ones log through GravaErroGeral.
Imports MisaLix.MdlFuncoesGerais
Imports MisaLix.mdllicenca
Imports MisaLix.MdErroGeral
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList.Columns
Imports Microsoft.VisualBasic.FileIO

Partial Public Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Funcoes"

    ''' <summary>
    ''' Runs GravaParametroRelatorio first. That method ends by setting orcamento to Nothing, so the
    ''' IsNothing check below then creates a fresh instance, and the print options are copied onto
    ''' that new object.
    ''' </summary>
    Public Sub ImprimirOrcamento()

        Try

            'Carrega o Parametro
            If Not IsNumeric(lblNumeroOrcamento.Text) Then
                ' A non-numeric label means no budget is loaded, so nothing is saved or printed.
                MsgBox("Necessário selecionar o orçamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            'Atualiza os parametros de relatorio
            GravaParametroRelatorio()

            'Grava os dados na classe
            GravacaoGeralOrcamento()

            If IsNothing(orcamento) Then orcamento = New cls_orcamento

            ' A failure here is shown to the user, not logged. The outer Catch logs only errors
            ' raised before this block, such as from GravacaoGeralOrcamento.
            Try

                'Passa os parametro de impressao
                orcamento.ImpressaoFiltro.ExibirImagem = chkImagem.EditValue
                ' These checkbox values come from EditValue and are assigned directly. They must
                ' be set on this instance because the one that saved the parameters has already
                ' been discarded.
                orcamento.ImpressaoFiltro.ExibirMarcaDagua = chkMarcaDagua.EditValue
                orcamento.ImpressaoFiltro.Modelo2 = chkModelo.EditValue
                orcamento.ImpressaoFiltro.ExibirBanco = chkBanco.EditValue

                orcamento.IdLojaCadastro = Idloja
                ' The label text is assigned straight to NumeroOrcamento. The IsNumeric check
                ' above is what makes it a number string.
                orcamento.NumeroOrcamento = lblNumeroOrcamento.Text

                'Imprimi o relatorio
                orcamento.ImprimirRelatorio(False)


            Catch ex As Exception
                ' Clearing the field before returning means the next operation starts from a new
                ' cls_orcamento instead of a half-filled one.
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            orcamento = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Copies the store and the four display options into ImpressaoFiltro and has the filter save
    ''' them. It clears orcamento at the end, so callers must not rely on the instance it used.
    ''' </summary>
    Public Sub GravaParametroRelatorio()

        Try

            'Despeja memoria
            If IsNothing(orcamento) Then orcamento = New cls_orcamento

            Try

                ' IdLojaCadastro is set on the filter here, while the print and email paths set it
                ' on the budget itself.
                orcamento.ImpressaoFiltro.IdLojaCadastro = Idloja
                orcamento.ImpressaoFiltro.Modelo2 = chkModelo.EditValue
                orcamento.ImpressaoFiltro.ExibirImagem = chkImagem.EditValue
                orcamento.ImpressaoFiltro.ExibirMarcaDagua = chkMarcaDagua.EditValue
                orcamento.ImpressaoFiltro.ExibirBanco = chkBanco.EditValue


                'Grava parametro
                With orcamento.ImpressaoFiltro
                    .GravaParametroRelatorio()
                End With

            Catch ex As Exception
                ' An error is shown and this method returns, but the caller is not told.
                ' ImprimirOrcamento and EnviaEmailOrcamento carry on with their own steps
                ' afterwards.
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            orcamento = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Same preparation as ImprimirOrcamento, but it fills the shared e-mail settings and prints
    ''' with True before opening the sending form.
    ''' </summary>
    Public Sub EnviaEmailOrcamento()

        Try

            'Carrega o Parametro
            If Not IsNumeric(lblNumeroOrcamento.Text) Then
                MsgBox("Necessário selecionar o orçamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            'Atualiza os parametros de relatorio
            GravaParametroRelatorio()

            'Grava os dados na classe
            GravacaoGeralOrcamento()

            If IsNothing(orcamento) Then orcamento = New cls_orcamento

            Try

                'Despeja dados
                ConfiguracaoSistema.Email.NumeroReferencia = lblNumeroOrcamento.Text
                ConfiguracaoSistema.Email.SetorEmail = SetorEmail.ORCAMENTO_ENVIO
                ' The path is built from the startup folder and the budget number. For budget 1234
                ' it becomes StartupPath\TempImg\1234.pdf.
                ConfiguracaoSistema.Email.ArquivoEnvio = Application.StartupPath & "\TempImg\" & lblNumeroOrcamento.Text & ".pdf"

                'Passa os parametro de impressao
                orcamento.ImpressaoFiltro.ExibirImagem = chkImagem.EditValue
                orcamento.ImpressaoFiltro.ExibirMarcaDagua = chkMarcaDagua.EditValue
                orcamento.ImpressaoFiltro.Modelo2 = chkModelo.EditValue
                orcamento.ImpressaoFiltro.ExibirBanco = chkBanco.EditValue

                orcamento.IdLojaCadastro = Idloja
                orcamento.NumeroOrcamento = lblNumeroOrcamento.Text

                'Imprimi o relatorio fisico
                orcamento.ImprimirRelatorio(True)

                'Exibe Form de envio de email
                formEnvioEmailPadrao.ShowDialog()

            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            orcamento = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Checks run in a fixed order, and each failure stops with a message: budget number, at least
    ''' one product row, a valid competence date not before today, a delivery date, and a final
    ''' confirmation.
    ''' </summary>
    Public Sub FinalizarOrcamento()

        Try

            'Carrega o Parametro
            If Not IsNumeric(lblNumeroOrcamento.Text) Then
                MsgBox("Necessário selecionar o orçamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            'Valida Produtos
            If grdViewProdutos.RowCount <= 0 Then
                MsgBox("Necessário informar o(s) produto(s),operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            'Carrega Data competencia
            If Not IsDate(dtpDataCompetencia.EditValue) Then
                MsgBox("Necessário informar a data de competência,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            Else
                ' Only the date part counts, because Date.Now.Date has no time. A competence date
                ' one day before today is rejected.
                If CDate(dtpDataCompetencia.EditValue) < Date.Now.Date Then
                    MsgBox("A Data de competência é inferior a data atual,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If

                ' A date after today passes the previous check but needs a Yes here. A date equal
                ' to today skips this prompt.
                If CDate(dtpDataCompetencia.EditValue) <> Date.Now.Date Then
                    If MsgBox("A data de competência é diferente da data atual,você confirma?", MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

            End If

            'Carrega Data de Entrega
            If Not IsDate(dtpEntrega.EditValue) Then
                MsgBox("Data de Entrega não foi informada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter on the prompt does not
            ' confirm the sale.
            If MsgBox("Você confirma esta venda?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            ' The confirmed date is kept here and written back after CarregaDadosConfirmacao. The
            ' value copied into the budget is then the one the user approved, whatever the reload
            ' left in the editor.
            Dim dataCompetenciaConfirmada As Date = CDate(dtpDataCompetencia.EditValue)

            'Carrega os dados
            CarregaDadosConfirmacao()


            If IsNothing(orcamento) Then orcamento = New cls_orcamento
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios

            Try

                dtpDataCompetencia.EditValue = dataCompetenciaConfirmada

                'Finaliza
                orcamento.ObsFinanceira = Mid(utilitarios.RemoveApostrofo(txtObsFinanceiro.Text), 1, 500)
                orcamento.ObsCompras = Mid(utilitarios.RemoveApostrofo(txtObsCompras.Text), 1, 500)
                orcamento.ObsOperacao = Mid(utilitarios.RemoveApostrofo(txtObsOperacao.Text), 1, 500)
                orcamento.DataCompetencia = dtpDataCompetencia.EditValue
                orcamento.DataEntrega = dtpEntrega.EditValue
                orcamento.IdLojaCadastro = Idloja
                orcamento.NumeroOrcamento = lblNumeroOrcamento.Text
                ' All fields above must be set before this call, because it receives no arguments
                ' and works only from the object's properties.
                orcamento.FinalizaOrcamento()


                orcamento = Nothing

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                'Limpa e inicia nova busca
                NovoForm()

            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            orcamento = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes only after a Yes answer. No is the default button, so an accidental Enter keeps the
    ''' budget.
    ''' </summary>
    Public Sub ExcluirOrcamento()

        Try

            'Carrega o Parametro
            If Not IsNumeric(lblNumeroOrcamento.Text) Then
                MsgBox("Necessário selecionar o orçamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            'Confirma exclusao
            If MsgBox("Você confirma a exclusão deste orçamento?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then

                If IsNothing(orcamento) Then orcamento = New cls_orcamento

                Try

                    orcamento.IdLojaCadastro = Idloja
                    orcamento.NumeroOrcamento = lblNumeroOrcamento.Text
                    ' The store and the number are the only inputs set before deleting, so the
                    ' deletion is identified by these two values.
                    orcamento.ExcluirOrcamento()

                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                    'Reinicia o form
                    NovoForm()

                Catch ex As Exception
                    orcamento = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try

                orcamento = Nothing

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Checks the operator's profile for the cadastro_cliente permission. It then opens the client
    ''' form modally if it is not already open, or only maximizes it if it is.
    ''' </summary>
    Public Sub CadastroClientes()

        Try

            'Função que abre o cadastro de cliente
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_cliente") = True Then

                If Not Application.OpenForms().OfType(Of frm_clientes).Any Then
                    frm_clientes.WindowState = FormWindowState.Maximized
                    ' The control box is hidden while the modal dialog runs and restored after
                    ' ShowDialog returns, so the default form instance is left normal for later
                    ' uses.
                    frm_clientes.ControlBox = False
                    frm_clientes.WindowState = FormWindowState.Maximized
                    frm_clientes.ShowDialog()
                    frm_clientes.ControlBox = True
                    frm_clientes.WindowState = FormWindowState.Maximized
                Else
                    frm_clientes.WindowState = FormWindowState.Maximized
                End If

            Else
                MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            End If


        Catch ex As Exception
            ' This logging call passes Nothing instead of the exception, unlike the other handlers
            ' here.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Same pattern as CadastroClientes for the product form, with the cadastro_produto permission.
    ''' It has no Try block, so an exception goes to the caller.
    ''' </summary>
    Public Sub CadastroProdutoForm()

        'Função que cadastrar novo produto
        If VerificaPermissaoUsuario(PerfildoOperadorLogado, "cadastro_produto") = True Then

            If Not Application.OpenForms().OfType(Of frm_cadastro_produto_venda).Any Then
                frm_cadastro_produto_venda.ControlBox = False
                frm_cadastro_produto_venda.WindowState = FormWindowState.Maximized
                frm_cadastro_produto_venda.ShowDialog()
                frm_cadastro_produto_venda.ControlBox = True
                frm_cadastro_produto_venda.WindowState = FormWindowState.Maximized
            Else
                frm_cadastro_produto_venda.WindowState = FormWindowState.Maximized
            End If

        Else
            MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
        End If
    End Sub
    Public Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Unlike the other operations, it returns silently when no budget number is loaded. It is
    ''' called each time the licenses tab is clicked, so no message appears there.
    ''' </summary>
    Public Sub CarregaListaLicencaGw()

        Try

            If Not IsNumeric(lblNumeroOrcamento.Text) Then Exit Sub

            orcamento = Nothing
            ' A new instance is created every time, even if one already exists, so no options left
            ' from another operation affect the query.
            orcamento = New cls_orcamento

            Try

                With orcamento
                    .IdLojaCadastro = Idloja
                    .NumeroOrcamento = lblNumeroOrcamento.Text

                    ' The grid is bound directly to the result of CarregaDetalhamentoLicenca.
                    ' BestFitColumns runs afterwards so the column widths match the loaded rows.
                    grdControlLicenca.DataSource = .CarregaDetalhamentoLicenca

                    grdViewLicenca.BestFitColumns()

                End With

                orcamento = Nothing

            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' The lookups, grid structure, payment forms and bank accounts are loaded before NovoForm, so
    ''' the new budget starts with those lists ready.
    ''' </summary>
    Private Sub frm_orcamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Carrega dados padrao
        CarregaDadosPadroes()

        'Regra padrao
        RegraSelecaoFatorNegociacao()

        'CriaEstruturaGrid
        CriaEstruturaGrid()

        'Carrega Dados
        CarregaFormaPagamentoCadastradas()

        'Carrega BANCO/FILIAL
        CarregaContaBancaria()

        'Debita botoes
        OcultaCamposData()

        'inicia nova venda
        NovoForm()

    End Sub
    Private Sub frm_orcamento_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Shortcuts are ignored while the form is disabled. F5 also requires the finalize button
        ' to be enabled, so the shortcut follows the same rule as the button.
        If Me.Enabled = False Then Exit Sub

        If e.KeyCode = Keys.F5 Then
            If btnFinalizarOrcamento.Enabled = True Then
                FinalizarOrcamento()
            End If
        End If

        If e.KeyCode = Keys.F3 Then NovoForm()
        If e.KeyCode = Keys.Escape Then VoltaTela()

    End Sub
    ''' <summary>
    ''' Any exception from saving the default bank account is discarded here.
    ''' </summary>
    Private Sub rpDeposito_Checked(sender As Object, e As EventArgs)
        Try

            'Grava conta padrao
            GravaContaBancaria()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the client code, product code and due-days fields. SomenteNumeros returns the
    ''' character to keep for each keystroke.
    ''' </summary>
    Private Sub txtDiasVencimento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoCliente.KeyPress, txtCodigoProduto.KeyPress, txtDiasVencimento.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' With no product selected, lblUnidade is empty and only digits are accepted. Otherwise a
    ''' fractional unit allows decimal input, checked against the current text.
    ''' </summary>
    Private Sub txtQtd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtd.KeyPress
        Try
            'Caso não seleciona produto ignora
            If lblUnidade.Text <> "" Then
                If ProdutoEFracionado(lblUnidade.Text) = False Then
                    e.KeyChar = SomenteNumeros(e)
                Else
                    e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQtd.Text)
                End If
            Else
                e.KeyChar = SomenteNumeros(e)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtCodigoCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoCliente.KeyDown
        If e.KeyCode = Keys.F2 Then AbreFormconsultaCliente()
    End Sub
    Private Sub txtDiasVencimento_EditValueChanged(sender As Object, e As EventArgs) Handles txtDiasVencimento.EditValueChanged
        CalculaDiaVencimentoOrcamento()
    End Sub
    ''' <summary>
    ''' The client lookup runs on every edit of the code, not only when the user presses Enter.
    ''' </summary>
    Private Sub txtCodigoCliente_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoCliente.EditValueChanged
        ConsultaCliente()
    End Sub
    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        If e.KeyCode = Keys.Enter Then ConsultaProduto()
        If e.KeyCode = Keys.F2 Then AbreFormConsultaProduto()
    End Sub
    ''' <summary>
    ''' Any change to the product code clears the product fields, and the lookup waits for Enter.
    ''' Stale data from the previous product is never kept next to a new code.
    ''' </summary>
    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        LimpaCamposProdutoLancamento(True)
    End Sub
    Private Sub txtQtd_EditValueChanged(sender As Object, e As EventArgs) Handles txtQtd.EditValueChanged
        CalculaValorQtd()
    End Sub
    ''' <summary>
    ''' One handler serves both the discount and surcharge fields. The sender is cast so each
    ''' field's own text is validated.
    ''' </summary>
    Private Sub txtDesconto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDesconto.KeyPress, txtAcrescimo.KeyPress
        Try
            Dim txtvalor As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtvalor.Text)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtDesconto_EditValueChanged(sender As Object, e As EventArgs) Handles txtDesconto.EditValueChanged, txtAcrescimo.EditValueChanged
        CalculaValorQtd()
    End Sub
    ''' <summary>
    ''' Enter on the surcharge field, the last product input, saves the item just like the save
    ''' button.
    ''' </summary>
    Private Sub txtAcrescimo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAcrescimo.KeyDown
        If e.KeyCode = Keys.Enter Then GravaProdutoOrcamento()
    End Sub
    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click
        SelecionaProdutoLancamento()
    End Sub
    ''' <summary>
    ''' Arrow keys move the grid row, so the item is reselected on key-up after the row has changed.
    ''' A click does the same.
    ''' </summary>
    Private Sub grdControlProdutos_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyUp
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then SelecionaProdutoLancamento()
    End Sub
    Private Sub btnSalvaProdutoLista_Click(sender As Object, e As EventArgs) Handles btnSalvaProdutoLista.Click
        GravaProdutoOrcamento()
    End Sub
    ''' <summary>
    ''' Deleting an item depends on the budget-deletion button being enabled, so both actions are
    ''' allowed or blocked together.
    ''' </summary>
    Private Sub grdControlProdutos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutos.KeyDown
        If e.KeyCode = Keys.Delete Then
            If btnExcluirOrcamento.Enabled = True Then ExcluiProdutoLancamento()
        End If
    End Sub
    Private Sub cmbDiaPagamentoGw_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDiaPagamentoGw.SelectedIndexChanged
        GravaDadosPadraoGw()
    End Sub
    Private Sub txtValorPagamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValorPagamento.KeyPress
        e.KeyChar = ValidaValorMonetarioDigitacao(e, txtValorPagamento.Text)
    End Sub
    Private Sub txtPorcentagemPagamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPorcentagemPagamento.KeyPress
        Try
            Dim txtValor As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)

            ' The caption of the field's layout item selects the input rule. "Parcela" accepts
            ' whole numbers only, and any other caption accepts decimal values.
            If lciCampoPorcentagemPagamento.Text = "Parcela" Then
                e.KeyChar = SomenteNumeros(e)
            Else
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtValor.Text)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Aba_Controle_Click(sender As Object, e As EventArgs) Handles Aba_Controle.Click

        Try
            'Exibe aba
            Select Case Aba_Controle.SelectedTabPageIndex

                Case 0 'Produtos
                Case 1 'Negociação
                    CarregaDadosOrcamentoNegociacao()
                    CarregaListegamPagamentoLancado()
                Case 2 'Pos vendas
                Case 3 'Confirmação
                    CarregaDadosConfirmacao()
                    CarregaTotaisConfirmacao()
                Case 4 'Licencas gw

                    CarregaListaLicencaGw()

            End Select

        Catch ex As Exception
        End Try

    End Sub
    Private Sub grdControlPagamentos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPagamentos.KeyDown
        ' Enter in the payments grid moves focus to the payment factor combo to continue the
        ' entry.
        If e.KeyCode = Keys.Enter Then cmbFatorPagamento.Focus()
    End Sub
    Private Sub txtPorcentagemPagamento_EditValueChanged(sender As Object, e As EventArgs) Handles txtPorcentagemPagamento.EditValueChanged
        CalculaValorPagamentoLancamento()
    End Sub
    Private Sub cmbFatorPagamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFatorPagamento.SelectedIndexChanged
        RegraSelecaoFatorNegociacao()
    End Sub
    Private Sub txtValorPagamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtValorPagamento.KeyDown
        If e.KeyCode = Keys.Enter Then GravaFormaPagamento()
    End Sub
    Private Sub btnGravaPagamento_Click(sender As Object, e As EventArgs) Handles btnGravaPagamento.Click
        GravaFormaPagamento()
    End Sub
    ''' <summary>
    ''' Removing a posted payment uses the same enabled-button rule as removing a product.
    ''' </summary>
    Private Sub grdControlPagamentosLancados_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPagamentosLancados.KeyDown
        If e.KeyCode = Keys.Delete Then
            If btnExcluirOrcamento.Enabled = True Then ExcluiPagamentoLancado()
        End If
    End Sub

#End Region


End Class
