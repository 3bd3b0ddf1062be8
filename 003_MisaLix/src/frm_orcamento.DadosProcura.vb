' Runs the quote form's search tab and product-entry actions. It fills the default option lists,
' searches quotes by a criterion and a status, shows the products and payments of the focused
' quote, loads a pending quote into the entry tab, and deletes checked product lines. Every data
' operation goes through the form-level orcamento object: it is created when needed, given the
' store id and quote number, used for one load or save call, and then set back to Nothing, even on
' failure. Errors from the data calls appear in a message box and end the method; any other
' exception goes to GravaErroGeral. The products and payments grids read the focused row of
' grdViewOrcamentos, so the quote grid must be loaded before they are refreshed.
Imports MisaLix.MdlFuncoesGerais
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports MisaLix.Funcoes
Imports System.ComponentModel
Imports MisaLix.modulo
Partial Public Class frm_orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies the focused row of the entry grid back into the edit fields so the line can be
    ''' changed. ConsultaProduto runs right after the product code is set and before price,
    ''' quantity, IPI, discount and surcharge are written, so the row's stored values are written
    ''' after any value the lookup puts into those same fields.
    ''' </summary>
    Sub SelecionaProdutoLancamento()
        Try
            If grdViewProdutos.RowCount > 0 Then

                Dim item As DataRow = Me.grdViewProdutos.GetFocusedDataRow
                If Not IsNothing(item) Then

                    Me.txtCodigoProduto.Text = item("codigo_produto").ToString
                    Call ConsultaProduto()
                    Me.lblValorUnitario.Text = item("valor_unitario").ToString
                    Me.txtQtd.Text = item("qtd").ToString
                    Me.lblValorIpi.Text = item("valor_ipi").ToString
                    Me.txtDesconto.Text = item("desconto").ToString
                    Me.txtAcrescimo.Text = item("acrescimo").ToString

                End If

            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Works in two passes over the grid. The first pass only checks that at least one row has
    ''' gw_check equal to "1", and cancels with a message if none does. After confirmation, the
    ''' second pass calls ExcluiProdutoLancamento once for each checked row.
    ''' </summary>
    Sub ExcluiProdutoLancamento()
        Try
            If grdViewProdutos.RowCount > 0 Then
                txtCodigoProduto.Focus()
                Dim selecionado As Integer = 0
                For i As Integer = 0 To grdViewProdutos.RowCount - 1
                    If grdViewProdutos.GetRowCellValue(i, "gw_check").ToString = "1" Then
                        selecionado = 1
                        Exit For
                    End If
                Next
                If selecionado = 0 Then
                    MsgBox("Necessário selecionar pelo menos 1 produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End If


                ' DefaultButton2 makes "No" the default answer, so pressing Enter does not delete
                ' anything.
                If MsgBox("Você confirma a exclusão deste(s) lançamento(s)?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = vbYes Then
                    If IsNothing(orcamento) Then orcamento = New cls_orcamento
                    Try
                        ' If a deletion throws partway through, rows already deleted stay deleted.
                        ' The message is shown and the method exits before the fields and grids
                        ' are refreshed.
                        For i As Integer = 0 To grdViewProdutos.RowCount - 1
                            If grdViewProdutos.GetRowCellValue(i, "gw_check").ToString = "1" Then
                                ' The store id and quote number are the same on every pass; only
                                ' the product code is taken from the current row.
                                orcamento.IdLojaCadastro = idLoja
                                orcamento.NumeroOrcamento = Me.lblNumeroOrcamento.Text
                                orcamento.Produto.CodigoProduto = Me.grdViewProdutos.GetRowCellValue(i, "codigo_produto").ToString
                                orcamento.ExcluiProdutoLancamento()
                            End If
                        Next
                        ' The grid and the licence list are reloaded after the deletions so the
                        ' removed lines disappear from both.
                        Call LimpaCamposProdutoLancamento(False)
                        Call CarregaProdutoGridLancamento()
                        Call CarregaListaLicencaGw()
                    Catch ex As Exception
                        orcamento = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try
                    orcamento = Nothing
                End If

            End If

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the search and payment combos with fixed options and sets their defaults. The date
    ''' range runs from the first day of the current month to today; for example, on the 17th it
    ''' covers the 1st through the 17th of this month.
    ''' </summary>
    Sub CarregaDadosPadroes()
        Try
            Me.lblEmpresa.Caption = NomeFantasia
            Me.cmbStatus.Properties.Items.Clear()
            Me.cmbStatus.Properties.Items.Add("Pendente")
            Me.cmbStatus.Properties.Items.Add("Finalizados")
            Me.cmbStatus.Text = "Pendente"
            Me.cmbOpcaoProcura.Properties.Items.Clear()
            Me.cmbOpcaoProcura.Properties.Items.Add("Nome Fantasia")
            Me.cmbOpcaoProcura.Properties.Items.Add("Razão Social")
            Me.cmbOpcaoProcura.Properties.Items.Add("Nº Orçamento")
            Me.cmbOpcaoProcura.Properties.Items.Add("Consultor")
            Me.cmbOpcaoProcura.Properties.Items.Add("Data Operação")
            Me.cmbOpcaoProcura.Properties.Items.Add("Data Competência")
            Me.cmbOpcaoProcura.Properties.Items.Add("Cpf/Cnpj")
            Me.cmbOpcaoProcura.Text = "Nome Fantasia"
            Me.dtpInicial.EditValue = New Date(Date.Now.Year, Date.Now.Month, 1)
            Me.dtpFinal.EditValue = Date.Now.Date
            ' The Gw group, tab, reseller label, payment-day item and maintenance-value item are
            ' shown only when the LicencaControleGw configuration flag is true.
            Me.grupoGw.Visible = ConfiguracaoSistema.DadosGw.LicencaControleGw
            Me.Aba_Gw.PageVisible = ConfiguracaoSistema.DadosGw.LicencaControleGw
            If ConfiguracaoSistema.DadosGw.LicencaControleGw Then
                Me.lblRevenda.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If
            ' Maintenance payment day can be 10, 15, 20 or 25, and starts at 10.
            Me.cmbDiaPagamentoGw.Properties.Items.Add("10")
            Me.cmbDiaPagamentoGw.Properties.Items.Add("15")
            Me.cmbDiaPagamentoGw.Properties.Items.Add("20")
            Me.cmbDiaPagamentoGw.Properties.Items.Add("25")
            Me.cmbDiaPagamentoGw.Text = "10"
            ' The zero amount uses a comma as the decimal separator, matching the format used on
            ' this form.
            Me.lblValorManutencao.Text = "0,00"
            If ConfiguracaoSistema.DadosGw.LicencaControleGw Then
                Me.lciGwDiaPagamento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.lciGwValorManutencao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
            Me.cmbFatorPagamento.Properties.Items.Clear()
            Me.cmbFatorPagamento.Properties.Items.Add("R$")
            Me.cmbFatorPagamento.Properties.Items.Add("%")
            Me.cmbFatorPagamento.Properties.Items.Add("Parcela")
            Me.cmbFatorPagamento.Text = "R$"
            ' Loads the saved print options for the store into the checkboxes, but only when
            ' CarregaDadosConfig returns True. Any failure is swallowed, so the checkboxes keep
            ' their current values and the form still opens.
            If IsNothing(orcamento) Then orcamento = New cls_orcamento
            Try
                orcamento.ImpressaoFiltro.IdLojaCadastro = idLoja
                If orcamento.ImpressaoFiltro.CarregaDadosConfig Then
                    Me.chkModelo.EditValue = orcamento.ImpressaoFiltro.Modelo2
                    Me.chkImagem.EditValue = orcamento.ImpressaoFiltro.ExibirImagem
                    Me.chkMarcaDagua.EditValue = orcamento.ImpressaoFiltro.ExibirMarcaDagua
                    Me.chkBanco.EditValue = orcamento.ImpressaoFiltro.ExibirBanco
                End If
            Catch ex As Exception
            End Try
            orcamento = Nothing
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the store's bank-account list to the deposit grid and sizes the columns to their
    ''' contents.
    ''' </summary>
    Sub CarregaContaBancaria()
        Try
            If IsNothing(orcamento) Then orcamento = New cls_orcamento()
            orcamento.Banco.IdLojaCadastro = idLoja
            Try
                Me.grdControlDeposito.DataSource = orcamento.Banco.CarregaListagemBanco
                Me.grdViewDeposito.BestFitColumns()
            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            orcamento = Nothing
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the checkbox state of the focused bank row. If gw_check is "1", GravaBanco is set to
    ''' True; any other value sets it to False. The flag is then passed on through GravaExcluiBanco.
    ''' </summary>
    Sub GravaContaBancaria()
        Try
            If Me.grdViewDeposito.RowCount > 0 Then
                Me.txtObsPagamento.Focus()
                Dim item As DataRow = Me.grdViewDeposito.GetFocusedDataRow
                If IsNothing(item) Then Exit Sub
                If IsNothing(orcamento) Then orcamento = New cls_orcamento()
                Try
                    orcamento.Banco.IdLojaCadastro = idLoja
                    ' The id goes through its string form to an Integer, so a non-numeric id
                    ' throws here and is reported by the inner handler.
                    orcamento.Banco.IdBanco = CType(item("id").ToString, Integer)
                    orcamento.Banco.GravaBanco = IIf(item("gw_check").ToString = "1", True, False)
                    orcamento.Banco.GravaExcluiBanco()
                Catch ex As Exception
                    orcamento = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
                orcamento = Nothing
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Dates are checked only for the two date options. The other options skip the checks, although
    ''' the date pickers' values are still passed to the search.
    ''' </summary>
    Sub ConsultaOrcamentoProcura()
        Try
            If Me.cmbOpcaoProcura.Text = "Data Operação" Or Me.cmbOpcaoProcura.Text = "Data Competência" Then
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
                ' Only a start date later than the end date is rejected; equal dates are accepted
                ' and search a single day.
                If CDate(Me.dtpInicial.EditValue) > CDate(Me.dtpFinal.EditValue) Then
                    MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Me.dtpInicial.Focus()
                    Exit Sub
                End If
            End If

            Try
                ' Any leftover instance is discarded so the search starts from a fresh object with
                ' no earlier state.
                orcamento = Nothing
                orcamento = New cls_orcamento()
                orcamento.IdLojaCadastro = idLoja
                orcamento.DataInicial = Me.dtpInicial.EditValue
                orcamento.DataFinal = Me.dtpFinal.EditValue
                orcamento.CriterioProcura = Me.txtCriterio.Text
                orcamento.OpcaoProcura = Me.cmbOpcaoProcura.Text

                ' "Pendente" maps to PENDENTE; any other status text maps to FINALIZADO_ORCAMENTO.
                ' The same load method serves both statuses.
                Me.grdControlOrcamentos.DataSource = orcamento.CarregaOrcamentoFinalizado(IIf(Me.cmbStatus.Text = "Pendente", OrcamentoSituacao.PENDENTE, OrcamentoSituacao.FINALIZADO_ORCAMENTO))
                Me.grdViewOrcamentos.BestFitColumns()
                orcamento = Nothing
                ' These calls come after the grid is bound because each one reads the quote grid's
                ' focused row.
                CarregaProdutosProcura()
                CarregaPagamentoProcura()
            Catch ex As Exception
                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Hides both date fields first, then shows them again only for the two date options. Because
    ''' of this, switching from a date option to a text option hides the fields again.
    ''' </summary>
    Sub OcultaCamposData()
        Try

            Me.lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Select Case Me.cmbOpcaoProcura.Text
                Case "Nome Fantasia"

                Case "Razão Social"

                Case "Nº Orçamento"

                Case "Consultor"

                Case "Data Operação", "Data Competência"
                    Me.lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    Me.lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                Case "Cpf/Cnpj"

            End Select

        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The payment grid is cleared first, so when there are no quotes or no focused row it stays
    ''' empty instead of showing the previous quote's payments.
    ''' </summary>
    Sub CarregaPagamentoProcura()
        Try
            Me.grdControlFaturamento.DataSource = Nothing
            If Me.grdViewOrcamentos.RowCount > 0 Then
                Dim item As DataRow = Me.grdViewOrcamentos.GetFocusedDataRow
                If Not IsNothing(item) Then
                    Try
                        orcamento = Nothing
                        orcamento = New cls_orcamento()
                        orcamento.Pagamento.IdLojaCadastro = idLoja
                        orcamento.Pagamento.NumeroOrcamento = item("numero_orcamento").ToString
                        ' Payments are looked up by the focused quote's numero_orcamento for the
                        ' current store.
                        Me.grdControlFaturamento.DataSource = orcamento.Pagamento.CarregaListaPagamentoLancado(False)
                        Me.grdViewFaturamento.BestFitColumns()
                        orcamento = Nothing
                    Catch ex As Exception
                        orcamento = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                End If
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Like the payment loader, this clears the products grid first so a missing selection leaves
    ''' it empty.
    ''' </summary>
    Sub CarregaProdutosProcura()
        Try
            Me.grdControlProdutosProcura.DataSource = Nothing
            If Me.grdViewOrcamentos.RowCount > 0 Then
                Dim item As DataRow = Me.grdViewOrcamentos.GetFocusedDataRow
                If Not IsNothing(item) Then
                    Try
                        orcamento = Nothing
                        orcamento = New cls_orcamento()
                        orcamento.IdLojaCadastro = idLoja
                        orcamento.NumeroOrcamento = item("numero_orcamento").ToString
                        Me.grdControlProdutosProcura.DataSource = orcamento.CarregaProdutoLancamento
                        Me.grdViewProdutosProcura.BestFitColumns()
                        orcamento = Nothing
                    Catch ex As Exception
                        orcamento = Nothing
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End Try

                End If
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the focused quote into the entry tab, but only while the status combo says "Pendente".
    ''' With any other status, the method does nothing.
    ''' </summary>
    Sub CarregaInfomacoesOrcamentoForm()
        Try
            If Me.cmbStatus.Text = "Pendente" Then
                If Me.grdViewOrcamentos.RowCount > 0 Then
                    Dim item As DataRow = Me.grdViewOrcamentos.GetFocusedDataRow
                    If Not IsNothing(item) Then
                        Try
                            orcamento = Nothing
                            orcamento = New cls_orcamento()
                            orcamento.IdLojaCadastro = idLoja
                            orcamento.NumeroOrcamento = item("numero_orcamento").ToString
                            ' A False result means the quote could not be loaded. The object is
                            ' released and the method stops before any field is overwritten.
                            If Not orcamento.CarregaVariaveisOrcamento(False, False) Then
                                orcamento = Nothing
                                MsgBox("Erro ao carregar os dados deste orçamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                                Exit Sub
                            End If
                            Me.lblNumeroOrcamento.Text = orcamento.NumeroOrcamento
                            Me.lblDataOrcamento.Text = orcamento.DataOrcamento
                            Me.txtDiasVencimento.Text = orcamento.DiasVencimento
                            Me.lblDataVencimento.Text = orcamento.DataVencimento
                            Me.txtCodigoCliente.Text = orcamento.Cliente.Codigo
                            Me.cmbDiaPagamentoGw.Text = orcamento.DiaVencimentoManutencaoGw
                            Me.dtpEntrega.EditValue = orcamento.DataEntrega
                            Me.txtObsFinanceiro.Text = orcamento.ObsFinanceira
                            Me.txtObsCompras.Text = orcamento.ObsCompras
                            Me.txtObsOperacao.Text = orcamento.ObsOperacao
                            ' All values are copied into the controls before the instance is
                            ' released, so the calls that follow run with orcamento set to
                            ' Nothing.
                            orcamento = Nothing
                            Call ConsultaCliente() 'carrega informações cadastrais do cliente
                            Call CarregaListegamPagamentoLancado() 'carrega lista de pagamentos lançados
                            Call DesabilitaCamposLancamento(False)
                            Call CarregaProdutoGridLancamento()
                            Call CarregaListaLicencaGw()
                            ' The entry tab is brought forward only after the customer, payments,
                            ' products and licences have all loaded.
                            Me.Aba_Lancamento.Show()
                        Catch ex As Exception
                            orcamento = Nothing
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                            Exit Sub
                        End Try

                    End If
                End If
            End If
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
