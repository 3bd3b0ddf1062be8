''' <summary>
''' Builds and previews a cash reconciliation report for a date range and for the stores checked in
''' a grid. Gerar checks the dates, builds one query over the closings and binds it to the single
''' main report, then walks the same rows with a reader and calls, for each closing and store,
''' routines that attach fresh subreports and fill total fields. A BeforePrint handler, hooked in
''' Load, repeats those calls as each closing row prints, so the row gets its own details. The
''' routines share the Sql string and the RsTabela2 and RsTabela3 readers, and each closes its
''' reader before the next routine opens it, so their order matters.
''' </summary>
Public Class frm_financeiro_conciliacao_caixa

    ''' <summary>
    ''' One report instance serves every Gerar click. Each closing processed writes into the same
    ''' subreport slots and text fields of this instance, and each closing row refills them as it
    ''' prints.
    ''' </summary>
    Dim RelatorioFinanceiroConciliacao As New relatorio_financeiro_conciliacao_caixa

    ''' <summary>
    ''' Set by PenduraCortesia for the closing being processed, reset to 0 at each call and copied
    ''' into the main report's text fields.
    ''' </summary>
    Dim ValorCortesia As Decimal
    Dim ValorPendura As Decimal
    ''' <summary>
    ''' Repique totals split by the cheque code (0, 1, 2), reset on every RepiqueAutomaticoManual
    ''' call, so they only ever hold one closing's sums.
    ''' </summary>
    Dim TotalRepiqueManual As Decimal
    Dim TotalRepiqueCheque As Decimal
    Dim TotalRepiqueCartao As Decimal


    ''' <summary>
    ''' Both dates start at today, so a Gerar click with no changes reports the current day only.
    ''' </summary>
    Private Sub frm_financeiro_conciliacao_caixa_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dtpinicial.DateTime = Date.Now
        dtpfinal.DateTime = Date.Now

        Call Me.CarregaListaEmpresas()

        ' Each closing row, as it prints, fills the subreports and text fields with its own details.
        AddHandler RelatorioFinanceiroConciliacao.Detail.BeforePrint, Sub()
                                                                           ' GetCurrentColumnValue returns the value of the row
                                                                           ' being printed, converted implicitly to Integer;
                                                                           ' the two column names match those the Gerar loop
                                                                           ' reads.
                                                                           Dim NumeroFechamento As Integer = RelatorioFinanceiroConciliacao.GetCurrentColumnValue("numero_fechamento")
                                                                           Dim NumeroLoja As Integer = RelatorioFinanceiroConciliacao.GetCurrentColumnValue("idloja")
                                                                           ' Same call order as the loop in
                                                                           ' GerarRelatorioConciliacaoCaixa: PenduraCortesia
                                                                           ' and RepiqueAutomaticoManual fill main-report
                                                                           ' fields, the others replace the subreports for this
                                                                           ' row.
                                                                           Call PenduraCortesia(NumeroFechamento, NumeroLoja)
                                                                           Call RepiqueAutomaticoManual(NumeroFechamento, NumeroLoja)
                                                                           Call GeraRelatorioDetalhamentoCaixaReceitas(NumeroFechamento, NumeroLoja)
                                                                           Call GeraRelatorioDetalhamentoFinanceiroReceitas(NumeroFechamento, NumeroLoja)
                                                                           Call GeraRelatorioDetalhamentoCaixaDespesas(NumeroFechamento, NumeroLoja)
                                                                           Call GeraRelatorioDetalhamentoFinanceiroDespesas(NumeroFechamento, NumeroLoja)
                                                                           Call GeraRelatorioDetalhamentoCaixaRetiradas(NumeroFechamento, NumeroLoja)
                                                                           Call GeraRelatorioRecebimentoDetalhado(NumeroFechamento, NumeroLoja)
                                                                       End Sub

    End Sub


    Private Sub Voltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Voltar.ItemClick

        Me.Close()

    End Sub

    Private Sub Gerar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles Gerar.ItemClick

        Call GerarRelatorioConciliacaoCaixa()

    End Sub

    ''' <summary>
    ''' Rebuilds the store grid with a Check, Id and Fantasia column and binds the rows from
    ''' CarregaDadosEmpresaGrid; errors are logged and the form stays open.
    ''' </summary>
    Private Sub CarregaListaEmpresas()

        Try


            Dim colum As DevExpress.XtraGrid.Columns.GridColumn
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView
            view = grcempresa.MainView
            ' Clearing first means a repeated call does not add a second set of columns.
            view.Columns.Clear()

            ' Check is the only editable column; the report loop picks stores by this cell's
            ' value.
            colum = view.Columns.AddField("Check")
            colum.VisibleIndex = 0
            colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colum.OptionsColumn.AllowEdit = True
            colum.OptionsFilter.AllowFilter = False


            colum = view.Columns.AddField("Id")
            colum.VisibleIndex = 1
            colum.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            colum.OptionsColumn.AllowEdit = False
            colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            colum.OptionsFilter.AllowFilter = False

            colum.DisplayFormat.FormatType.ToString()
            colum.OptionsColumn.AllowEdit = False
            colum.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Default
            colum.OptionsFilter.AllowFilter = False


            colum = view.Columns.AddField("Fantasia")
            colum.VisibleIndex = 2
            colum.DisplayFormat.FormatType.ToString()
            colum.OptionsColumn.AllowEdit = False
            colum.OptionsFilter.AllowFilter = False

            Dim tabelaemp As New DataTable
            Dim listaemp As New ArrayList

            tabelaemp.Columns.Add("Check")
            tabelaemp.Columns.Add("Id", GetType(Integer))
            tabelaemp.Columns.Add("Fantasia")


            ' BeginUpdate and EndUpdate group the data binding and editor change into one grid
            ' refresh.
            grcempresa.BeginUpdate()
            grcempresa.DataSource = CarregaDadosEmpresaGrid()

            ' The check editor stores the strings "1" and "0", which is why the store loop
            ' compares the Check cell with "1".
            Dim RepositoryItemCheckEdit1 As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
            RepositoryItemCheckEdit1.ValueChecked = "1"
            RepositoryItemCheckEdit1.ValueUnchecked = "0"
            RepositoryItemCheckEdit1.ValueGrayed = ""
            ' Applies the editor to the first column of GridView2, the column the store loop reads
            ' as Check.
            GridView2.Columns.Item(0).ColumnEdit = RepositoryItemCheckEdit1

            grcempresa.EndUpdate()


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Checks the range, turns the checked stores into a WHERE clause, binds the closings to the
    ''' main report, prefills the per-closing parts and opens the preview.
    ''' </summary>
    Private Sub GerarRelatorioConciliacaoCaixa()

        Try

            ' IsDate tests the editor's text, so an empty or unparsable entry stops here with a
            ' message.
            If IsDate(dtpinicial.Text) = False Then
                MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            If IsDate(dtpfinal.Text) = False Then
                MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' The text converts implicitly to DateTime under the current culture, the same text
            ' FormataDataMysql later formats.
            Dim DataConciliacao As DateTime = dtpinicial.Text
            Dim DataConciliacaoFinal As DateTime = dtpfinal.Text


            ' Equal dates pass, giving a one-day range; only a start after the end is refused.
            If DataConciliacao > DataConciliacaoFinal Then
                MsgBox("Data inicial superior a data final,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            dtpinicial.Focus()


            Dim SqlConsulta As String = "select * from gw_financeiro_conciliacao where "
            Dim SqlConsulta2 As String = " order by numero_fechamento asc"
            Dim SqlEmpresas As String = ""


            ' Builds one filter clause per checked store. For stores 3 and 7 it gives "idloja='3'
            ' and data_base>=... or ( idloja='7' and ...)". AND binds tighter than OR, so the
            ' first clause needs no parentheses. With no store checked, SqlEmpresas stays empty
            ' and the report is not generated.
            For X As Integer = 0 To GridView2.DataRowCount - 1

                GridView2.SelectRow(X)

                ' The cell holds the check editor's string, so only a ticked store matches "1".
                If GridView2.GetRowCellValue(X, "Check") = "1" Then

                    If SqlEmpresas = "" Then
                        ' Both date bounds are inclusive and repeated in every store clause, so
                        ' each store is limited to the same range.
                        SqlEmpresas = " idloja='" & GridView2.GetRowCellValue(X, "Id") & "' and data_base>='" & FormataDataMysql(dtpinicial.Text) & "' and data_base<='" & FormataDataMysql(dtpfinal.Text) & "'"
                    Else
                        SqlEmpresas = SqlEmpresas & " or ( idloja='" & GridView2.GetRowCellValue(X, "Id") & "' and data_base>='" & FormataDataMysql(dtpinicial.Text) & "' and data_base<='" & FormataDataMysql(dtpfinal.Text) & "')"
                    End If
                End If
            Next

            If SqlEmpresas = "" Then
                MsgBox("Selecione ao menos uma loja!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' With only store 5 checked this is "select * from gw_financeiro_conciliacao where
            ' idloja='5' and data_base>='…' and data_base<='…' order by numero_fechamento asc".
            Sql = SqlConsulta & SqlEmpresas & SqlConsulta2
            ' The same query runs twice. This copy feeds the main report, whose rows refill the
            ' subreports as they print, and the reader below walks the closings to fill them.
            RelatorioFinanceiroConciliacao.DataSource = RealizaConecaoMysqlReport(Sql)

            ' RealizaConecaoMysql opens RsTabela on the same text; with no rows the loop is
            ' skipped and an empty report is previewed.
            Call RealizaConecaoMysql(Sql)

            If RsTabela.HasRows Then

                Do While RsTabela.Read

                    Dim NumeroFechamento As Integer = RsTabela("numero_fechamento")
                    Dim NumeroLoja As Integer = RsTabela("idloja")

                    ' Every routine overwrites the same report fields and subreport slots, so
                    ' after the loop they hold the last closing's values until printing refills
                    ' them per row.
                    Call PenduraCortesia(NumeroFechamento, NumeroLoja)
                    Call RepiqueAutomaticoManual(NumeroFechamento, NumeroLoja)
                    Call GeraRelatorioDetalhamentoCaixaReceitas(NumeroFechamento, NumeroLoja)
                    Call GeraRelatorioDetalhamentoFinanceiroReceitas(NumeroFechamento, NumeroLoja)
                    Call GeraRelatorioDetalhamentoCaixaDespesas(NumeroFechamento, NumeroLoja)
                    Call GeraRelatorioDetalhamentoFinanceiroDespesas(NumeroFechamento, NumeroLoja)
                    Call GeraRelatorioDetalhamentoCaixaRetiradas(NumeroFechamento, NumeroLoja)
                    Call GeraRelatorioRecebimentoDetalhado(NumeroFechamento, NumeroLoja)

                Loop
            End If
            ' Opening the preview prints the report, which fires the Detail BeforePrint handler
            ' once per closing row.
            RelatorioFinanceiroConciliacao.ShowRibbonPreviewDialog()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try


    End Sub

#Region "Relatórios"


    ''' <summary>
    ''' Each call makes a new subreport, puts it in the main report's slot and binds it to rows for
    ''' one closing and store; earlier subreports in that slot are replaced.
    ''' </summary>
    Private Sub GeraRelatorioDetalhamentoCaixaReceitas(numeroFechamento As Integer, numeroLoja As Integer)

        Try

            Dim RelDetalhamentoCaixaReceitas As New relatorio_financeiro_detalhamento_caixa_receitas

            RelatorioFinanceiroConciliacao.subReport_caixa_receitas.ReportSource = RelDetalhamentoCaixaReceitas

            ' The preconciliation rows are matched on numero_abertura, compared with the closing
            ' number passed in.
            Sql = "select * from gw_preconciliacao where numero_abertura='" & numeroFechamento & "' and idloja='" & numeroLoja & "'"
            RelDetalhamentoCaixaReceitas.DataSource = RealizaConecaoMysqlReport(Sql)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub

    Private Sub GeraRelatorioDetalhamentoFinanceiroReceitas(numeroFechamento As Integer, numeroLoja As Integer)

        Try

            Dim RelDetalhamentoFinanceiroReceitas As New relatorio_financeiro_conciliacao_detalhamento_financeiro_receitas

            RelatorioFinanceiroConciliacao.subReport_financeiro_receitas.ReportSource = RelDetalhamentoFinanceiroReceitas

            ' Only non-deleted CREDITO rows count as financial receipts; the debit routine below
            ' reads the same table with DEBITO.
            Sql = "select * from gw_financeiro_preconciliacao where numero_fechamento='" & numeroFechamento & "' and credito_debito='CREDITO' and excluido=0 and idloja='" & numeroLoja & "'"

            RelDetalhamentoFinanceiroReceitas.DataSource = RealizaConecaoMysqlReport(Sql)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub

    Private Sub GeraRelatorioDetalhamentoCaixaDespesas(numeroFechamento As Integer, numeroLoja As Integer)

        Try

            Dim RelDetalhamentoCaixaDespesas As New relatorio_financeiro_conciliacao_detalhamento_caixa_despesas

            RelatorioFinanceiroConciliacao.subReport_caixa_despesas.ReportSource = RelDetalhamentoCaixaDespesas

            ' Cash payments and withdrawals share gw_pagamento_caixa and are told apart only by
            ' setor, here PAGAMENTO.
            Sql = "select * from gw_pagamento_caixa where numero_abertura='" & numeroFechamento & "' and idloja='" & numeroLoja & "' and setor='PAGAMENTO'"

            RelDetalhamentoCaixaDespesas.DataSource = RealizaConecaoMysqlReport(Sql)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub

    Private Sub GeraRelatorioDetalhamentoFinanceiroDespesas(numeroFechamento As Integer, numeroLoja As Integer)

        Try

            Dim RelDetalhamentoFinanceiroDespesas As New relatorio_financeiro_detalhamento_financeiro_despesas

            RelatorioFinanceiroConciliacao.subreport_financeiro_despesas.ReportSource = RelDetalhamentoFinanceiroDespesas

            Sql = "select * from gw_financeiro_preconciliacao where numero_fechamento='" & numeroFechamento & "' and credito_debito='DEBITO' and excluido=0 and idloja='" & numeroLoja & "'"

            RelDetalhamentoFinanceiroDespesas.DataSource = RealizaConecaoMysqlReport(Sql)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub

    Private Sub GeraRelatorioDetalhamentoCaixaRetiradas(numeroFechamento As Integer, numeroLoja As Integer)

        Try

            Dim RelDetalhamentoCaixaRetiradas As New relatorio_financeiro_detalhamento_caixa_retiradas

            RelatorioFinanceiroConciliacao.subreport_caixa_retiradas.ReportSource = RelDetalhamentoCaixaRetiradas

            ' Same table as the cash expenses routine, but only rows with setor RETIRADA.
            Sql = "select * from gw_pagamento_caixa where numero_abertura='" & numeroFechamento & "' and idloja='" & numeroLoja & "' and setor='RETIRADA'"

            RelDetalhamentoCaixaRetiradas.DataSource = RealizaConecaoMysqlReport(Sql)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Compares, per payment method and type, the cash (BORDERO), system and financial amounts of
    ''' one closing, shows the differences and writes column totals into the subreport.
    ''' </summary>
    Private Sub GeraRelatorioRecebimentoDetalhado(numeroFechamento As Integer, numeroLoja As Integer)

        Try

            Dim ValorCaixa As Decimal
            Dim ValorSistema As Decimal
            Dim ValorCaixaSistema As Decimal

            Dim ValorFinanceiro As Decimal
            Dim ValorFinanceiroSistema As Decimal


            Dim TotalCaixa As Decimal
            Dim TotalSistema As Decimal
            Dim TotalCaixaSistema As Decimal
            Dim TotalFinanceiro As Decimal
            Dim TotalFinanceiroSistema As Decimal

            Dim RelatorioRecebimentoDetalhado As New relatorio_financeiro_recebimentos_detalhados

            RelatorioFinanceiroConciliacao.subReport_recebimentos_detalhados.ReportSource = RelatorioRecebimentoDetalhado

            ' The text "0,00" converts to a Decimal zero, so every total starts from zero.
            ValorCaixa = "0,00"
            ValorFinanceiro = "0,00"
            ValorSistema = "0,00"
            ValorCaixaSistema = "0,00"
            ValorFinanceiroSistema = "0,00"

            TotalCaixa = "0,00"
            TotalSistema = "0,00"
            TotalCaixaSistema = "0,00"
            TotalFinanceiro = "0,00"
            TotalFinanceiroSistema = "0,00"

            ' Grouping by recebimento and tipo gives one row per distinct method and type pair,
            ' ordered by tipo.
            sql = "select recebimento,tipo from gw_caixa_detalhatemp where numero_fechamento='" & numeroFechamento & "' and idloja='" & numeroLoja & "' group by recebimento,tipo order by tipo asc"

            RelatorioRecebimentoDetalhado.DataSource = RealizaConecaoMysqlReport(sql)

            ' The loop below sums the totals; each row, as it prints, shows the values of its own method
            ' and type.
            AddHandler RelatorioRecebimentoDetalhado.Detail.BeforePrint, Sub()
                                                                              ' Each printed row runs three ValorSetorAnalise
                                                                              ' queries for its own method and type, since the
                                                                              ' loop below only leaves the last row's values in
                                                                              ' the fields.
                                                                              Dim Recebimento As String = RelatorioRecebimentoDetalhado.GetCurrentColumnValue("recebimento")
                                                                              Dim Tipo As String = RelatorioRecebimentoDetalhado.GetCurrentColumnValue("tipo")
                                                                              RelatorioRecebimentoDetalhado.txtCaixaValor.Text = ValorSetorAnalise(numeroLoja, "BORDERO", Recebimento, Tipo, numeroFechamento)
                                                                              RelatorioRecebimentoDetalhado.txtSistemaValor.Text = ValorSetorAnalise(numeroLoja, "SISTEMA", Recebimento, Tipo, numeroFechamento)
                                                                              ' The field texts are converted to numbers and
                                                                              ' subtracted: cash 150 with system 120 gives 30,
                                                                              ' shown blue; cash 100 with system 120 gives -20,
                                                                              ' shown red.
                                                                              RelatorioRecebimentoDetalhado.txtCxSistemaValor.Text = RelatorioRecebimentoDetalhado.txtCaixaValor.Text - RelatorioRecebimentoDetalhado.txtSistemaValor.Text
                                                                              ' Zero is not below zero, so an exact match is
                                                                              ' coloured blue.
                                                                              If RelatorioRecebimentoDetalhado.txtCxSistemaValor.Text < 0 Then
                                                                                  RelatorioRecebimentoDetalhado.txtCxSistemaValor.BackColor = Color.Red
                                                                              Else
                                                                                  RelatorioRecebimentoDetalhado.txtCxSistemaValor.BackColor = Color.Blue
                                                                              End If
                                                                              RelatorioRecebimentoDetalhado.txtFinanceiroValor.Text = ValorSetorAnalise(numeroLoja, "FINANCEIRO", Recebimento, Tipo, numeroFechamento)
                                                                              ' The financial difference is also financial minus
                                                                              ' system, but it gets no colour.
                                                                              RelatorioRecebimentoDetalhado.txtFinanceiroSistemaValor.Text = RelatorioRecebimentoDetalhado.txtFinanceiroValor.Text - RelatorioRecebimentoDetalhado.txtSistemaValor.Text
                                                                          End Sub

            ' The rows are walked on RsTabela2, while ValorSetorAnalise uses RsTabela3, so its
            ' queries do not disturb this open reader.
            Call RealizaConecaoMysql2(sql)

            If RsTabela2.HasRows Then

                Do While RsTabela2.Read

                    RelatorioRecebimentoDetalhado.txtCaixaValor.Text = ValorSetorAnalise(numeroLoja, "BORDERO", RsTabela2("recebimento"), RsTabela2("tipo"), numeroFechamento)
                    RelatorioRecebimentoDetalhado.txtSistemaValor.Text = ValorSetorAnalise(numeroLoja, "SISTEMA", RsTabela2("recebimento"), RsTabela2("tipo"), numeroFechamento)
                    RelatorioRecebimentoDetalhado.txtCxSistemaValor.Text = RelatorioRecebimentoDetalhado.txtCaixaValor.Text - RelatorioRecebimentoDetalhado.txtSistemaValor.Text

                    If RelatorioRecebimentoDetalhado.txtCxSistemaValor.Text < 0 Then
                        RelatorioRecebimentoDetalhado.txtCxSistemaValor.BackColor = Color.Red
                    Else
                        RelatorioRecebimentoDetalhado.txtCxSistemaValor.BackColor = Color.Blue
                    End If

                    RelatorioRecebimentoDetalhado.txtFinanceiroValor.Text = ValorSetorAnalise(numeroLoja, "FINANCEIRO", RsTabela2("recebimento"), RsTabela2("tipo"), numeroFechamento)
                    RelatorioRecebimentoDetalhado.txtFinanceiroSistemaValor.Text = RelatorioRecebimentoDetalhado.txtFinanceiroValor.Text - RelatorioRecebimentoDetalhado.txtSistemaValor.Text

                    ' Totals add up the text fields just set: two rows with cash 150 and 80 give
                    ' TotalCaixa 230, and the difference totals add the signed differences.
                    TotalCaixa = TotalCaixa + RelatorioRecebimentoDetalhado.txtCaixaValor.Text
                    TotalSistema = TotalSistema + RelatorioRecebimentoDetalhado.txtSistemaValor.Text
                    TotalCaixaSistema = TotalCaixaSistema + RelatorioRecebimentoDetalhado.txtCxSistemaValor.Text
                    TotalFinanceiro = TotalFinanceiro + RelatorioRecebimentoDetalhado.txtFinanceiroValor.Text
                    TotalFinanceiroSistema = TotalFinanceiroSistema + RelatorioRecebimentoDetalhado.txtFinanceiroSistemaValor.Text

                Loop

            End If

            ' Closed here so PenduraCortesia and RepiqueAutomaticoManual can reopen RsTabela2 for
            ' the next closing.
            RsTabela2.Close()

            'Receitas

            RelatorioRecebimentoDetalhado.txtTotalCaixaValor.Text = TotalCaixa
            ' The totals are set once, after the loop; printing does not change them.
            RelatorioRecebimentoDetalhado.txtTotalSistemaValor.Text = TotalSistema
            RelatorioRecebimentoDetalhado.txtTotalCxSistemaValor.Text = TotalCaixaSistema
            RelatorioRecebimentoDetalhado.txtTotalFinanceiroValor.Text = TotalFinanceiro
            RelatorioRecebimentoDetalhado.txtTotalFinanceiroSistemaValor.Text = TotalFinanceiroSistema


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the sum of valor for one store, sector, method, type and closing from
    ''' gw_caixa_detalhatemp, or 0 when there is nothing to sum.
    ''' </summary>
    Private Function ValorSetorAnalise(ByVal numeroLoja As Integer, ByVal SetorAnalise As String, ByVal RecebimentoAnalise As String, ByVal TipoAnalise As String, ByVal numeroFechamento As Integer) As Decimal

        Try

            ' Backslashes and single quotes in the method and type are doubled so they stay inside
            ' the quoted MySQL literals, e.g. a'b becomes a''b; the sector is always one of the
            ' three fixed words passed by its caller.
            sql = "select sum(valor) as valor from gw_caixa_detalhatemp where idloja='" & numeroLoja & "' and recebimento='" & Replace(Replace(RecebimentoAnalise, "\", "\\"), "'", "''") & "' and tipo='" & Replace(Replace(TipoAnalise, "\", "\\"), "'", "''") & "' and setor='" & SetorAnalise & "' and numero_fechamento='" & numeroFechamento & "'"

            Call RealizaConecaoMysql3(sql)

            ' A SUM with no GROUP BY returns one row even when nothing matches, its value then
            ' NULL, which the DBNull test turns into 0.
            If RsTabela3.HasRows Then
                Do While RsTabela3.Read

                    If IsDBNull(RsTabela3("Valor")) = False Then
                        ValorSetorAnalise = RsTabela3("Valor")
                    Else
                        ValorSetorAnalise = 0
                    End If

                Loop
            Else
                ValorSetorAnalise = 0
            End If

            RsTabela3.Close()

        Catch ex As Exception
            ' If the query fails before a value is set, the function returns the Decimal default
            ' of 0 after logging.
            GravaErroGeral(Err.Number, Err.Description)
        End Try

    End Function

    ''' <summary>
    ''' Adds up non-deleted repique rows of one closing and store into three totals by the cheque
    ''' code and writes them into the main report.
    ''' </summary>
    Private Sub RepiqueAutomaticoManual(numeroFechamento As Integer, numeroLoja As Integer)

        TotalRepiqueManual = "0,00"
        TotalRepiqueCheque = "0,00"
        TotalRepiqueCartao = "0,00"

        ' Unlike the report routines, this method has no Try, so a failure here reaches the
        ' caller's handler; in the Gerar loop that ends the loop.
        Sql = "select cheque,valor from gw_controle_repique where excluido=0 and idloja='" & numeroLoja & "' and numero_abertura='" & numeroFechamento & "'"
        Call RealizaConecaoMysql2(Sql)

        If RsTabela2.HasRows Then
            Do While RsTabela2.Read

                ' Code 0 goes to manual, 1 to cheque, 2 to card and any other code is ignored:
                ' rows (0, 10), (0, 5), (2, 20) give 15, 0 and 20.
                Select Case RsTabela2("Cheque")
                    Case "0"
                        TotalRepiqueManual = TotalRepiqueManual + RsTabela2("Valor")
                    Case "1"
                        TotalRepiqueCheque = TotalRepiqueCheque + RsTabela2("Valor")
                    Case "2"
                        TotalRepiqueCartao = TotalRepiqueCartao + RsTabela2("Valor")
                End Select

            Loop
        End If

        RsTabela2.Close()

        ' These main-report fields are overwritten for each closing, so they show the closing
        ' processed last.
        RelatorioFinanceiroConciliacao.txtRepiqueManual.Text = TotalRepiqueManual
        RelatorioFinanceiroConciliacao.txtRepiqueCheque.Text = TotalRepiqueCheque
        RelatorioFinanceiroConciliacao.txtRepiqueCartao.Text = TotalRepiqueCartao

    End Sub

    ''' <summary>
    ''' Reads the courtesy and pendura sums of one closing and store from gw_recebimento_mov and
    ''' writes them into the main report.
    ''' </summary>
    Private Sub PenduraCortesia(numeroFechamento As Integer, numeroLoja As Integer)

        ValorCortesia = 0
        ValorPendura = 0

        ' Grouping by numero_abertura, with a single closing and store filter, yields at most one
        ' row; of the summed columns only cortesia and pendura are used.
        Sql = "select id,sum(dinheiro) as dinheiro,sum(cheque) as cheque,sum(cartao) as cartao,sum(ticket) as ticket,sum(liquido) as liquido,sum(cortesia) as cortesia,sum(pendura) as pendura from gw_recebimento_mov where excluido=0 and numero_abertura='" & numeroFechamento & "' and idloja='" & numeroLoja & "' group by numero_abertura"
        Call RealizaConecaoMysql2(Sql)

        If RsTabela2.HasRows Then
            ' A single Read is enough because the grouped query returns at most one row; with no
            ' row both values stay at the zero set above.
            RsTabela2.Read()

            If IsDBNull(RsTabela2("cortesia")) = False Then
                ValorCortesia = RsTabela2("cortesia")
            Else
                ValorCortesia = 0
            End If

            If IsDBNull(RsTabela2("pendura")) = False Then
                ValorPendura = RsTabela2("pendura")
            Else
                ValorPendura = 0
            End If

        End If

        ' Closed before the next routine, RepiqueAutomaticoManual, opens RsTabela2 again.
        RsTabela2.Close()

        RelatorioFinanceiroConciliacao.txtCortesia.Text = ValorCortesia
        RelatorioFinanceiroConciliacao.txtPendura.Text = ValorPendura

    End Sub


#End Region

End Class
