' Drives a budget-management screen: the user types or searches for a budget number, and the form
' loads that budget's client details into labels and fills three grids: a product summary, the
' accounts linked with SetorFinanceiro.CREDITO and those linked with SetorFinanceiro.DEBITO. Load
' builds every grid column once; later methods only swap each grid's DataSource and regroup the
' product view. The two fields hold helper objects that each method creates, uses and sets back to
' Nothing, so only the controls carry state between calls. A non-empty lblFantasia marks a loaded
' budget and gates cancelling and most printing.
Imports DevExpress.Utils

Public Class frm_orcamento_gestor

    ''' <summary>
    ''' Helper for the two account listings; CarregaReceitasListagem and CarregaDespesasListagem
    ''' each assign a fresh instance and reset it to Nothing on both the success and the error path.
    ''' </summary>
    Dim financeiro As cls_financeiro_contas
    ''' <summary>
    ''' Shared by ConsultaOrcamento, CarregaResumoOrcamento, CancelarOrcamento and
    ''' ImprimeOrcamentoAgrupado, each of which creates a new instance and sets it back to Nothing.
    ''' Because ConsultaOrcamento calls CarregaResumoOrcamento, the field is already Nothing when
    ''' that call returns, so the caller must finish reading it first.
    ''' </summary>
    Dim orcamento As cls_orcamento

    ''' <summary>
    ''' Runs once from Load, before any data is bound, so every later DataSource assignment lands on
    ''' columns that already exist with their captions, formats and summaries. The grouping code in
    ''' CarregaResumoOrcamento and SelecaoOpcaoAgrupamentoProduto looks up sub_estoque, grupo and
    ''' subgrupo by field name, so those three columns must stay defined here.
    ''' </summary>
    Sub CriaEstruturaGrid()
        Try

            ' Configura Grid Resumo produtos

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, True, "codigo_produto", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, True, False, True,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código", DevExpress.Data.SummaryItemType.Sum, True)

            ' Product columns after codigo_produto share one flag pattern. The first column of
            ' each grid differs from it in several booleans, including the third and last
            ' arguments, and uses GroupFooterShowMode.VisibleAlways instead of VisibleIfExpanded.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "descricao_produto", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Descrição", DevExpress.Data.SummaryItemType.Sum, False)


            ' "{0:c2}" is a standard .NET format that shows currency in the current culture with
            ' two decimals, so 12.5 displays as 12.50 with the culture's currency symbol.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "preco_venda", FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "V.Unitário", DevExpress.Data.SummaryItemType.Sum, False)

            ' "{0:n4}" shows a number with group separators and four decimals, so a quantity of 3
            ' displays as 3.0000. The same format is used for fator and qtd_venda_total.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "qtd_compra", FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "und_compra", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und.Compra", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "fator", FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fator", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "qtd_venda_total", FormatType.Numeric, False, True, "{0:n4}", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total Qtd", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "und_venda_total", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Und.Venda", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "grupo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Grupo", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "subgrupo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SubGrupo", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "sub_estoque", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estoque", DevExpress.Data.SummaryItemType.Sum, False)

            ' Of the product columns, only valor_transferencia has the ninth argument True; in the
            ' other two grids the same flag is set on id and liquido.
            CriaColunaGridGeral(grdViewProdutos, grdControlProdutos, False, "valor_transferencia", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)
            ' Sizes columns to their headers here, since no rows are bound yet; each load method
            ' calls BestFitColumns again after binding data.
            grdViewProdutos.BestFitColumns()

            ' Configura Grid Resumo Receitas

            CriaColunaGridGeral(grdViewReceitas, grdControlReceitas, True, "excluido", FormatType.Custom, True, True, "", True, False, True, False, "", True, 0, True, True, False, True,
                               True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Check", DevExpress.Data.SummaryItemType.Count, True)

            ' id and the excluido check column use SummaryItemType.Count, while the other columns
            ' in this grid use Sum.
            CriaColunaGridGeral(grdViewReceitas, grdControlReceitas, False, "id", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Ctrl", DevExpress.Data.SummaryItemType.Count, False)

            CriaColunaGridGeral(grdViewReceitas, grdControlReceitas, False, "departamento", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Departamento", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewReceitas, grdControlReceitas, False, "nome_fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome/Fantasia", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewReceitas, grdControlReceitas, False, "sobrenome_razao", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Sobrenome/Razão", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewReceitas, grdControlReceitas, False, "obs", FormatType.Custom, False, True, "", False, True, True, True, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Observação", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewReceitas, grdControlReceitas, False, "data_emissao", FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Emissão", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewReceitas, grdControlReceitas, False, "data_vencimento", FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Vencimento", DevExpress.Data.SummaryItemType.Sum, False)

            ' compensado passes False as the tenth argument where its neighbouring columns pass
            ' True; the despesas grid repeats this.
            CriaColunaGridGeral(grdViewReceitas, grdControlReceitas, False, "compensado", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Compensado", DevExpress.Data.SummaryItemType.Sum, False)

            ' Currency format again; the receitas and despesas grids are built from identical
            ' column lists, so a change to one list normally needs the same change in the other.
            CriaColunaGridGeral(grdViewReceitas, grdControlReceitas, False, "liquido", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False,
                               True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor", DevExpress.Data.SummaryItemType.Sum, False)

            ' Fits the receitas columns now; CarregaReceitasListagem fits them again once rows
            ' arrive.
            grdViewReceitas.BestFitColumns()


            ' Configura Grid Resumo Despesas

            CriaColunaGridGeral(grdViewDespesas, grdControlDespesas, True, "excluido", FormatType.Custom, True, True, "", True, False, True, False, "", True, 0, True, True, False, True,
                               True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Check", DevExpress.Data.SummaryItemType.Count, True)

            ' The despesas grid repeats the receitas layout column by column, bound to the same
            ' field names.
            CriaColunaGridGeral(grdViewDespesas, grdControlDespesas, False, "id", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Ctrl", DevExpress.Data.SummaryItemType.Count, False)

            CriaColunaGridGeral(grdViewDespesas, grdControlDespesas, False, "departamento", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Departamento", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewDespesas, grdControlDespesas, False, "nome_fantasia", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome/Fantasia", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewDespesas, grdControlDespesas, False, "sobrenome_razao", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Sobrenome/Razão", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewDespesas, grdControlDespesas, False, "obs", FormatType.Custom, False, True, "", False, True, True, True, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Observação", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewDespesas, grdControlDespesas, False, "data_emissao", FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Emissão", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewDespesas, grdControlDespesas, False, "data_vencimento", FormatType.DateTime, False, True, "", False, True, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Vencimento", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewDespesas, grdControlDespesas, False, "compensado", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False,
                                True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Compensado", DevExpress.Data.SummaryItemType.Sum, False)

            CriaColunaGridGeral(grdViewDespesas, grdControlDespesas, False, "liquido", FormatType.Numeric, False, True, "{0:c2}", True, True, True, False, "", True, 0, True, False, False, False,
                               True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Valor", DevExpress.Data.SummaryItemType.Sum, False)
            ' Last step of the layout; any exception in the calls above skips the remaining
            ' columns and goes to GravaErroGeral.
            grdViewDespesas.BestFitColumns()

        Catch ex As Exception
            ' Outer catches across the form send unexpected errors to GravaErroGeral, while the
            ' inner catches in the data methods show the message to the user instead.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Configures the shared search settings for budget lookups and opens the search dialog
    ''' modally. It does not load anything itself; the user then presses Enter or the search button.
    ''' </summary>
    Sub AbreConsultaOrcamento()
        Try
            ' These values are written to the global ConfiguracaoSistema.SetorProcura before
            ' ShowDialog, so they are already in place when the dialog opens; any other screen
            ' that uses the same object overwrites them.
            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.ORCAMENTOS_GESTOR
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.ORCAMENTO_GESTOR
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoCompra = True
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirEstoque = True
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoVenda = False
            ' ShowDialog blocks until the dialog closes, so the focus call below runs only
            ' afterwards.
            frm_procura_geral_novo.ShowDialog()
            txtNumeroOrcamento.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Main load path. It validates the number, asks cls_orcamento to load the budget, copies
    ''' client and date fields into labels, then fills the three grids. When the load returns False
    ''' or throws, every label and grid is emptied, so the screen never shows a mix of old and new
    ''' budgets.
    ''' </summary>
    Sub ConsultaOrcamento()
        Try
            ' IsNumeric("") is False, so the empty field left by NovoForm fails here with a
            ' message and focus back in the box.
            If Not IsNumeric(txtNumeroOrcamento.Text) Then
                MsgBox("Necessário informar o numero do orçamento,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                txtNumeroOrcamento.Focus()
                Exit Sub
            End If
            Try

                ' IdLojaCadastro and NumeroOrcamento must be set before CarregaVariaveisOrcamento,
                ' which is called on this instance.
                orcamento = New cls_orcamento
                orcamento.IdLojaCadastro = idloja
                orcamento.NumeroOrcamento = txtNumeroOrcamento.Text
                ' Only a True result counts as success; a False result goes to the clearing branch
                ' without a message.
                If orcamento.CarregaVariaveisOrcamento(True, True) = True Then

                    ' Labels are read from orcamento before the grid loaders run, because
                    ' CarregaResumoOrcamento replaces this field and leaves it Nothing.
                    ' lblFantasia becomes the loaded flag checked by cancel and print.
                    lblFantasia.Text = orcamento.Cliente.NomeFantasia
                    lblRazao.Text = orcamento.Cliente.SobrenomeRazaoSocial
                    lblConsultor.Text = orcamento.Cliente.NomeVendedor
                    lblDataVenda.Text = orcamento.DataCompetencia
                    lblDataPrevisao.Text = orcamento.DataPrevisao

                    ' Carrega grids

                    CarregaResumoOrcamento()
                    ' Each grid loader catches and reports its own errors and then returns
                    ' normally, so a failure in one grid does not stop the others from loading.
                    CarregaReceitasListagem()
                    CarregaDespesasListagem()

                Else
                    ' Same clearing as NovoForm, except that the typed number is kept so the user
                    ' can correct it.
                    lblFantasia.Text = ""
                    lblRazao.Text = ""
                    lblConsultor.Text = ""
                    lblDataVenda.Text = ""
                    lblDataPrevisao.Text = ""

                    ' Setting DataSource to Nothing empties the grids but keeps the columns built
                    ' in CriaEstruturaGrid.
                    grdControlProdutos.DataSource = Nothing
                    grdControlReceitas.DataSource = Nothing
                    grdControlDespesas.DataSource = Nothing

                End If

                ' Already Nothing after a successful load, because CarregaResumoOrcamento cleared
                ' it; this covers the False branch.
                orcamento = Nothing

            Catch ex As Exception
                ' An exception here clears the labels and grids, as a failed lookup does.
                orcamento = Nothing
                lblFantasia.Text = ""
                lblRazao.Text = ""
                lblConsultor.Text = ""
                lblDataVenda.Text = ""
                lblDataPrevisao.Text = ""

                grdControlProdutos.DataSource = Nothing
                grdControlReceitas.DataSource = Nothing
                grdControlDespesas.DataSource = Nothing
                ' Errors from the loader, such as an unknown number, are shown to the user here
                ' rather than logged through GravaErroGeral.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen to its empty state. It is used at Load, by F3 and by the Novo button, and
    ''' it clears the number too, which disables the actions guarded by lblFantasia.
    ''' </summary>
    Sub NovoForm()
        Try
            lblFantasia.Text = ""
            lblRazao.Text = ""
            lblConsultor.Text = ""
            lblDataVenda.Text = ""
            lblDataPrevisao.Text = ""

            grdControlProdutos.DataSource = Nothing
            grdControlReceitas.DataSource = Nothing
            grdControlDespesas.DataSource = Nothing

            ' Clearing the box makes every IsNumeric guard in the form fail until a new number is
            ' typed.
            txtNumeroOrcamento.Text = ""
            txtNumeroOrcamento.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the receitas grid with accounts whose reference is this budget number and whose
    ''' SetorFinaceiro is CREDITO. It repeats the numeric check because it relies on the text box,
    ''' not on orcamento.
    ''' </summary>
    Sub CarregaReceitasListagem()
        Try
            ' A non-numeric box skips loading silently and leaves the grid's current rows in
            ' place.
            If IsNumeric(txtNumeroOrcamento.Text) Then
                Try

                    ' A new instance per call keeps filter values from an earlier listing from
                    ' carrying over.
                    financeiro = New cls_financeiro_contas
                    financeiro.DadosGerais.IdLojaCadastro = idloja
                    financeiro.DadosGerais.NumeroReferencia = txtNumeroOrcamento.Text
                    financeiro.DadosGerais.SetorReferencia = SetorReferenciaConta.ORCAMENTOS
                    ' This value is the only difference from CarregaDespesasListagem, which passes
                    ' DEBITO.
                    financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.CREDITO

                    ' Whatever CarregaContasPeloSetorReferencia returns is bound directly; the
                    ' grid columns match by field name.
                    grdControlReceitas.DataSource = financeiro.CarregaContasPeloSetorReferencia(False)
                    grdViewReceitas.BestFitColumns()

                    financeiro = Nothing

                Catch ex As Exception
                    financeiro = Nothing
                    ' Shows the error and returns; ConsultaOrcamento then continues with the
                    ' despesas grid.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of CarregaReceitasListagem for the despesas grid; apart from the grid it binds, only
    ''' the SetorFinanceiro value differs.
    ''' </summary>
    Sub CarregaDespesasListagem()
        Try
            If IsNumeric(txtNumeroOrcamento.Text) Then
                Try

                    financeiro = New cls_financeiro_contas
                    financeiro.DadosGerais.IdLojaCadastro = idloja
                    financeiro.DadosGerais.NumeroReferencia = txtNumeroOrcamento.Text
                    financeiro.DadosGerais.SetorReferencia = SetorReferenciaConta.ORCAMENTOS
                    ' DEBITO selects the despesas side; the reference sector stays ORCAMENTOS as
                    ' in the receitas listing.
                    financeiro.DadosGerais.SetorFinaceiro = SetorFinanceiro.DEBITO

                    grdControlDespesas.DataSource = financeiro.CarregaContasPeloSetorReferencia(False)
                    grdViewDespesas.BestFitColumns()

                    financeiro = Nothing

                Catch ex As Exception
                    financeiro = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the product summary from cls_orcamento with the extra fields for the chosen view,
    ''' then groups the grid by those same fields. It runs on every option change, so each switch
    ''' fetches the data again rather than regrouping rows already loaded.
    ''' </summary>
    Sub CarregaResumoOrcamento()
        Try
            If IsNumeric(txtNumeroOrcamento.Text) Then
                Try
                    ' Each non-empty value begins with a comma and names the fields that the
                    ' second Select then groups by. For example, index 2 gives
                    ' ",sub_estoque,grupo,subgrupo" and group levels 0, 1 and 2.
                    Dim colunas_grupo As String = ""

                    ' Any index other than 0, 1 or 2 leaves the string empty and the visibility of
                    ' lciAgruparValor unchanged.
                    Select Case optOpcaoVisualizacao.SelectedIndex
                        Case 0
                            ' The value-grouping option is only offered when the view groups by at
                            ' least sub_estoque.
                            lciAgruparValor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                            colunas_grupo = ""
                        Case 1
                            colunas_grupo = ",sub_estoque"
                            lciAgruparValor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        Case 2
                            lciAgruparValor.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                            colunas_grupo = ",sub_estoque,grupo,subgrupo"
                    End Select


                    ' Grouping is cleared before rebinding, so group indexes from the earlier view
                    ' do not stay on columns that the new query may not fill.
                    grdViewProdutos.ClearGrouping()
                    orcamento = New cls_orcamento
                    orcamento.IdLojaCadastro = idloja
                    ' This load sets the number on orcamento.Transferencia, not on NumeroOrcamento
                    ' as ConsultaOrcamento does.
                    orcamento.Transferencia.NumeroOrcamento = txtNumeroOrcamento.Text
                    ' The returned rows are bound before grouping so the group columns hold the
                    ' data needed for grouping.
                    grdControlProdutos.DataSource = orcamento.CarregaTransferenciaResumoOrcamento(colunas_grupo)
                    orcamento = Nothing

                    ' Matches the Select above: index 1 groups by stock location only; index 2
                    ' adds grupo and subgrupo as nested levels beneath it.
                    Select Case optOpcaoVisualizacao.SelectedIndex
                        Case 0
                            grdViewProdutos.ClearGrouping()
                        Case 1
                            ' Setting GroupIndex groups the view by that column; lower numbers are
                            ' outer levels.
                            grdViewProdutos.Columns("sub_estoque").GroupIndex = 0

                        Case 2
                            grdViewProdutos.Columns("sub_estoque").GroupIndex = 0
                            grdViewProdutos.Columns("grupo").GroupIndex = 1
                            grdViewProdutos.Columns("subgrupo").GroupIndex = 2
                    End Select

                    ' Expanding every group keeps all product rows visible, and BestFitColumns
                    ' then fits columns to the grouped content.
                    grdViewProdutos.ExpandAllGroups()
                    grdViewProdutos.BestFitColumns()


                Catch ex As Exception
                    orcamento = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the loaded budget after a permission check and a Yes/No confirmation. It calls
    ''' FinalizaOuVoltaOrcamentoParaLancamento(False) and does not reload the screen, so the labels
    ''' and grids keep the data read before the call.
    ''' </summary>
    Sub CancelarOrcamento()
        Try

            ' Requires both a numeric box and a filled lblFantasia, so it does nothing until
            ' ConsultaOrcamento has loaded a budget.
            If IsNumeric(txtNumeroOrcamento.Text) And lblFantasia.Text <> "" Then

                Try

                    ' The permission is checked before the confirmation dialog, so a user without
                    ' the orcamento_cancelar_gestor right is never asked to confirm.
                    If Not VerificaPermissaoUsuario(PerfildoOperadorLogado, "orcamento_cancelar_gestor") Then
                        MsgBox("Nível de acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                        Exit Sub
                    End If

                    ' DefaultButton2 makes No the default, so pressing Enter on the dialog does
                    ' not cancel the budget.
                    If MsgBox("Você confirma o cancelamento deste orçamento?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then

                        orcamento = New cls_orcamento
                        orcamento.IdLojaCadastro = idloja
                        orcamento.NumeroOrcamento = txtNumeroOrcamento.Text
                        ' The False argument selects this direction of the method; the success
                        ' message below appears only if no exception escapes.
                        orcamento.FinalizaOuVoltaOrcamentoParaLancamento(False)
                        orcamento = Nothing
                        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                    End If

                Catch ex As Exception
                    orcamento = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the product grid as it is on screen, including its current grouping. The only guard
    ''' is RowCount &gt; 0, so it works without checking lblFantasia.
    ''' </summary>
    Sub ImprimirProdutos()
        Try
            If grdViewProdutos.RowCount > 0 Then
                ' The fourth argument is False here and True for the receitas and despesas prints;
                ' the trailing numeric arguments are the same in all three calls.
                FormataImpressaoRelatorio(grdControlProdutos, "Cliente: " & lblFantasia.Text, "Resumo Orçamento Nº: " & txtNumeroOrcamento.Text,
                                          False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints either the receitas grid or the despesas grid, chosen by receita; an empty selected
    ''' grid prints nothing and shows no message.
    ''' </summary>
    Sub ImprimirReceitaDespesa(receita As Boolean)
        Try
            ' Like cancel, printing requires a loaded budget as well as a numeric box.
            If IsNumeric(txtNumeroOrcamento.Text) And lblFantasia.Text <> "" Then
                If receita Then
                    If grdViewReceitas.RowCount > 0 Then
                        ' Titles combine the client label and the box number, so "Cliente: "
                        ' followed by the fantasy name heads the report.
                        FormataImpressaoRelatorio(grdControlReceitas, "Cliente: " & lblFantasia.Text, "Receitas Orçamento Nº: " & txtNumeroOrcamento.Text,
                                          True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
                    End If
                Else
                    If grdViewDespesas.RowCount > 0 Then
                        FormataImpressaoRelatorio(grdControlDespesas, "Cliente: " & lblFantasia.Text, "Despesas Orçamento Nº: " & txtNumeroOrcamento.Text,
                                          True, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the combined printout through cls_orcamento, using the current view option and three
    ''' checkboxes. The form is disabled while it runs, which also makes the form's KeyDown handler
    ''' ignore Esc and F3.
    ''' </summary>
    Sub ImprimeOrcamentoAgrupado()
        Try
            If IsNumeric(txtNumeroOrcamento.Text) And lblFantasia.Text <> "" Then
                Try
                    ' Disabling first prevents clicks and shortcuts from starting a second action
                    ' while the report is produced.
                    Me.Enabled = False
                    orcamento = New cls_orcamento
                    orcamento.IdLojaCadastro = idloja
                    orcamento.NumeroOrcamento = txtNumeroOrcamento.Text
                    ' Passes the raw SelectedIndex, so the 0, 1 and 2 views on screen map directly
                    ' to the printed grouping.
                    orcamento.ImprimeOrcamentoResumo(optOpcaoVisualizacao.SelectedIndex, chkAgruparValores.Checked, chkAgruparValorDepartamentoReceita.Checked, chkAgruparValoresDespesas.Checked)
                    orcamento = Nothing
                    Me.Enabled = True
                Catch ex As Exception
                    ' Re-enabling in the catch is required; without it a failed print would leave
                    ' the form unusable.
                    Me.Enabled = True
                    orcamento = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reapplies grouping to rows already bound, without fetching them again.
    ''' </summary>
    Sub SelecaoOpcaoAgrupamentoProduto()
        Try
            ' The grouping below runs even when this guard fails, so it only needs the columns
            ' from CriaEstruturaGrid.
            If IsNumeric(txtNumeroOrcamento.Text) And lblFantasia.Text <> "" Then
                Dim colunas_grupo As String = ""

                Select Case optOpcaoVisualizacao.SelectedIndex
                    Case 0
                        colunas_grupo = ""
                    Case 1
                        colunas_grupo = ",sub_estoque"
                    Case 2
                        colunas_grupo = ",sub_estoque"
                End Select

            End If

            ' Same group levels as in CarregaResumoOrcamento, applied directly to the current
            ' view.
            Select Case optOpcaoVisualizacao.SelectedIndex
                Case 0
                    grdViewProdutos.ClearGrouping()
                Case 1
                    grdViewProdutos.Columns("sub_estoque").GroupIndex = 0

                Case 2
                    grdViewProdutos.Columns("sub_estoque").GroupIndex = 0
                    grdViewProdutos.Columns("grupo").GroupIndex = 1
                    grdViewProdutos.Columns("subgrupo").GroupIndex = 2
            End Select

            ' Expands every level so no product row stays hidden after regrouping.
            grdViewProdutos.ExpandAllGroups()
            grdViewProdutos.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Closing the form is the only exit path, used by Esc and by the Voltar button.
    ''' </summary>
    Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' CriaEstruturaGrid must run before NovoForm, because NovoForm clears DataSource on grids
    ''' whose columns are built here.
    ''' </summary>
    Private Sub frm_orcamento_gestor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        NovoForm()
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: Esc closes the form and F3 resets it.
    ''' </summary>
    Private Sub frm_orcamento_gestor_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' While ImprimeOrcamentoAgrupado has the form disabled, shortcuts are ignored.
        If Not Me.Enabled Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
        If e.KeyCode = Keys.F3 Then
            NovoForm()
        End If
    End Sub

    ''' <summary>
    ''' The typed character is replaced by what SomenteNumeros returns for this event, which
    ''' controls what can enter the number box.
    ''' </summary>
    Private Sub txtNumeroOrcamento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumeroOrcamento.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    ''' <summary>
    ''' F2 opens the search dialog and Enter loads the typed number, so lookups can be done from the
    ''' keyboard.
    ''' </summary>
    Private Sub txtNumeroOrcamento_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumeroOrcamento.KeyDown
        If e.KeyCode = Keys.F2 Then
            AbreConsultaOrcamento()
        End If
        If e.KeyCode = Keys.Enter Then
            ConsultaOrcamento()
        End If
    End Sub

    ''' <summary>
    ''' Same load path as pressing Enter in the number box.
    ''' </summary>
    Private Sub btnProcuraOrcamento_Click(sender As Object, e As EventArgs) Handles btnProcuraOrcamento.Click
        ConsultaOrcamento()
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    Private Sub btnCancelarOrcamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCancelarOrcamento.ItemClick
        CancelarOrcamento()
    End Sub

    Private Sub btnImprimirProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirProdutos.ItemClick
        ImprimirProdutos()
    End Sub

    Private Sub btnImprimirReceitas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirReceitas.ItemClick
        ImprimirReceitaDespesa(True)
    End Sub

    Private Sub btnImprimirDespesas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirDespesas.ItemClick
        ImprimirReceitaDespesa(False)
    End Sub

    Private Sub btnImprimirOrcamentoDetalhado_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirOrcamentoDetalhado.ItemClick
        ImprimeOrcamentoAgrupado()
    End Sub

    ''' <summary>
    ''' Any change of view reloads the product summary from the data source through
    ''' CarregaResumoOrcamento, not through SelecaoOpcaoAgrupamentoProduto.
    ''' </summary>
    Private Sub optOpcaoVisualizacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles optOpcaoVisualizacao.SelectedIndexChanged
        CarregaResumoOrcamento()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub
End Class
