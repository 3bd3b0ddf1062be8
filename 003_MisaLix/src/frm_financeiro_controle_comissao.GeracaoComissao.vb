' Runs the analysis, consultant-change and commission-generation actions of the commission-control
' form, all sharing one DevExpress grid (grdViewComissao bound through grdControlComissao). The
' analysis routines define the grid's columns with CriaColunaGridGeral, create a
' cls_financeiro_contas in the shared financeiro field, and bind the DataTable it returns. They
' set that field back to Nothing on both the success and the exception path. The longer queries
' open utilComissao's progress bar before the call and close it on either path.
' OcultaCamposProcura and TabSelecionada choose which input controls are visible, while
' AlterarConsultor and GerarComissao check user input, write through cls_financeiro_contas and
' then call ConsultaComissoes.
Partial Public Class frm_financeiro_controle_comissao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the operator that AlterarConsultor looks up. Once created, it is set back to Nothing
    ''' on every exit path: not found, declined, finished or failed.
    ''' </summary>
    Dim usuario As cls_cadastro_operadores

    ''' <summary>
    ''' Defines the columns for the deactivated-client listing. Columns bind by field name, so each
    ''' name such as "codigo_cliente" or "motivo_desativado" must match a column of the table
    ''' returned by AnalisaClientesDesativados, or that column shows empty.
    ''' </summary>
    Sub CriaGridClientesDesativados()
        Try

            ' The first call differs from the rest: it passes True as the third argument, uses a
            ' VisibleAlways group footer and a Count summary. The "Código" footer therefore shows
            ' how many rows each group holds, where most other columns are given Sum.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, True, "codigo_cliente", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código", DevExpress.Data.SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Count, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "razao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razao", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "nome_consultor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Consultor", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "data_cadastro", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Cadastro", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "datahora", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Desativado", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' "{0:c2}" shows the value as currency with two decimals in the current culture, e.g.
            ' 1234.5 appears as 1234.50 with that culture's symbol and separators.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "valor", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "classificacao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Classificação", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "anoMes", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Mês Ano", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "mes", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Mês", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "ano", DevExpress.Utils.FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Ano", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "motivo_desativado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Motivo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' This must run after the columns above exist; otherwise Columns("ano") returns
            ' Nothing and the assignment throws, which the Catch reports. Year becomes the outer
            ' group and month the group nested inside each year.
            grdViewComissao.Columns("ano").GroupIndex = 0
            grdViewComissao.Columns("mes").GroupIndex = 1

            ' No data is bound yet at this point, so AnaliseCLientesDesativados expands and fits
            ' the columns again after binding.
            grdViewComissao.ExpandAllGroups()
            grdViewComissao.BestFitColumns()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the columns, then fills the grid with deactivated clients for the range from
    ''' dtpInicial to dtpFinal. Any failure in the query or the conversion lands in the Catch, which
    ''' releases financeiro and shows the message.
    ''' </summary>
    Sub AnaliseCLientesDesativados()
        Try
            Dim dadosGerais As DataTable = New DataTable

            CriaGridClientesDesativados()

            financeiro = New cls_financeiro_contas

            ' The start and end editors are converted with CDate, so a value that is not a date
            ' throws before the query runs. The New DataTable created above is simply replaced by
            ' this result.
            dadosGerais = financeiro.AnalisaClientesDesativados(CDate(dtpInicial.EditValue), CDate(dtpFinal.EditValue))

            grdControlComissao.DataSource = dadosGerais

            grdViewComissao.ExpandAllGroups()
            ' Expanding everything and then collapsing level 1 leaves each year group open with
            ' its month groups closed, so only the month headers and footers show until the user
            ' opens one.
            grdViewComissao.CollapseGroupLevel(1)
            grdViewComissao.BestFitColumns()

            ' The sort is set after binding. For a grouped column, this order decides the order of
            ' the month groups within each year.
            grdViewComissao.Columns.Item("mes").SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

            financeiro = Nothing
        Catch ex As Exception
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Defines the columns for the consultant commission analysis. The field names contain spaces
    ''' and accents ("Comissão Paga", "Adicional Paga (+)"), and they must match the DataTable
    ''' columns exactly for values to appear.
    ''' </summary>
    Sub CriaGridComissao()

        Try

            ' Only this first column passes True as the third argument and keeps its footer
            ' visible at all times, with a Count summary. The money columns below pass True in the
            ' ninth argument and total with Sum.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, True, "Nº Conta", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código", DevExpress.Data.SummaryItemType.Count, True, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Codigo", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Count, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Razao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razao", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Data", DevExpress.Utils.FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Geração", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Tipo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Tipo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Valor Manutenção", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor Manutenção", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Comissão Esperada", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Comissão Esperada", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Comissão Paga", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Comissão Paga", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Adicional Pago", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Adicional Pago", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Adicional Paga (+)", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Adicional Paga (+)", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Adicional Paga (-)", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Adicional Paga (-)", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Comissão Final", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Comissão Final", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "Comissão Pendente", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Comissão Pendente", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' Grouping by trade name makes each client's rows a group, so the Sum footers on the
            ' money columns give per-client totals.
            grdViewComissao.Columns("Fantasia").GroupIndex = 0

            grdViewComissao.ExpandAllGroups()
            grdViewComissao.BestFitColumns()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Binds the paid-commission result for the consultant typed in txtCriterio. No column builder
    ''' is called here, so the grid shows it with whatever columns the view already has.
    ''' </summary>
    Sub AnaliseComissaoPagas()

        Try

            financeiro = New cls_financeiro_contas

            utilComissao.BarraProgressoInicializa(Me)
            ' CLng throws on empty or non-numeric criterion text; the Catch then closes the
            ' progress bar and shows the message. utilComissao is passed in so the query can drive
            ' the bar opened just above.
            grdControlComissao.DataSource = financeiro.AnalisaComissaoPagasConsultor(CLng(txtCriterio.Text), utilComissao)
            grdViewComissao.ExpandAllGroups()
            grdViewComissao.BestFitColumns()

            utilComissao.BarraProgressoFecha()

            financeiro = Nothing

        Catch ex As Exception
            utilComissao.BarraProgressoFecha()
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as AnaliseComissaoPagas, except that the columns are first rebuilt through
    ''' CriaGridComissao so the Fantasia grouping and the money summaries are in place before
    ''' binding.
    ''' </summary>
    Sub AnaliseComissaoConsultor()

        Try

            CriaGridComissao()

            financeiro = New cls_financeiro_contas

            utilComissao.BarraProgressoInicializa(Me)
            grdControlComissao.DataSource = financeiro.AnalisaComissaoConsultor(CLng(txtCriterio.Text), utilComissao)
            grdViewComissao.ExpandAllGroups()
            grdViewComissao.BestFitColumns()

            utilComissao.BarraProgressoFecha()

            financeiro = Nothing

        Catch ex As Exception
            utilComissao.BarraProgressoFecha()
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Matches the combo text exactly against the listed captions. Any text not listed leaves the
    ''' three layout items as they were.
    ''' </summary>
    Sub OcultaCamposProcura()
        Try

            Select Case cboOpcaoProcura.Text

                ' These options need neither a date range nor a criterion, so all three inputs are
                ' hidden.
                Case "CHECAGEM DE CLIENTES EXCLUIDOS COM FATURAMENTO", "Comissões Pagas com cliente Desativado"

                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciCriterio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Case "Comissões Pagas Por Consultor e Data", "Comissões Geradas por Periodo e Consultor"

                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCriterio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' These options need only the criterion value, which later code such as
                ' AnaliseComissaoConsultor reads with CLng.
                Case "Consultor", "Nome Fantasia", "Analise de Comissão", "Analise de Comissão Pagas", "Comissões Adicionais Por Consultor", "Código Cliente"

                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciCriterio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                ' These options need only the date range, as used by AnaliseCLientesDesativados.
                Case "Período", "Analise de Clientes Desativados", "Venda Por Consultor Data", "Analise de Entrada e Saída de Cliente"

                    lciDataInicial.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciDataFinal.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciCriterio.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Moves the focused row's budget to another consultant. Steps: check a data row is focused,
    ''' ask for the consultant code, look up the operator, confirm by name, write the change, then
    ''' call ConsultaComissoes.
    ''' </summary>
    Sub AlterarConsultor()
        Try

            Dim consulta As String

            If grdViewComissao.RowCount <= 0 Then
                Exit Sub
            End If

            ' In a grouped view, a focused group row has no DataRow and returns Nothing, which the
            ' next check turns into a silent exit.
            Dim dRow As DataRow = grdViewComissao.GetFocusedDataRow

            If IsNothing(dRow) Then
                Exit Sub
            End If

            consulta = InputBox("Informe o código do Consultor?", "Alteração Consultor")
            ' Cancelling the InputBox returns an empty string, which fails IsNumeric, so cancel
            ' exits without a message.
            If Not IsNumeric(consulta) Then
                Exit Sub
            End If

            usuario = New cls_cadastro_operadores
            financeiro = New cls_financeiro_contas

            ' The store id is set before the lookup, so the operator is searched with idLoja as
            ' well as the code. A False result from CarregaInformacoesVeriavel is treated as not
            ' found.
            usuario.IdLojaCadastro = idLoja
            usuario.CodigoOperador = consulta
            If Not usuario.CarregaInformacoesVeriavel() Then
                usuario = Nothing
                financeiro = Nothing
                MsgBox("Consultor não encontrado!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If

            ' DefaultButton2 makes No the default, so pressing Enter abandons the change.
            If MsgBox("Você confirma a alteração deste consultor para o : " & usuario.NomeOperador & " ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.No Then
                usuario = Nothing
                financeiro = Nothing
                Exit Sub
            End If

            financeiro.DadosGerais.CodigoOperadorAlterado = consulta
            financeiro.DadosGerais.NomeOperadorAlterado = usuario.NomeOperador
            ' The focused row must have a numero_orcamento column. Its value passes through
            ' ToString before CDbl, so a DBNull becomes "" and CDbl throws, which the Catch
            ' reports.
            financeiro.DadosGerais.NumeroOrcamento = CDbl(dRow.Item("numero_orcamento").ToString)
            financeiro.DadosGerais.IdLojaCadastro = idLoja
            financeiro.AlteraCodigoConsultorOrcamento()

            usuario = Nothing
            financeiro = Nothing

            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

            ' Runs only after both objects are released and the success message is shown.
            ConsultaComissoes()

        Catch ex As Exception
            usuario = Nothing
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Creates commission entries for completed sales. It runs only for the administrative sector
    ''' and only after every check below passes; each failed check shows a message, focuses the
    ''' control concerned and returns.
    ''' </summary>
    Sub GerarComissao()
        Try

            If Not setorAdministrativo Then
                Exit Sub
            End If

            If grdViewConsultores.RowCount <= 0 Then
                MsgBox("Nenhuma comissão para geração!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            ' Or evaluates both operands: a non-numeric bank code or an empty bank-name label each
            ' block generation.
            If Not IsNumeric(txtCodigoBanco.Text) Or lblNomeBanco.Text = "" Then
                MsgBox("Necessário informar o banco!", MsgBoxStyle.Critical, "Gw")
                txtCodigoBanco.Focus()
                Exit Sub
            End If
            ' Only the first two chart-of-account levels are checked. Levels 3 and 4 are copied
            ' below as they are and may be empty.
            If txtPlano1.Text = "" Or lblPlano2.Text = "" Then
                MsgBox("Necessário selecionar o plano de conta!", MsgBoxStyle.Critical, "Gw")
                txtPlano1.Focus()
                Exit Sub
            End If
            If Not IsDate(dtpVencimento.EditValue) Then
                MsgBox("Data de vencimento inválida!", MsgBoxStyle.Critical, "Gw")
                dtpVencimento.Focus()
                Exit Sub
            End If
            ' No is the default button; answering No leaves the method without writing anything.
            If MsgBox("Você confirma a geração da comissão deste período?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then

                financeiro = New cls_financeiro_contas

                financeiro.DadosGerais.IdLojaCadastro = idLoja
                financeiro.DadosBanco.CodigoBanco = txtCodigoBanco.Text
                financeiro.DadosBanco.NomeBanco = lblNomeBanco.Text
                ' The issue date is today with no time part, turned into text with CStr. Both it
                ' and the due date therefore follow the current culture's date format.
                financeiro.Datas.DataEmissao = CStr(Date.Now.Date)
                financeiro.Datas.DataVencimento = CStr(dtpVencimento.EditValue)
                financeiro.CredorDevedor.PlanoConta1 = txtPlano1.Text
                financeiro.CredorDevedor.PlanoConta2 = lblPlano2.Text
                financeiro.CredorDevedor.PlanoConta3 = lblPlano3.Text
                financeiro.CredorDevedor.PlanoConta4 = lblPlano4.Text
                financeiro.DadosGerais.ObsConta = txtObs.Text

                ' Uses every property set above: store, bank, issue and due dates, the four
                ' chart-of-account levels and the note.
                financeiro.GeraComissaoConsultoresVendasConcluidas()

                financeiro = Nothing

                ' The grouped consultant list is reloaded before the success message, and
                ' ConsultaComissoes runs after it.
                CarregaComissoesAgrupadas()

                MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")

                ConsultaComissoes()

            End If

        Catch ex As Exception
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the action group that belongs to the clicked tab caption.
    ''' </summary>
    Sub TabSelecionada(tabClicada As String)
        Try

            ' Both groups are hidden first, so switching tabs never leaves the previous tab's
            ' group showing. A caption not listed below ends with both hidden.
            grupoGeraComissao.Visible = False
            grupoAlteraConsultor.Visible = False

            Select Case tabClicada

                Case "Gerar Comissão"

                    grupoGeraComissao.Visible = True

                    ' The grouped commissions are reloaded each time this tab is selected, not
                    ' only the first time.
                    CarregaComissoesAgrupadas()

                Case "Comissões"

                    grupoAlteraConsultor.Visible = True

            End Select

        Catch ex As Exception
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

End Class
