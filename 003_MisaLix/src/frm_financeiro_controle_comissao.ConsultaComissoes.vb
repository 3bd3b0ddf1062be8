' Builds and runs the commission query screen: it defines the commission and consultant grid
' columns, fills the search-option list according to the operator's permissions, and loads the
' commission grid for the selected option. NovoForm sets the order: DadosPadroes sets the default
' option, dates and permission flags, OcultaCamposProcura runs, then ConsultaComissoes runs the
' first query. ConsultaComissoes validates inputs against the option text, then either hands off
' to a dedicated routine for special reports or fills cls_financeiro_contas filters and binds its
' result to the commission grid. The financeiro field exists only for the length of one query.
' Every public routine catches its own exceptions and shows them in a "Gw" message box instead of
' rethrowing.
Partial Public Class frm_financeiro_controle_comissao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds the data-access object only while ConsultaComissoes builds its filters and reads the
    ''' result. It is reset to Nothing both after binding and in the Catch, so it should be Nothing
    ''' between queries.
    ''' </summary>
    Private financeiro As cls_financeiro_contas

    ''' <summary>
    ''' Defines the column layout for both grids. ConsultaComissoes calls it before each
    ''' default-path load, so the bound field names must match the columns the loader returns.
    ''' </summary>
    Public Sub CriaEstruturaGridComissao()
        Try
            ' The key column is the only one in this grid passed True in the third argument and
            ' GroupFooterShowMode.VisibleAlways. It also takes a different set of flags from the
            ' data columns that follow.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, True, "codigo_comissao", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código", DevExpress.Data.SummaryItemType.Sum, True, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "nome_comissao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Consultor", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "numero_orcamento", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "numero_conta", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Conta", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "codigo_cliente", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código Cliente", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome Fantasia", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "data_base", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "tipo_produto", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Serviço/Produto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Money columns pass the .NET format "{0:c2}", which shows currency with two decimals
            ' in the current culture, and True in the next argument. Plain numeric columns such as
            ' the codes pass "" and False there.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "subtotal", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Subtotal", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "desconto", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Desconto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "acrescimo", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Acréscimo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "total", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "custo_venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Custo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "valor_liquido_venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Líquido", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "numero_parcela", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Parcela", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "porcentagem", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Porcentagem", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' "nome_comissao" must exist before ConsultaComissoes sets GroupIndex on it by field
            ' name, or that Columns lookup finds no column.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "valor_comissao", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Comissão", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' The liberada, paga and pendente amounts use the same currency format and flags as
            ' the other money columns.
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "comissao_liberada", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Comissão Liberada", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "comissao_paga", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Comissão Paga", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewComissao, grdControlComissao, False, "comissao_pendente", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Comissão Pendente", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            ' Sizes columns to their current content. ConsultaComissoes calls BestFitColumns again
            ' after binding, so the final widths come from the loaded rows.
            grdViewComissao.BestFitColumns()

            ' The consultant summary grid gets only code, name and amount columns, and here the
            ' amount field "valor_comissao" is captioned "Total". This file builds its columns but
            ' never binds data to it.
            CriaColunaGridGeral(grdViewConsultores, grdControlConsultores, True, "codigo_comissao", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewConsultores, grdControlConsultores, False, "nome_comissao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Consultor", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewConsultores, grdControlConsultores, False, "valor_comissao", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False, True, 0)

            grdViewConsultores.BestFitColumns()

        Catch ex As Exception
            ' The error is shown and swallowed, so the caller carries on even if some columns were
            ' not created.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so the instance and its filter values survive until it
    ''' is shown again. Focus then returns to frm_principal.
    ''' </summary>
    Public Sub VoltaTela()
        Me.Hide()
        ConfiguracaoSistema.Utilitarios.FocaFormulario(frm_principal)
    End Sub

    ''' <summary>
    ''' DadosPadroes must come first: it fills the option list, sets "Período" and the date range,
    ''' and sets permitirVisualizarTodos. ConsultaComissoes validates and filters on exactly those
    ''' values.
    ''' </summary>
    Public Sub NovoForm()
        Try

            DadosPadroes() 'Define os primeiros dados
            OcultaCamposProcura()
            ConsultaComissoes()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the option list, default filters and visible sections from the operator's profile.
    ''' Running it again clears and rebuilds the list and resets the dates to the defaults.
    ''' </summary>
    Public Sub DadosPadroes()
        Try
            ' Both flags come from the same VerificaPermissaoUsuario call with identical
            ' arguments, so they always hold the same value. permitirVisualizarTodos is passed to
            ' the loader, while setorAdministrativo controls the extra options and hidden panels.
            permitirVisualizarTodos = VerificaPermissaoUsuario(PerfildoOperadorLogado, GwOffice.EnumGw.DescricaoPerfilEnum.P081_FINANCEIRO_COMISSAO, GwCadastro.OperacoesFormularioEnum.TODOS_CONSULTORES)
            setorAdministrativo = VerificaPermissaoUsuario(PerfildoOperadorLogado, GwOffice.EnumGw.DescricaoPerfilEnum.P081_FINANCEIRO_COMISSAO, GwCadastro.OperacoesFormularioEnum.TODOS_CONSULTORES)

            ' The list is cleared first so repeated calls do not add duplicate entries. These
            ' texts are the keys that ConsultaComissoes matches with Select Case and If, so a
            ' renamed label must be changed in both places.
            cboOpcaoProcura.Properties.Items.Clear()
            cboOpcaoProcura.Properties.Items.Add("Consultor")
            cboOpcaoProcura.Properties.Items.Add("Período")
            cboOpcaoProcura.Properties.Items.Add("Código Cliente")
            cboOpcaoProcura.Properties.Items.Add("Nome Fantasia")
            cboOpcaoProcura.Properties.Items.Add("Analise de Clientes Desativados")
            ' Administrative reports are listed only when the permission check passed. Without
            ' them the user cannot reach those branches of ConsultaComissoes from this list.
            If setorAdministrativo = True Then
                cboOpcaoProcura.Properties.Items.Add("Comissões Geradas por Periodo e Consultor")
                cboOpcaoProcura.Properties.Items.Add("Comissões Pagas Por Consultor e Data")
                cboOpcaoProcura.Properties.Items.Add("Analise de Entrada e Saída de Cliente")
                cboOpcaoProcura.Properties.Items.Add("Venda Por Consultor Data")
                cboOpcaoProcura.Properties.Items.Add("Comissões Adicionais Por Consultor")
                cboOpcaoProcura.Properties.Items.Add("Comissões Pagas com cliente Desativado")
            End If

            ' This is a string comparison against the opening user's code. Only that code sees the
            ' two extra analysis options.
            If CodigoUsuarioAbertura = "1" Then
                cboOpcaoProcura.Properties.Items.Add("Analise de Comissão")
                cboOpcaoProcura.Properties.Items.Add("CHECAGEM DE CLIENTES EXCLUIDOS COM FATURAMENTO")
            End If

            ' Setting the text selects the "Período" entry, so the first query from NovoForm runs
            ' as a date-range search.
            cboOpcaoProcura.Text = "Período"

            ' Defaults the range to the current month so far. For example, run on the 17th of a
            ' month, it covers the 1st at midnight through now. dtpFinal includes the current time
            ' of day.
            dtpInicial.EditValue = New Date(DateTime.Now.Year, DateTime.Now.Month, 1)
            dtpFinal.EditValue = Date.Now

            TabSelecionada("Comissões")
            dtpVencimento.EditValue = Date.Now

            ' Forces the commission tab to the front regardless of what TabSelecionada left
            ' selected.
            tabGeral.SelectedTabPage = tabComissao

            ' Non-administrative operators lose the consultant-change and commission-generation
            ' groups and the generation tab. Admins keep whatever the designer set.
            If setorAdministrativo = False Then
                grupoAlteraConsultor.Visible = False
                grupoGeraComissao.Visible = False
                tabGerarComissao.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Works in two stages. First, Select Case rejects bad input for the chosen option, focuses the
    ''' offending field and exits. Then a chain of If blocks sends special reports to their own
    ''' routines and exits. Anything left ("Período", "Consultor", "Código Cliente", "Nome Fantasia"
    ''' or unmatched text) falls through to the generic commission load.
    ''' </summary>
    Public Sub ConsultaComissoes()
        Try
            Select Case cboOpcaoProcura.Text
                ' "Analise de Comissão Pagas" is matched here and dispatched below, but
                ' DadosPadroes never adds it to the list. Both analysis options require a numeric
                ' consultant code in txtCriterio.
                Case "Analise de Comissão", "Analise de Comissão Pagas"
                    ' IsNumeric also accepts values such as "12.5" or " 12 ", so only non-numeric
                    ' text is stopped here.
                    If IsNumeric(txtCriterio.Text) = False Then
                        MessageBox.Show("Código do consultor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtCriterio.Focus()
                        Exit Sub
                    End If
                Case "Nome Fantasia"
                    ' Only a completely empty box is rejected; a criterion of spaces passes on to
                    ' the loader.
                    If txtCriterio.Text = "" Then
                        MsgBox("Necessário informar a fantasia!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    End If
                Case "Código Cliente"
                    If IsNumeric(txtCriterio.Text) = False Then
                        MsgBox("Necessário informar o código do cliente!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    End If
                Case "Consultor"
                    If IsNumeric(txtCriterio.Text) = False Then
                        MsgBox("Necessário informar o código do consultor!", MsgBoxStyle.Critical, "Gw")
                        txtCriterio.Focus()
                        Exit Sub
                    End If
                ' The date-only reports share one check: both pickers must hold dates and the
                ' start may not be after the end. Equal dates pass, so a one-day range is allowed.
                Case "Período", "Analise de Clientes Desativados",
                    "Analise de Entrada e Saída de Cliente", "Venda Por Consultor Data"

                    If Not IsDate(dtpInicial.EditValue) Then
                        MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                        dtpInicial.Focus()
                        Exit Sub
                    End If
                    If Not IsDate(dtpFinal.EditValue) Then
                        MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                        dtpFinal.Focus()
                        Exit Sub
                    End If

                    ' The comparison includes time of day, since dtpFinal may carry Date.Now. For
                    ' example, a start of the 10th and an end of the 5th is rejected.
                    If CDate(dtpInicial.EditValue) > CDate(dtpFinal.EditValue) Then
                        MsgBox("Data inicial superior a data final!", MsgBoxStyle.Critical, "Gw")
                        dtpFinal.Focus()
                        Exit Sub
                    End If
                ' These reports need both a valid date range and a numeric consultant code. The
                ' dates are checked first, so a bad date is reported before a bad code.
                Case "Comissões Geradas por Periodo e Consultor", "Comissões Pagas Por Consultor e Data",
                    "Comissões Adicionais Por Consultor"

                    If Not IsDate(dtpInicial.EditValue) Then
                        MsgBox("Data inicial inválida!", MsgBoxStyle.Critical, "Gw")
                        dtpInicial.Focus()
                        Exit Sub
                    End If
                    If Not IsDate(dtpFinal.EditValue) Then
                        MsgBox("Data final inválida!", MsgBoxStyle.Critical, "Gw")
                        dtpFinal.Focus()
                        Exit Sub
                    End If

                    If CDate(dtpInicial.EditValue) > CDate(dtpFinal.EditValue) Then
                        MsgBox("Data inicial superior a data final!", MsgBoxStyle.Critical, "Gw")
                        dtpFinal.Focus()
                        Exit Sub
                    End If

                    If IsNumeric(txtCriterio.Text) = False Then
                        MessageBox.Show("Código do consultor inválido!", "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        txtCriterio.Focus()
                        Exit Sub
                    End If
            End Select

            ' Options missing from the Select Case, such as this one and the excluded-clients
            ' check, reach their routine without any input validation here. Each special routine
            ' runs alone and exits, so the generic grid load below never runs for it.
            If cboOpcaoProcura.Text = "Comissões Pagas com cliente Desativado" Then
                ChecagemComissoesPagasClientesDesativados()
                Exit Sub
            End If

            If cboOpcaoProcura.Text = "CHECAGEM DE CLIENTES EXCLUIDOS COM FATURAMENTO" Then
                ChecagemClientesDesativadosComFaturamento()
                Exit Sub
            End If

            If cboOpcaoProcura.Text = "Comissões Adicionais Por Consultor" Then
                ComissaoAdicionaisPorDataConsultor()
                Exit Sub
            End If

            If cboOpcaoProcura.Text = "Comissões Geradas por Periodo e Consultor" Then
                ComissaoGeradaPorDataConsultor()
                Exit Sub
            End If

            If cboOpcaoProcura.Text = "Venda Por Consultor Data" Then
                VendaPorConsultorData()
                Exit Sub
            End If

            If cboOpcaoProcura.Text = "Analise de Entrada e Saída de Cliente" Then
                AnaliseEntradaSaidaCliente()
                Exit Sub
            End If

            If cboOpcaoProcura.Text = "Comissões Pagas Por Consultor e Data" Then
                GeraComissaoPagaPorConsultorData()
                Exit Sub
            End If

            If cboOpcaoProcura.Text = "Analise de Clientes Desativados" Then
                AnaliseCLientesDesativados()
                Exit Sub
            End If

            If cboOpcaoProcura.Text = "Analise de Comissão Pagas" Then
                AnaliseComissaoPagas()
                Exit Sub
            End If

            If cboOpcaoProcura.Text = "Analise de Comissão" Then
                AnaliseComissaoConsultor()
                Exit Sub
            End If

            ' The grid columns are defined before binding so the formats, captions and grouping
            ' column exist when rows arrive.
            CriaEstruturaGridComissao()

            financeiro = New cls_financeiro_contas()

            ' Every filter is copied into DadosGerais before CarregaComissaoOrcamento is read. The
            ' dates come from the pickers even for text-only options such as "Consultor", so the
            ' pickers always need a valid value here.
            financeiro.DadosGerais.IdLojaCadastro = Idloja
            financeiro.DadosGerais.DataInicial = CDate(dtpInicial.EditValue)
            financeiro.DadosGerais.DataFinal = CDate(dtpFinal.EditValue)
            ' The raw option text is passed along, so the loader receives the same label strings
            ' that DadosPadroes adds.
            financeiro.DadosGerais.OpcaoProcura = cboOpcaoProcura.Text
            ' Carries the permission result from DadosPadroes, so this value is only set once
            ' DadosPadroes has run.
            financeiro.DadosGerais.PermitirVisualizarTodosConsultores = permitirVisualizarTodos
            financeiro.DadosGerais.CriterioPesquisa = txtCriterio.Text

            ' The grid keeps the returned data source. The financeiro object is no longer needed
            ' and is dropped on the next line.
            grdControlComissao.DataSource = financeiro.CarregaComissaoOrcamento

            financeiro = Nothing

            ' Grouping on the consultant name puts each consultant's rows under one group. The
            ' columns passed "{0:c2}" and True are the money amounts, and each call passes
            ' SummaryItemType.Sum.
            grdViewComissao.Columns("nome_comissao").GroupIndex = 0

            ' Groups start expanded so the rows show without extra clicks. Column widths are then
            ' recomputed from the loaded data.
            grdViewComissao.ExpandAllGroups()
            grdViewComissao.BestFitColumns()

        Catch ex As Exception
            ' Clears the field even when the load fails, keeping the rule that financeiro is
            ' Nothing between queries.
            financeiro = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

End Class
