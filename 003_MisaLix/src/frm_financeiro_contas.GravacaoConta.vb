Partial Public Class frm_financeiro_contas
    Inherits DevExpress.XtraEditors.XtraForm

    ' The choices of the calendar's situation and date and of the search.
    Sub DadosPadroes()
        Try
            cmbOpcaoConta.Properties.Items.Clear()
            cmbOpcaoConta.Properties.Items.AddRange(New String() {"PENDENTE", "COMPENSADA", "VENCIDAS", "TODAS", "EXCLUIDAS"})
            cmbOpcaoConta.Text = "PENDENTE"
            cmbDataBase.Properties.Items.Clear()
            cmbDataBase.Properties.Items.AddRange(New String() {"VENCIMENTO", "EMISSÃO", "COMPENSAÇÃO", "LANÇAMENTO"})
            cmbDataBase.Text = "VENCIMENTO"
            cmbOpcaoProcura.Properties.Items.Clear()
            cmbOpcaoProcura.Properties.Items.AddRange(New String() {"Fantasia", "Razão", "Nº Ctrl", "Código", "Nº Documento", "Código Barras", "Observação"})
            cmbOpcaoProcura.Text = "Fantasia"
            If Not optDebitoContas.Checked Then optCreditoContas.Checked = True
            calendario.Start = New Date(Date.Today.Year, Date.Today.Month, 1)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ' The month shown on the calendar: one appointment per due date (or the date chosen) with the number and total of its accounts.
    Sub AlteraMesCalendario()
        Try
            Dim inicio As New Date(calendario.Start.Year, calendario.Start.Month, 1)
            Dim contasMes As New cls_financeiro_contas
            contasMes.DadosGerais.IdLojaCadastro = Idloja
            contasMes.DadosGerais.SetorFinaceiro = IIf(optCreditoContas.Checked, SetorFinanceiro.CREDITO, SetorFinanceiro.DEBITO)
            Dim coluna As String = contasMes.ObterDataBasePelaDescricao(cmbDataBase.Text)
            Dim tabela As DataTable = contasMes.CarregaInformacoesGrid(contasMes.ObterSituacaoContaPelaDescricao(cmbOpcaoConta.Text), coluna, inicio, inicio.AddMonths(1).AddDays(-1))
            Dim campo As String = Choose(Array.IndexOf({"data_vencimento", "data_emissao", "data_compesado", "data_lancamento"}, coluna) + 1, "Vencimento", "Emissão", "Vencimento", "Lançamento")
            ssgStoregeCalendario.Appointments.Clear()
            For Each dia In tabela.AsEnumerable.Where(Function(r) Not IsDBNull(r(campo))).GroupBy(Function(r) CDate(r(campo)).Date)
                ssgStoregeCalendario.Appointments.Add(ssgStoregeCalendario.CreateAppointment(DevExpress.XtraScheduler.AppointmentType.Normal, dia.Key, dia.Key.AddDays(1),
                    dia.Count & " conta(s) " & FormatCurrency(dia.Sum(Function(r) CDbl(r("Líquido"))), 2)))
            Next
            calendario.Start = inicio
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub AdicionaMesCalendario(ByVal proximo As Boolean)
        calendario.Start = New Date(calendario.Start.Year, calendario.Start.Month, 1).AddMonths(IIf(proximo, 1, -1))
        AlteraMesCalendario()
    End Sub

    ' The due date the days of receipt give from the issue date.
    Sub CalculaDiaVencimento()
        Try
            If IsNumeric(txtDiasRecebimento.Text) And IsDate(dtpEmissao.EditValue) Then
                dtpVencimento.EditValue = Utilitarios.CalculaDiaVencimento(dtpEmissao.EditValue, txtDiasRecebimento.Text, False, False)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ' Saves the account on the screen, a new one or the one whose control number is shown.
    Sub GravarConta()
        Try
            If lblFantasia.Text = "" Then
                MsgBox("Necessário informar o credor/devedor da conta,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtCodigoCredorDevedor.Focus()
                Exit Sub
            End If
            If txtPlano1.Text = "" Or lblPlano2.Text = "" Then
                MsgBox("Necessário selecionar o plano de conta,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtPlano1.Focus()
                Exit Sub
            End If
            If Not IsNumeric(lblValorLiquido.Text) OrElse CDbl(lblValorLiquido.Text) <= 0 Then
                MsgBox("Valor da conta inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtValorBruto.Focus()
                Exit Sub
            End If
            If Not IsDate(dtpEmissao.EditValue) Or Not IsDate(dtpVencimento.EditValue) Then
                MsgBox("Data de emissão ou vencimento inválida,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                dtpVencimento.Focus()
                Exit Sub
            End If
            Financeiro = New cls_financeiro_contas
            With Financeiro
                .DadosGerais.IdLojaCadastro = Idloja
                .DadosGerais.IdConta = lblNumeroControle.Text
                If IsNumeric(lblNumeroControle.Text) Then .CarregaVariaveisConta()
                .DadosGerais.SetorFinaceiro = IIf(optCreditoContas.Checked, SetorFinanceiro.CREDITO, SetorFinanceiro.DEBITO)
                .DadosGerais.CodigoBarras = txtCodigoBarras.Text
                .DadosGerais.NumeroDocumento = txtNumeroDocumento.Text
                .DadosGerais.ObsConta = txtObs.Text
                .DadosGerais.NaoIncluirCadastro = IIf(chkNaoIncluirResultado.Checked, "1", "0")
                .DadosGerais.Investimento = IIf(chkInvestimento.Checked And optDebitoContas.Checked, "1", "0")
                .CredorDevedor.SetorCadastro = txtSetorCadastro
                .CredorDevedor.CodigoCredorDevedor = txtCodigoCredorDevedor.Text
                .CredorDevedor.Fantasia = lblFantasia.Text
                .CredorDevedor.RazaoSocial = lblRazao.Text
                .CredorDevedor.PlanoConta1 = txtPlano1.Text
                .CredorDevedor.PlanoConta2 = lblPlano2.Text
                .CredorDevedor.PlanoConta3 = lblPlano3.Text
                .CredorDevedor.PlanoConta4 = lblPlano4.Text
                .Valores.FormaPagamento = txtFormaPagamento.Text
                .Valores.tipoPagamento = lblTipoFormaPagamento.Text
                .Valores.ValorBruto = txtValorBruto.Text
                .Valores.Desconto = txtDescontoValor.Text
                .Valores.Acrescimo = txtAcrescimo.Text
                .Valores.ValorLiquido = lblValorLiquido.Text
                .Valores.DescontoPorcentagem = txtDescontoPorcentagem.Text
                .Valores.DiasPagamento = txtDiasRecebimento.Text
                .DadosBanco.CodigoBanco = txtCodigoBanco.Text
                .DadosBanco.NomeBanco = lblDescricaoBanco.Text
                .DadosBanco.NomeCarteiraBancaria = cmbCarteiraBoleto.Text
                .Datas.DataEmissao = CDate(dtpEmissao.EditValue).ToShortDateString
                .Datas.DataVencimento = CDate(dtpVencimento.EditValue).ToShortDateString
            End With
            Try
                Financeiro.GravaConta()
            Catch exGrava As Exception
                MsgBox(exGrava.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            MsgBox("Operação concluída com sucesso! Nº de controle: " & Financeiro.ObterNumeroContaLancada, MsgBoxStyle.Information, "Gw")
            Financeiro = Nothing
            NovaConta()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
End Class
