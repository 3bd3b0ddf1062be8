Imports DevExpress.XtraReports.UI
Imports MisaLix.MdlFuncoesGerais
Public Class cls_relatorio_entregadores

    Public Property idLojaRelatorio As String
    ''' <summary>
    ''' Its text is inserted as-is after "excluido = " in both queries below, so it must be a value
    ''' the database can compare with that column.
    ''' </summary>
    Public Property OpcaoFiltro As String
    ''' <summary>
    ''' Appended verbatim after "AND" in both queries, so it must hold a complete SQL condition; an
    ''' empty value leaves the query ending in a bare AND, which fails.
    ''' </summary>
    Public Property LojaPesquisa As String

    ''' <summary>
    ''' Replaces any existing items with exactly two status labels; any failure is rethrown as an
    ''' ArgumentException carrying only the original message.
    ''' </summary>
    Public Sub CarregaCombo(Combo As ComboBox)
        Try
            Combo.Items.Clear()
            Combo.Items.Add("ATIVO")
            Combo.Items.Add("EXCLUÍDO")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Queries the couriers, copies them into Dt_Impresso, binds that table to the main report with
    ''' its item subreport, picks a logo and opens the preview. Errors are passed to GravaErroGeral
    ''' and not rethrown, so a failure reaches the caller only through that log.
    ''' </summary>
    Public Sub CarregaImpressaoEntregadores(NomeEmpresa As String)
        Try
            Dim aTabelaCaminhoes As New DataTable
            Dim aTabelacaminhoesItem As New DataTable
            Dim aReportRel_entregadores As New rpt_CadEntregadores
            Dim aReportRel_entregadoresItem As New rpt_CadEntregadores_Item
            ' The report is bound to this table, so its column names and types must match the
            ' report's fields.
            Dim Dt_Impresso As New DataTable
            Dt_Impresso.Columns.Add("codigo", GetType(System.Double))
            Dt_Impresso.Columns.Add("nome", GetType(String))
            Dt_Impresso.Columns.Add("sobrenome", GetType(String))
            Dt_Impresso.Columns.Add("datatualizacao", GetType(DateTime))
            Dt_Impresso.Columns.Add("operadorentregadores", GetType(String))
            Dt_Impresso.Columns.Add("operador", GetType(String))
            Dt_Impresso.Columns.Add("empresa", GetType(String))
            Dt_Impresso.Columns.Add("idloja", GetType(String))

            ' Results are grouped by codigo and sorted ascending, so the printed list is ordered
            ' by code.
            aTabelaCaminhoes = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo, nome, sobrenome, datahora, nome_operador, idloja FROM gw_entregadores WHERE excluido = " & _OpcaoFiltro & " AND " & Me._LojaPesquisa & " GROUP BY codigo ORDER BY codigo ASC")
            If aTabelaCaminhoes.Rows.Count > 0 Then
                For Linha = 0 To aTabelaCaminhoes.Rows.Count - 1
                    ' The operador and empresa columns get the same values on every row: the user
                    ' name from NomeUsuarioAbertura and the NomeEmpresa argument. The "Idloja"
                    ' lookup matches the lower-case SQL column because DataRow column names are
                    ' case-insensitive.
                    Dt_Impresso.Rows.Add(aTabelaCaminhoes.Rows(Linha).Item("codigo"), aTabelaCaminhoes.Rows(Linha).Item("nome"), aTabelaCaminhoes.Rows(Linha).Item("sobrenome"), FormatDateTime(aTabelaCaminhoes.Rows(Linha).Item("datahora"), DateFormat.GeneralDate), aTabelaCaminhoes.Rows(Linha).Item("nome_operador"), NomeUsuarioAbertura, NomeEmpresa, aTabelaCaminhoes.Rows(Linha).Item("Idloja"))
                Next
            End If

            aReportRel_entregadores.DataSource = Dt_Impresso

            aReportRel_entregadores.subReportEntregadores.ReportSource = aReportRel_entregadoresItem

            ' Uses only the date part, so the printed date shows midnight instead of the current
            ' time.
            aReportRel_entregadores.DataImpressao.Value = Date.Now.Date

            'CRIA VARIAVEL PARA PRE-VISUALIZACAO DO RELATORIO.
            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(aReportRel_entregadores)
            ' With both flags off, the preview opens straight away without asking for report
            ' parameters.
            printTool.AutoShowParametersPanel = False
            aReportRel_entregadores.RequestParameters = False

            ' There are three outcomes. A cached JPG named after the store id in TempImg is
            ' reused; if it is missing, a download of that file is tried and used on success;
            ' otherwise the bundled logo_gestor.png is shown.
            If System.IO.File.Exists(Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg") = False Then
                If BaixaArquivoWeb("http://" & MdlFuncoesGerais.ServidorBancoGw & ":" & MdlFuncoesGerais.PortaWamp & "/gwfuncoes/imagens/logo/" & mdllicenca.Idloja & ".jpg", "\" & mdllicenca.Idloja & ".jpg", Application.StartupPath & "\TempImg") = True Then
                    aReportRel_entregadores.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg"
                Else
                    aReportRel_entregadores.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                aReportRel_entregadores.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg"
            End If


            aReportRel_entregadores.ShowRibbonPreviewDialog()


        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the same filters as the printed report but without grouping or ordering, and adds
    ''' the id column, so the grid rows can be matched back to records.
    ''' </summary>
    Public Function CarregaListaEntregadores() As DataTable
        Try
            Dim dtListaProdutos As New DataTable
            Dim Dt_Impresso As New DataTable
            Dt_Impresso.Columns.Add("id", GetType(System.Double))
            Dt_Impresso.Columns.Add("Código", GetType(System.Double))
            Dt_Impresso.Columns.Add("Nome", GetType(String))
            Dt_Impresso.Columns.Add("SobreNome", GetType(String))
            Dt_Impresso.Columns.Add("Data", GetType(DateTime))
            Dt_Impresso.Columns.Add("Operador", GetType(String))

            dtListaProdutos = MdlFuncoesGerais.RealizaConecaoMysqlDataTable("SELECT id, codigo, nome, sobrenome, datahora, nome_operador FROM gw_entregadores WHERE excluido = " & _OpcaoFiltro & " AND " & Me._LojaPesquisa & "")

            If dtListaProdutos.Rows.Count > 0 Then

                For Linha = 0 To dtListaProdutos.Rows.Count - 1
                    ' datahora goes through FormatDateTime to text and then back into the DateTime
                    ' column, so the stored value is parsed from that formatted string.
                    Dt_Impresso.Rows.Add(dtListaProdutos.Rows(Linha).Item("id"), dtListaProdutos.Rows(Linha).Item("codigo"), dtListaProdutos.Rows(Linha).Item("nome"), dtListaProdutos.Rows(Linha).Item("sobrenome"), FormatDateTime(dtListaProdutos.Rows(Linha).Item("datahora"), DateFormat.GeneralDate), dtListaProdutos.Rows(Linha).Item("nome_operador"))
                Next

            End If
            dtListaProdutos = Nothing

            Return Dt_Impresso
        Catch ex As Exception
            ' Callers receive only the message text, wrapped in an ArgumentException.
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
End Class
''' <summary>
''' Apart from idloja, its property names match the columns of Dt_Impresso in
''' CarregaImpressaoEntregadores, but every property is a String, including the code and the date.
''' </summary>
Public Class cls_rpt_entregadores
    Public Property codigo As String
    Public Property nome As String
    Public Property sobrenome As String
    Public Property datatualizacao As String
    Public Property operadorentregadores As String
    Public Property operador As String
    Public Property empresa As String
End Class
''' <summary>
''' The cash, system and financial amounts are Doubles, while the change, pendura and repique
''' figures are Strings, so arithmetic on those needs a conversion first.
''' </summary>
Public Class cls_rpt_financeiro_conciliacao_caixa
    Public Property FormaPagamento As String
    Public Property EspeciePagamento As String
    Public Property ValorCaixa As Double
    Public Property ValorSistema As Double
    Public Property DiferencaCaixaSistema As Double
    Public Property ValorFinanceiro As Double
    Public Property DiferencaoFinanceiroSistema As Double
    Public Property NumeroFechamento As String
    Public Property NumeroCaixaRelatorio As String
    Public Property PeriodoCaixa As String

    Public Property TrocoAbertura As String
    Public Property TrocoFechamento As String
    Public Property TrocoDiferenca As String
    Public Property PendurasRealizadas As String
    Public Property PendurasPagas As String
    Public Property RepiqueManual As String
    Public Property RepiqueCheque As String
    Public Property RepiqueCartao As String
    Public Property RepiqueTotal As String
End Class
''' <summary>
''' Pairs one creditor with a paid amount.
''' </summary>
Public Class cls_rpt_financeiro_conciliacao_caixa_pagamentos
    Public Property Credor As String
    Public Property Valor As Double
End Class
