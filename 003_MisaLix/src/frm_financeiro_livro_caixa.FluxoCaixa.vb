Partial Public Class frm_financeiro_livro_caixa
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frm_financeiro_livro_caixa_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            NovoForm()
            CarregaDadosPadroes()
            optLivroCaixa.SelectedIndex = 0
            grdControlContas.LevelTree.Nodes.Add("Créditos", grdViewCreditos)
            grdControlContas.LevelTree.Nodes.Add("Débitos", grdViewDebitos)
            AddHandler grdViewCreditos.KeyDown, AddressOf grdViewCreditos_KeyDown
            AddHandler grdViewDebitos.KeyDown, AddressOf grdViewDebitos_KeyDown
            CarregaListaBancos()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnPeriodo_Click(sender As Object, e As EventArgs) Handles btnPeriodo.Click
        CarregaFluxoCaixa(False)
    End Sub

    ' Each bank account of the store with its balance and limit.
    Sub CarregaListaBancos()
        Dim lista As New DataTable
        lista.Columns.Add("Código", GetType(Double))
        lista.Columns.Add("Banco", GetType(String))
        For Each c As String In {"Saldo Atual", "Limite", "Saldo (+) Limite"}
            lista.Columns.Add(c, GetType(Double))
        Next
        bancos.IdLojaCadastro = Idloja
        For Each r As DataRow In bancos.CarregaInformacoesGrid(True, False).Rows
            bancos.CodigoBancoInterno = r("Código").ToString
            If bancos.ConsultaBanco() Then lista.Rows.Add(CDbl(r("Código")), bancos.NomeInstituicao, bancos.SaldoBanco, bancos.LimiteBanco, bancos.SaldoBanco + bancos.LimiteBanco)
        Next
        grdControlBancos.DataSource = lista
        grdViewBancos.BestFitColumns()
    End Sub

    ' The cash book of the chosen bank in the period: by day (Agrupado) with the day's credits and debits below, or movement by movement (Detalhado).
    Sub CarregaFluxoCaixa(ByVal imprimir As Boolean)
        Try
            If Not IsNumeric(cmbBancos.EditValue) Then
                MsgBox("Necessário selecionar o banco,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                cmbBancos.Focus()
                Exit Sub
            End If
            If Not IsDate(dtpInicio.EditValue) Or Not IsDate(dtpFinal.EditValue) Then
                MsgBox("Período inválido,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Me.Enabled = False
            livroCaixa.DadosConta.IdLojaCadastro = Idloja
            livroCaixa.DadosConta.CodigoBanco = cmbBancos.EditValue
            livroCaixa.IdlojaCadastro = Idloja
            livroCaixa.DataInicial = CDate(dtpInicio.EditValue)
            livroCaixa.DataFinal = CDate(dtpFinal.EditValue)
            grdControlContas.DataSource = Nothing
            grdViewContas.Columns.Clear()
            If optLivroCaixa.SelectedIndex = 1 Then
                CriaEstruturaGridDetalhe()
                grdControlContas.DataSource = livroCaixa.CarregaLivroCaixaDetalhado()
            Else
                Dim fluxo As DataTable = livroCaixa.CarregaInformacoesLivroCaixa(CDate(dtpInicio.EditValue).ToShortDateString, CDate(dtpFinal.EditValue).ToShortDateString)
                CriaEstruturaGrid()
                grdControlContas.DataSource = fluxo
                ccGrafico.Series.Clear()
                For Each nome As String In {"Entrada", "Saída"}
                    Dim serie As New DevExpress.XtraCharts.Series(nome, DevExpress.XtraCharts.ViewType.Bar)
                    For Each r As DataRow In fluxo.Rows
                        serie.Points.Add(New DevExpress.XtraCharts.SeriesPoint(CDate(r("Data Pagamento")).ToShortDateString, r(nome)))
                    Next
                    ccGrafico.Series.Add(serie)
                Next
            End If
            CarregaListaBancos()
            Me.Enabled = True
            If imprimir Then ImprimirFluxo(True, False)
        Catch ex As Exception
            Me.Enabled = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Sub ProcuraLivroCaixa()
        Try
            If Trim(txtCriterio.Text) = "" Then Exit Sub
            livroCaixa.DadosConta.IdLojaCadastro = Idloja
            livroCaixa.DadosConta.CodigoBanco = cmbBancos.EditValue
            livroCaixa.IdlojaCadastro = Idloja
            grdControlContas.DataSource = Nothing
            grdViewContas.Columns.Clear()
            CriaEstruturaGridDetalhe()
            grdControlContas.DataSource = livroCaixa.CarregaInformacoesGridProcura(cmbOpcaoProcura.Text, txtCriterio.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ' Undoes the settlement of the ticked movements of the grid (the account goes back to open).
    Sub ExcluirConta(ByVal grade As DevExpress.XtraGrid.Views.Grid.GridView, ByVal credito As Boolean)
        Try
            Dim marcadas As New List(Of Integer)
            For i As Integer = 0 To grade.RowCount - 1
                If Convert.ToString(grade.GetRowCellValue(i, "Check")) = "1" Then marcadas.Add(i)
            Next
            If marcadas.Count = 0 Then
                MsgBox("Necessário selecionar a(s) conta(s),operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim motivo As String = InputBox("Informe o motivo da exclusão!", "Exclusão de Baixa")
            If Trim(motivo) = "" Then Exit Sub
            For Each i As Integer In marcadas
                livroCaixa.DadosConta.IdLojaCadastro = Idloja
                livroCaixa.DadosConta.IdLivroCaixa = grade.GetRowCellValue(i, "id").ToString
                livroCaixa.DadosConta.NumeroConta = grade.GetRowCellValue(i, "Nº Ctrl").ToString
                livroCaixa.DadosConta.SetorFinanceiro = IIf(credito, SetorFinanceiro.CREDITO, SetorFinanceiro.DEBITO)
                livroCaixa.DadosConta.MotivoExclusao = motivo
                livroCaixa.ExcluiBaixa()
            Next
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
            CarregaFluxoCaixa(False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Sub AcertoBancario()
        frm_financeiro_acerto_saldo.ShowDialog()
        CarregaListaBancos()
    End Sub

    Sub AbreTransferencia()
        frm_financeiro_transferencia.ShowDialog()
        CarregaListaBancos()
    End Sub

    Sub ImprimirFluxo(ByVal comGrafico As Boolean, ByVal listaBancos As Boolean)
        Try
            If listaBancos Then
                FormataImpressaoRelatorio(grdControlBancos, "Saldos Bancários", "", False)
            ElseIf grdViewContas.RowCount > 0 Then
                FormataImpressaoRelatorio(grdControlContas, "Livro Caixa: " & cmbBancos.Text, CDate(dtpInicio.EditValue).ToShortDateString & " a " & CDate(dtpFinal.EditValue).ToShortDateString,
                                          True, "", Nothing, IIf(comGrafico, ccGrafico, Nothing))
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub OcultaVisualizaGrafico()
        lciGrafico.Visibility = IIf(lciGrafico.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

    Sub Voltar()
        Me.Close()
    End Sub
End Class
