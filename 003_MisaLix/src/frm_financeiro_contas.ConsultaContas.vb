' Loads a stored financial account into the entry form, builds the accounts grid, takes the
' control number from the focused grid row, and resets the form for a new entry.
' CarregaNumeroControle writes the focused row's "Nº Ctrl" into lblNumeroControle, and
' ConsultaConta reads that label to load a fresh cls_financeiro_contas into the form-level
' Financeiro field. It then copies the account's fields into the controls. When the stored payment
' method and type are both empty, it derives them through the shared recebimento object and saves
' the account back with GravaConta. NovaConta empties the same controls that ConsultaConta fills,
' so the two must be kept in step when a field is added. Unexpected errors go to GravaErroGeral,
' while load and save failures are shown to the user in a message box.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

    '-----------------

    Public Sub ConsultaConta()
        ' The outer handler catches errors outside the inner block and logs them through
        ' GravaErroGeral instead of showing them.
        Try
            ' Nothing happens when the label is not numeric, for example right after NovaConta has
            ' emptied it.
            If IsNumeric(lblNumeroControle.Text) Then
                ' Financeiro is a form-level field; a fresh instance is created so that values
                ' from a previously consulted account cannot carry over.
                Financeiro = Nothing
                Financeiro = New cls_financeiro_contas
                ' The store id from the license module and the control number from the label are
                ' set before loading; IdConta takes the label text through implicit conversion.
                Financeiro.DadosGerais.IdLojaCadastro = mdllicenca.Idloja
                Financeiro.DadosGerais.IdConta = lblNumeroControle.Text
                ' The creditor code is locked up front and unlocked only on a failed load, on an
                ' exception, or when Compensado is exactly "0"; any other value, including "1",
                ' leaves it locked.
                txtCodigoCredorDevedor.Enabled = False
                Try
                    ' On a failed load, Financeiro is dropped and the method exits, so controls
                    ' keep whatever values they already had.
                    If Not Financeiro.CarregaVariaveisConta() Then
                        txtCodigoCredorDevedor.Enabled = True
                        Financeiro = Nothing
                        MsgBox("Não foi possível carregar os dados da conta selecionada,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If
                    If Financeiro.DadosGerais.Compensado = "0" Then txtCodigoCredorDevedor.Enabled = True
                    ' Only an Investimento value of "1" checks the box; any other value, including
                    ' empty, unchecks it.
                    chkInvestimento.Checked = IIf(Financeiro.DadosGerais.Investimento = "1", True, False)
                    ' The value goes straight into txtSetorCadastro itself, not into a Text
                    ' property; NovaConta resets this same field to SetorCadastro.FORNECEDORES.
                    txtSetorCadastro = Financeiro.CredorDevedor.SetorCadastro
                    txtCodigoCredorDevedor.Text = Financeiro.CredorDevedor.CodigoCredorDevedor
                    lblFantasia.Text = Financeiro.CredorDevedor.Fantasia
                    lblRazao.Text = Financeiro.CredorDevedor.RazaoSocial
                    txtPlano1.Text = Financeiro.CredorDevedor.PlanoConta1
                    lblPlano2.Text = Financeiro.CredorDevedor.PlanoConta2
                    lblPlano3.Text = Financeiro.CredorDevedor.PlanoConta3
                    lblPlano4.Text = Financeiro.CredorDevedor.PlanoConta4
                    txtFormaPagamento.Text = Financeiro.Valores.FormaPagamento
                    lblTipoFormaPagamento.Text = Financeiro.Valores.tipoPagamento
                    txtCodigoBanco.Text = Financeiro.DadosBanco.CodigoBanco
                    lblDescricaoBanco.Text = Financeiro.DadosBanco.NomeBanco
                    ' For credit accounts with no stored method, a first lookup passes the
                    ' creditor's Fantasia and RazaoSocial as the description and type, with the
                    ' flag True. If that lookup fails, a second lookup uses EspecieCadastrada
                    ' alone.
                    If optCreditoContas.Checked Then
                        ' The lookup runs only when both the method and the type are empty; if
                        ' either one holds text, the stored values stand. And is not
                        ' short-circuit, so both comparisons are evaluated.
                        If Financeiro.Valores.FormaPagamento = "" And Financeiro.Valores.tipoPagamento = "" Then
                            ' recebimento is shared across calls, so its store id and search
                            ' fields are set again before every lookup.
                            recebimento.IdLojaCadastro = mdllicenca.Idloja
                            recebimento.DescricaoFormaRecebimento = Financeiro.CredorDevedor.Fantasia
                            recebimento.TipoFormaRecebimento = Financeiro.CredorDevedor.RazaoSocial
                            If recebimento.CarregaVariaveisFormaRecebimento(True) Then
                                ' The derived values go into Financeiro, so that GravaConta
                                ' persists them, and into the controls, so that they show at once.
                                Financeiro.Valores.FormaPagamento = recebimento.DescricaoFormaRecebimento
                                Financeiro.Valores.tipoPagamento = recebimento.TipoFormaRecebimento
                                txtFormaPagamento.Text = recebimento.DescricaoFormaRecebimento
                                lblTipoFormaPagamento.Text = recebimento.TipoFormaRecebimento
                                ' The bank from the lookup fills the controls only when the
                                ' account loaded no bank name. Only the controls change;
                                ' Financeiro's bank data is not updated here.
                                If lblDescricaoBanco.Text = "" Then
                                    txtCodigoBanco.Text = recebimento.IdBanco
                                    lblDescricaoBanco.Text = recebimento.Banco
                                End If
                                ' If the save fails, the message is shown and the method exits
                                ' before amounts, dates and locks are filled, and Financeiro is
                                ' not cleared.
                                Try
                                    Financeiro.GravaConta()
                                Catch exGrava As Exception
                                    MsgBox(exGrava.Message, MsgBoxStyle.Critical, "Gw")
                                    Exit Sub
                                End Try
                            Else
                                ' This is the fallback after the first lookup returned False; the
                                ' search now rests only on the account's registered species.
                                recebimento.IdLojaCadastro = mdllicenca.Idloja
                                recebimento.TipoFormaRecebimento = Financeiro.Valores.EspecieCadastrada
                                ' If this lookup also fails, nothing is saved and the method and
                                ' type controls stay empty.
                                If recebimento.CarregaVariaveisFormaRecebimentoSomentePelaTipoDaForma() Then
                                    Financeiro.Valores.FormaPagamento = recebimento.DescricaoFormaRecebimento
                                    Financeiro.Valores.tipoPagamento = recebimento.TipoFormaRecebimento
                                    txtFormaPagamento.Text = recebimento.DescricaoFormaRecebimento
                                    lblTipoFormaPagamento.Text = recebimento.TipoFormaRecebimento
                                    If lblDescricaoBanco.Text = "" Then
                                        txtCodigoBanco.Text = recebimento.IdBanco
                                        lblDescricaoBanco.Text = recebimento.Banco
                                    End If
                                    ' This save is the same as in the first branch, with the same
                                    ' early exit on failure.
                                    Try
                                        Financeiro.GravaConta()
                                    Catch exGrava As Exception
                                        MsgBox(exGrava.Message, MsgBoxStyle.Critical, "Gw")
                                        Exit Sub
                                    End Try
                                End If
                            End If
                        End If
                    End If
                    ' Debit accounts skip the creditor-name lookup and try only the species
                    ' lookup. That lookup runs only when EspecieCadastrada is not empty.
                    If optDebitoContas.Checked Then
                        If Financeiro.Valores.FormaPagamento = "" And Financeiro.Valores.tipoPagamento = "" Then
                            If Not Financeiro.Valores.EspecieCadastrada = "" Then
                                recebimento.IdLojaCadastro = mdllicenca.Idloja
                                recebimento.TipoFormaRecebimento = Financeiro.Valores.EspecieCadastrada
                                ' On a failed lookup the debit branch leaves everything as loaded
                                ' and saves nothing.
                                If recebimento.CarregaVariaveisFormaRecebimentoSomentePelaTipoDaForma() Then
                                    Financeiro.Valores.FormaPagamento = recebimento.DescricaoFormaRecebimento
                                    Financeiro.Valores.tipoPagamento = recebimento.TipoFormaRecebimento
                                    txtFormaPagamento.Text = recebimento.DescricaoFormaRecebimento
                                    lblTipoFormaPagamento.Text = recebimento.TipoFormaRecebimento
                                    If lblDescricaoBanco.Text = "" Then
                                        txtCodigoBanco.Text = recebimento.IdBanco
                                        lblDescricaoBanco.Text = recebimento.Banco
                                    End If
                                    ' This save follows the credit branches and exits early on
                                    ' failure in the same way.
                                    Try
                                        Financeiro.GravaConta()
                                    Catch exGrava As Exception
                                        MsgBox(exGrava.Message, MsgBoxStyle.Critical, "Gw")
                                        Exit Sub
                                    End Try
                                End If
                            End If
                        End If
                    End If
                    ' The remaining fields are filled whether or not a lookup ran or succeeded.
                    cmbCarteiraBoleto.Text = Financeiro.DadosBanco.NomeCarteiraBancaria
                    ' Each monetary value passes through FormataMoedaBrasil2CasasDecimais, so the
                    ' boxes show two decimal places.
                    txtDescontoPorcentagem.Text = FormataMoedaBrasil2CasasDecimais(Financeiro.Valores.DescontoPorcentagem)
                    txtValorBruto.Text = FormataMoedaBrasil2CasasDecimais(Financeiro.Valores.ValorBruto)
                    txtDescontoValor.Text = FormataMoedaBrasil2CasasDecimais(Financeiro.Valores.Desconto)
                    txtAcrescimo.Text = FormataMoedaBrasil2CasasDecimais(Financeiro.Valores.Acrescimo)
                    lblValorLiquido.Text = FormataMoedaBrasil2CasasDecimais(Financeiro.Valores.ValorLiquido)
                    lblLancamento.Text = Financeiro.Datas.DataLancamento
                    ' CObj makes both branches of If an Object, so a parseable date reaches the
                    ' editor as a Date, and any other text gives "", which clears the editor.
                    dtpEmissao.EditValue = If(IsDate(Financeiro.Datas.DataEmissao), CObj(CDate(Financeiro.Datas.DataEmissao)), "")
                    txtDiasRecebimento.Text = Financeiro.Valores.DiasPagamento
                    dtpVencimento.EditValue = If(IsDate(Financeiro.Datas.DataVencimento), CObj(CDate(Financeiro.Datas.DataVencimento)), "")
                    ' A payment date appears only when Compensado is "1"; otherwise the label is
                    ' emptied.
                    lblPagamento.Text = IIf(Financeiro.DadosGerais.Compensado = "1", Financeiro.Datas.DataCompensado, "")
                    txtCodigoBarras.Text = Financeiro.DadosGerais.CodigoBarras
                    txtNumeroDocumento.Text = Financeiro.DadosGerais.NumeroDocumento
                    chkNaoIncluirResultado.Checked = IIf(Financeiro.DadosGerais.NaoIncluirCadastro = "1", True, False)
                    txtObs.Text = Financeiro.DadosGerais.ObsConta
                    ' Compensated accounts lock every amount field, and all other accounts unlock
                    ' them. Together with the creditor-code rule above, this makes a settled
                    ' account read-only for value edits.
                    If Financeiro.DadosGerais.Compensado = "1" Then
                        txtDescontoPorcentagem.Enabled = False
                        txtValorBruto.Enabled = False
                        txtAcrescimo.Enabled = False
                        txtDescontoValor.Enabled = False
                    Else
                        txtDescontoPorcentagem.Enabled = True
                        txtValorBruto.Enabled = True
                        txtAcrescimo.Enabled = True
                        txtDescontoValor.Enabled = True
                    End If
                    ' Financeiro is released once the controls are filled, so code that runs after
                    ' this cannot rely on it still holding the account.
                    Financeiro = Nothing
                Catch exConta As Exception
                    ' An exception while loading unlocks the creditor code and shows the message.
                    ' Financeiro keeps the partly loaded instance.
                    txtCodigoCredorDevedor.Enabled = True
                    MsgBox(exConta.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            ' Err.Number and Err.Description are passed along with the exception object itself.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    '---------------Grid Contas a Pagar/Receber------------------------

    '----------------Cria Estrutura da Grid de Visualização das Contas-------------
    Public Sub CriaEstruturaGrid()
        Try

            ' The font keeps the current row font's family but forces 8 point bold. It is applied
            ' to the header, rows and footer after the columns exist.
            Dim FonteGridNormal As New Font(Me.grdViewContas.Appearance.Row.Font.Name, 8, FontStyle.Bold)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, True, "Check", FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Status", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Nº Ctrl", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Fantasia", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Razão", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The four money columns pass the "{0:c2}" format with the following flag True; all
            ' other columns pass an empty format and False.
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Valor Bruto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Desconto", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Acréscimo", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Líquido", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Vencimento", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Emissão", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Data Pagamento", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Lançamento", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Nº Documento", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Código Barras", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Observação", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' This call differs from its neighbours only in the tenth argument, which is False
            ' here.
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Código Banco", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Banco", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Forma Pagamento", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewContas, Me.grdControlContas, False, "Espécie", FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Me.grdViewContas.Appearance.HeaderPanel.Font = FonteGridNormal
            Me.grdViewContas.Appearance.Row.Font = FonteGridNormal
            Me.grdViewContas.Appearance.FooterPanel.Font = FonteGridNormal
            'Cria checkbox Grid Consulta
            Dim Repositorio1 As New RepositoryItemCheckEdit
            ' The editor maps the string "1" to checked, "0" to unchecked and "" to grayed, so the
            ' Check column holds these strings rather than Booleans.
            Repositorio1.ValueChecked = "1"
            Repositorio1.ValueUnchecked = "0"
            Repositorio1.ValueGrayed = ""
            Me.grdViewContas.Columns(0).ColumnEdit = Repositorio1
            ' Column widths are fitted after the bold font is set, so the widths match the
            ' rendered text.
            Me.grdViewContas.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub CarregaNumeroControle()
        Try
            ' With an empty grid the label keeps its previous value, so a later ConsultaConta
            ' would reload the last account.
            If grdViewContas.RowCount > 0 Then
                ' GetFocusedDataRow gives Nothing when no data row has focus, for example on a
                ' group row; the check below then leaves the label unchanged.
                Dim linhamarcada As DataRow = Me.grdViewContas.GetFocusedDataRow
                If Not IsNothing(linhamarcada) Then
                    ' The row must carry a "Nº Ctrl" column, or Item throws and the error is
                    ' logged. A DBNull value becomes "", which ConsultaConta's IsNumeric test
                    ' rejects.
                    lblNumeroControle.Text = linhamarcada.Item("Nº Ctrl").ToString()
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub NovaConta()
        Try
            ' New entries start as supplier entries until another sector is chosen.
            txtSetorCadastro = SetorCadastro.FORNECEDORES
            chkInvestimento.Checked = False
            ' The calendar is limited to the range that Utilitarios provides. It shows the month
            ' view with its navigation buttons hidden, leaving month changes to
            ' AlteraMesCalendario.
            calendario.LimitInterval.Start = Utilitarios.DataInicialCalendario
            calendario.LimitInterval.End = Utilitarios.DataFinalCalendario
            calendario.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
            calendario.OptionsView.NavigationButtons.Visibility = DevExpress.XtraScheduler.NavigationButtonVisibility.Never

            ' Emptying the control number makes ConsultaConta do nothing until a grid row is
            ' chosen again.
            lblNumeroControle.Text = ""
            txtCodigoCredorDevedor.Text = ""
            lblFantasia.Text = ""
            lblRazao.Text = ""
            txtPlano1.Text = ""
            lblPlano2.Text = ""
            lblPlano3.Text = ""
            lblPlano4.Text = ""
            txtFormaPagamento.Text = ""
            lblTipoFormaPagamento.Text = ""
            txtCodigoBanco.Text = ""
            lblDescricaoBanco.Text = ""
            txtDescontoPorcentagem.Text = ""
            txtValorBruto.Text = ""
            txtDescontoValor.Text = ""
            txtAcrescimo.Text = ""
            lblValorLiquido.Text = ""
            lblPagamento.Text = ""
            txtCodigoBarras.Text = ""
            txtNumeroDocumento.Text = ""
            txtDiasRecebimento.Text = ""
            chkNaoIncluirResultado.Checked = False
            ' Launch, emission and due dates default to today's date without a time part.
            lblLancamento.Text = Date.Now.Date
            dtpEmissao.EditValue = Date.Now.Date
            dtpVencimento.EditValue = Date.Now.Date
            txtObs.Text = ""
            ' These fields are unlocked because ConsultaConta may have locked them for a
            ' compensated account.
            txtCodigoCredorDevedor.Enabled = True
            txtDescontoPorcentagem.Enabled = True
            txtValorBruto.Enabled = True
            txtAcrescimo.Enabled = True
            txtDescontoValor.Enabled = True
            ' The grid's data source is dropped, so no stale row can feed CarregaNumeroControle.
            grdControlContas.DataSource = Nothing
            AlteraMesCalendario()
            Aba_Lancamento.Show()
            ' The investment option is hidden for credit entries and shown in every other case.
            If optCreditoContas.Checked Then
                lciInvestimento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                lciInvestimento.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
            ' Focus goes to the creditor code, the first field to fill in a new entry.
            txtCodigoCredorDevedor.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


End Class
