''' <summary>
''' Lets the user search one kind of record, chosen by the shared ConfiguracaoSistema.SetorProcura
''' settings, and pick a row whose key is copied into a field of the form that asked for it. On
''' load, SelecionaSetorProcura builds the grid columns and the option list for the configured
''' sector, and NovaConsulta then clears the result and the criteria. A search puts the option text
''' and the criteria into a cls_procura_geral instance and binds what ProcuraRegistro returns to the
''' grid. Confirming by F9, Enter, double-click or the confirm button hands the focused row to
''' CarregaDadosFormularioSolicitado, which picks the target field from FormularioProcura and then
''' closes the form. Both helper objects stay in fields only for the length of one call.
''' </summary>
Public Class frm_procura_geral_novo
    ''' <summary>
    ''' Created on demand by SelecionaSetorProcura and RealizaProcura and set back to Nothing at the
    ''' end of each, so no instance outlives one call and each search opens its progress bar on a
    ''' new object.
    ''' </summary>
    Dim utilitarios As cls_utilitarios
    ''' <summary>
    ''' Search object that receives the option, criteria, shop id and progress helper just before
    ''' ProcuraRegistro runs; RealizaProcura creates it when it is Nothing and discards it
    ''' afterwards on both the success path and the failure path.
    ''' </summary>
    Dim procura As cls_procura_geral
    ''' <summary>
    ''' Builds the grid layout and option list for the sector stored in
    ''' ConfiguracaoSistema.SetorProcura.SetorProcura, then applies the grid font setting and
    ''' readies the criteria box. Called from Load before NovaConsulta. The Catch hands any failure
    ''' to GravaErroGeral, including the exceptions that CriaEstruturaOperador and
    ''' CriaEstruturaProduto re-raise.
    ''' </summary>
    Public Sub SelecionaSetorProcura()
        Try
            ' A sector value not listed here matches no Case, so no columns are created and
            ' cmbOpcao keeps whatever items it already had; the font step below still runs in that
            ' case.
            Select Case ConfiguracaoSistema.SetorProcura.SetorProcura
                Case SetorProcura.CLIENTE
                    CriaEstruturaGridCliente()
                Case SetorProcura.FORNECEDOR
                    CriaEstruturaFornecedor()
                Case SetorProcura.PRODUTO
                    CriaEstruturaProduto()
                Case SetorProcura.OPERADOR
                    CriaEstruturaOperador()
                Case SetorProcura.REVENDA
                    CriaEstruturaRevenda()
                Case SetorProcura.NFE
                    CriaEstruturaNFe()
                Case SetorProcura.TRANSPORTADORA
                    CriaEstruturaTransportadora()
                ' The three budget sectors share one layout, so the same columns and options
                ' appear for each of them; this form does nothing else to tell them apart.
                Case SetorProcura.ORCAMENTOP1, SetorProcura.ORCAMENTOP2, SetorProcura.ORCAMENTORD
                    CriaEstruturaOrcamentos()
            End Select
            ' The field is normally Nothing here because every method releases it at the end, so a
            ' new instance is made for this call.
            If IsNothing(utilitarios) Then
                utilitarios = New cls_utilitarios
            End If
            ' The shared setting is assigned first, so it already reads PROCURA_GERAL when
            ' CarregaFonteGrid receives the result view on the next line.
            ConfiguracaoSistema.DadosGridFonte.SetorGrid = SetorGridFonte.PROCURA_GERAL
            utilitarios.CarregaFonteGrid(grdViewResultado)
            ' Releasing the helper keeps the field Nothing between calls, matching the
            ' create-when-absent check in RealizaProcura.
            utilitarios = Nothing
            ' Clearing and selecting the criteria box leaves the cursor ready for typing;
            ' NovaConsulta clears the box again right after Load.
            Me.txtCriterio.Text = ""
            Me.txtCriterio.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Runs one search. It checks the criteria, opens a progress bar, passes the option text, the
    ''' criteria and Idloja to cls_procura_geral, binds what ProcuraRegistro returns and sizes the
    ''' columns. Search failures are shown to the user in a message box. The outer Catch sees only
    ''' errors raised outside the inner block, such as in the validation branch or in the inner
    ''' handler itself.
    ''' </summary>
    Public Sub RealizaProcura()
        Try
            ' Only an exactly empty string is refused; criteria made only of spaces pass this
            ' check and reach the search object unchanged.
            If Me.txtCriterio.Text = "" Then
                MsgBox("Necessário informar o critério da pesquisa,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Me.txtCriterio.Focus()
                Exit Sub
            End If
            Try
                ' Both objects are created when absent; because every run releases them at the
                ' end, each search normally gets new instances.
                If IsNothing(procura) Then
                    procura = New cls_procura_geral
                End If
                If IsNothing(utilitarios) Then
                    utilitarios = New cls_utilitarios
                End If
                ' The bar is opened against this form before any search property is set. Both
                ' exits below must close it, which is why the success path and the Catch each call
                ' BarraProgressoFecha.
                utilitarios.BarraProgressoInicializa(Me)

                ' The option is sent as the combo's text rather than an index, so the strings
                ' added by the CriaEstrutura methods, such as Nome Fantasia or Descrição, are the
                ' values the search object receives.
                procura.OpcaoProcura = Me.cmbOpcao.Text
                procura.criterioProcura = Me.txtCriterio.Text
                ' Idloja comes from outside this form and is sent with every search, together with
                ' the criteria.
                procura.IdLojaCadastro = Idloja
                ' The search object receives the same cls_utilitarios instance whose bar was just
                ' opened, so both share one progress helper while ProcuraRegistro runs.
                procura.UtilitarioBarra = utilitarios
                ' Whatever ProcuraRegistro returns becomes the grid source. Its column names have
                ' to match the field names given to CriaColunaGridGeral and the names that
                ' CarregaDadosFormularioSolicitado reads, such as Código or numero_orcamento.
                Me.grdControlResultado.DataSource = procura.ProcuraRegistro
                ' Widths are refitted after binding because the layout methods fit them against an
                ' empty grid, and CriaEstruturaNFe does not fit them at all.
                Me.grdViewResultado.BestFitColumns()
                ' The bar is closed only after binding and sizing, so it stays up through both
                ' steps.
                utilitarios.BarraProgressoFecha()
                ' Both fields are cleared so the next search starts from new objects and this form
                ' does not keep the finished search object.
                utilitarios = Nothing
                procura = Nothing

                ' Focus moves to the grid only when rows came back, so Enter there confirms the
                ' focused row; with zero rows the cursor stays where it was.
                If Me.grdViewResultado.RowCount > 0 Then
                    Me.grdViewResultado.Focus()
                End If
            Catch ex As Exception
                ' Closes the bar and drops both objects before showing the message, so a failed
                ' search leaves the form in the same state as a successful one.
                utilitarios.BarraProgressoFecha()
                utilitarios = Nothing
                procura = Nothing
                ' Only the exception message is shown; errors on this path are not passed to
                ' GravaErroGeral.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try
        Catch ex As Exception
            ' Reached for errors outside the inner Try, for example in the empty-criteria branch
            ' or inside the inner Catch.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies a key value from the focused result row into a field of the form named by
    ''' ConfiguracaoSistema.SetorProcura.FormularioProcura, then closes this form through VoltaTela.
    ''' It does nothing when the grid is empty, when no data row is focused, or when the
    ''' FormularioProcura value has no Case; in the last case the form stays open.
    ''' </summary>
    Public Sub CarregaDadosFormularioSolicitado()
        'cliente,fornecedor,produto e operador
        Try
            ' Guards against an empty result, whether no search has run yet, NovaConsulta cleared
            ' the source, or the last search returned zero rows.
            If Me.grdViewResultado.RowCount > 0 Then
                ' The value comes from the focused row, not from the point that was clicked;
                ' GetFocusedDataRow gives Nothing when the focus is not on a data row, such as a
                ' group row.
                Dim tb_dados As DataRow = grdViewResultado.GetFocusedDataRow
                If Not IsNothing(tb_dados) Then
                    ' The target is chosen by FormularioProcura, separately from the SetorProcura
                    ' that built the grid. Each Case reads a column by name with DataRow.Item,
                    ' which raises an ArgumentException if the bound data lacks that column. That
                    ' error goes to GravaErroGeral and leaves this form open.
                    Select Case ConfiguracaoSistema.SetorProcura.FormularioProcura
                        ' The three budget targets read numero_orcamento, the key column of the
                        ' layout made by CriaEstruturaOrcamentos.
                        Case FormularioProcura.ORCAMENTO_GESTOR
                            frm_orcamento_gestor.txtNumeroOrcamento.Text = tb_dados.Item("numero_orcamento").ToString
                            VoltaTela()
                        Case FormularioProcura.ORCAMENTO_RECEITA_DESPESA
                            frm_orcamento_receita_despesa.txtNumeroOrcamento.Text = tb_dados.Item("numero_orcamento").ToString
                            VoltaTela()
                        Case FormularioProcura.ORCAMENTO_TRANSFERENCIA
                            frm_orcamento_transferencia.txtNumeroOrcamento.Text = tb_dados.Item("numero_orcamento").ToString
                            VoltaTela()

                        ' Despite the similar name, this target copies the product key Código into
                        ' the transfer form's product field rather than a budget number.
                        Case FormularioProcura.FORM_ORCAMENTO_TRANSFERENCIA
                            frm_orcamento_transferencia.txtCodigoProduto.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                        ' Reads id, the key column of the carrier layout made by
                        ' CriaEstruturaTransportadora.
                        Case FormularioProcura.NFE_TRANSPORTADORA
                            frm_nfe_emissao.txtCodigoTransportadora.Text = tb_dados.Item("id").ToString
                            VoltaTela()
                        Case FormularioProcura.PRODUTO_ECOMMERCE_ADICIONAIS
                            frm_produto_ecommerce_adicionais.txtCodigoProduto.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                        Case FormularioProcura.PRODUTO_ECOMMERCE
                            formGestorEcommerce.txtCodigo.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                        Case FormularioProcura.PRODUTO_SUBPRODUTO
                            frm_cadastro_produto_venda.txtCodigoProdutoEcommerce.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                        Case FormularioProcura.NFE_REFERENCIADO
                            ' The key is upper-cased before every NFE occurrence is removed. For
                            ' example, a stored value NFe123 becomes NFE123 and then 123. Any
                            ' other letters in the value stay upper-case.
                            frm_nfe_emissao.txtChaveReferenciado.Text = Replace(UCase(tb_dados.Item("chave_nfe").ToString), "NFE", "")
                            VoltaTela()
                        ' Puts Código into the NF-e form's criteria box rather than into a code
                        ' field.
                        Case FormularioProcura.NFE_DUPLICACAO
                            frm_nfe_emissao.txtCriterioProcura.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                        Case FormularioProcura.USUARIOS_REVENDA_CLIENTES
                            ' The reseller key goes to txtCodigoRevenda of the customer form,
                            ' while USUARIOS_CLIENTES below fills txtCodigoConsultor on the same
                            ' form.
                            frm_clientes.txtCodigoRevenda.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                        ' Reads lower-case codigo, the key column of the operator layout, whereas
                        ' the product, customer and reseller targets read Código.
                        Case FormularioProcura.USUARIOS_CLIENTES
                            frm_clientes.txtCodigoConsultor.Text = tb_dados.Item("codigo").ToString
                            VoltaTela()

                        ' Writes to the same form as PRODUTO_SUBPRODUTO but to a different field:
                        ' this Case fills txtCodigoProdutoMontado and the other fills
                        ' txtCodigoProdutoEcommerce.
                        Case FormularioProcura.PRODUTO_VENDA
                            frm_cadastro_produto_venda.txtCodigoProdutoMontado.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                        ' ORCAMENTO_PRODUTO and ORCAMENTO_CLIENTE both read Código but write to
                        ' different fields of the budget form, because the product and customer
                        ' layouts both name their key column Código.
                        Case FormularioProcura.ORCAMENTO_PRODUTO
                            frm_orcamento.txtCodigoProduto.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                        Case FormularioProcura.ORCAMENTO_CLIENTE
                            frm_orcamento.txtCodigoCliente.Text = tb_dados.Item("Código").ToString
                            VoltaTela()

                        Case FormularioProcura.CLIENTE
                            frm_gw_controle_sistema.txtCodigoCliente.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                        ' Copies Código into the NF-e destination field, so it expects a layout
                        ' whose key column is named Código, such as the supplier or customer
                        ' layout.
                        Case FormularioProcura.NFE_FORNECEDOR
                            frm_nfe_emissao.txtCodigoDestinatario.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                        Case FormularioProcura.NFE_PRODUTO
                            frm_nfe_emissao.txtCodigoProduto.Text = tb_dados.Item("Código").ToString
                            VoltaTela()
                    End Select
                End If
            End If
        Catch ex As Exception
            ' Errors in any Case, including a missing column, land here, and VoltaTela is skipped.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Every confirm Case calls this after writing its value, so the target field is filled before
    ''' this form closes; Esc and the back button close the form without copying anything.
    ''' </summary>
    Public Sub VoltaTela()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears the bound result and the criteria but keeps the columns and the chosen search option,
    ''' so F3 or the new-search button starts another query of the same sector.
    ''' </summary>
    Public Sub NovaConsulta()
        Try
            ' With the source set to Nothing the row count drops to zero, so
            ' CarregaDadosFormularioSolicitado does nothing until a new search runs.
            Me.grdControlResultado.DataSource = Nothing
            Me.txtCriterio.Text = ""
            Me.txtCriterio.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Layout for the three budget sectors. numero_orcamento is the key read back by the budget
    ''' targets in CarregaDadosFormularioSolicitado, followed by customer, seller and date columns
    ''' and six search options.
    ''' </summary>
    Public Sub CriaEstruturaOrcamentos()
        Try
            ' The key column is the only one here built with True in the third argument and with
            ' SummaryItemType.Count; every other column in this layout uses False and Sum.
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, True, "numero_orcamento", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Orçamento", DevExpress.Data.SummaryItemType.Count, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "codigo_cliente", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia / Nome", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "razao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão Social / SobreNome", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cnpj / Cpf", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "nome_vendedor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Consultor", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "previsao_entrega", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Previsão", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "data_base", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Venda", DevExpress.Data.SummaryItemType.Sum, False)
            ' Fits widths against the still-empty grid; RealizaProcura fits them again once data
            ' is bound.
            Me.grdViewResultado.BestFitColumns()
            ' Items are cleared first so a layout never adds its options on top of another
            ' sector's options.
            Me.cmbOpcao.Properties.Items.Clear()
            Me.cmbOpcao.Properties.Items.Add("Nome Fantasia")
            Me.cmbOpcao.Properties.Items.Add("Razão Social")
            Me.cmbOpcao.Properties.Items.Add("Cpf/Cnpj")
            Me.cmbOpcao.Properties.Items.Add("Nº Orçamento")
            Me.cmbOpcao.Properties.Items.Add("Consultor")
            Me.cmbOpcao.Properties.Items.Add("Data Previsão")
            ' The default is the first item added, so a search run without touching the combo
            ' sends Nome Fantasia.
            Me.cmbOpcao.Text = "Nome Fantasia"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Layout for carriers, keyed by id, the column that NFE_TRANSPORTADORA reads back, with tax
    ''' and address columns and three search options.
    ''' </summary>
    Public Sub CriaEstruturaTransportadora()
        Try
            ' The key id gets the caption Código and is the only column in this layout with the
            ' Count summary.
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Count, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia / Nome", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "razao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão Social / SobreNome", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cnpj / Cpf", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "ie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Ie", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "cep", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cep", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "endereco", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Endereço", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "numero", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "complemento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Complemento", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "bairro", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Bairro", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "cidade", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cidade", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "estado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estado", DevExpress.Data.SummaryItemType.Sum, False)
            Me.grdViewResultado.BestFitColumns()
            Me.cmbOpcao.Properties.Items.Clear()
            Me.cmbOpcao.Properties.Items.Add("Fantasia")
            Me.cmbOpcao.Properties.Items.Add("Razão Social")
            Me.cmbOpcao.Properties.Items.Add("Cnpj")
            ' The default option is Fantasia, the first item listed.
            Me.cmbOpcao.Text = "Fantasia"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Layout for NF-e records with number, series, date, CNPJ, supplier name, access key and
    ''' total; chave_nfe is the column that NFE_REFERENCIADO reads. Unlike the other layouts it does
    ''' not call BestFitColumns, so width fitting happens only in RealizaProcura after binding.
    ''' </summary>
    Public Sub CriaEstruturaNFe()
        Try
            ' This id column differs from the other key columns. Its ninth and tenth arguments are
            ' False, the tenth being the position where CriaEstruturaProduto passes its
            ' ColunasProduto flags, and its summary is Sum instead of Count.
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "id", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "nfe_numero", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº NFe", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "serie", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Série", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "datahora_operacao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cnpj", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "nome_fornecedor", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "chave_nfe", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Chave", DevExpress.Data.SummaryItemType.Sum, False)
            ' {0:c2} is the .NET currency format with two decimals, so under a pt-BR culture
            ' 1234.5 shows as R$ 1.234,50; the symbol and separators follow the culture the
            ' program runs under.
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "total_nfe", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Total", DevExpress.Data.SummaryItemType.Sum, False)
            ' The options list Razão Social first, and the default below matches it.
            Me.cmbOpcao.Properties.Items.Clear()
            Me.cmbOpcao.Properties.Items.Add("Razão Social")
            Me.cmbOpcao.Properties.Items.Add("Nº NFe")
            Me.cmbOpcao.Properties.Items.Add("Cnpj")
            Me.cmbOpcao.Properties.Items.Add("Data Emissão")
            Me.cmbOpcao.Text = "Razão Social"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Layout for resellers, keyed by Código, the column that USUARIOS_REVENDA_CLIENTES copies into
    ''' the customer form, with phone, tax and address columns and five search options.
    ''' </summary>
    Public Sub CriaEstruturaRevenda()
        Try
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Count, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Fantasia", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "razao", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Razão Social", DevExpress.Data.SummaryItemType.Sum, False)
            ' dddfixo and telefone are separate columns that both carry the caption Telefone.
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "dddfixo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Telefone", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "telefone", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Telefone", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cnpj", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "inscricao_estadual", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Ie", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "endereco", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Endereço", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "numero", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "complemento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Complemento", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "bairro", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Bairro", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "cidade", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cidade", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "estado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estado", DevExpress.Data.SummaryItemType.Sum, False)
            Me.cmbOpcao.Properties.Items.Clear()
            Me.cmbOpcao.Properties.Items.Add("Fantasia")
            Me.cmbOpcao.Properties.Items.Add("Razão Social")
            Me.cmbOpcao.Properties.Items.Add("Cnpj")
            Me.cmbOpcao.Properties.Items.Add("Ie")
            Me.cmbOpcao.Properties.Items.Add("Telefone")
            ' The default is Fantasia, the first of the five options.
            Me.cmbOpcao.Text = "Fantasia"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Layout for operators, keyed by lower-case codigo, the column that USUARIOS_CLIENTES reads
    ''' back, with name and address columns and three options. Its Catch re-raises instead of
    ''' calling GravaErroGeral.
    ''' </summary>
    Public Sub CriaEstruturaOperador()
        Try
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, True, "codigo", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Código", DevExpress.Data.SummaryItemType.Count, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "nome", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "sobrenome", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SobreNome", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "cep", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cep", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "endereco", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Endereço", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "numero", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "complemento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Complemento", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "bairro", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Bairro", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "cidade", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cidade", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "estado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Estado", DevExpress.Data.SummaryItemType.Sum, False)
            Me.cmbOpcao.Properties.Items.Clear()
            Me.cmbOpcao.Properties.Items.Add("Nome")
            Me.cmbOpcao.Properties.Items.Add("SobreNome")
            Me.cmbOpcao.Properties.Items.Add("Cpf")
            Me.cmbOpcao.Text = "Nome"
        Catch ex As Exception
            ' A new Exception is raised carrying only the message, so the original type and stack
            ' trace are not passed on; SelecionaSetorProcura catches it and passes it to
            ' GravaErroGeral.
            Throw New Exception(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Layout for products, keyed by Código, which most product targets in
    ''' CarregaDadosFormularioSolicitado read. The price, unit, factor and stock columns take their
    ''' tenth argument from the ConfiguracaoSistema.SetorProcura.ColunasProduto flags instead of a
    ''' fixed True.
    ''' </summary>
    Public Sub CriaEstruturaProduto()
        Try
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Count, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Descrição", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Grupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "SubGrupo", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Preço de Compra, Und Compra and Fator all follow ExibirPrecoCompra, so one flag
            ' switches the three together; both price columns use the {0:c2} currency format.
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Preço de Compra", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoCompra, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Und Compra", DevExpress.Utils.FormatType.None, False, True, "", False, ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoCompra, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Preço de Venda and Und Venda both follow ExibirPrecoVenda.
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Preço de Venda", DevExpress.Utils.FormatType.Numeric, False, True, "{0:c2}", False, ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoVenda, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Und Venda", DevExpress.Utils.FormatType.None, False, True, "", False, ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoVenda, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Fator", DevExpress.Utils.FormatType.Numeric, False, True, "", False, ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoCompra, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Estoque Atual is the only column that follows ExibirEstoque.
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Estoque Atual", DevExpress.Utils.FormatType.Numeric, False, True, "", False, ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirEstoque, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Me.cmbOpcao.Properties.Items.Clear()
            Me.cmbOpcao.Properties.Items.Add("Descrição")
            Me.cmbOpcao.Properties.Items.Add("Grupo")
            Me.cmbOpcao.Properties.Items.Add("SubGrupo")
            Me.cmbOpcao.Properties.Items.Add("Código")
            ' The default is Descrição, the first option added.
            Me.cmbOpcao.Text = "Descrição"
        Catch ex As Exception
            ' Same re-raise as in CriaEstruturaOperador: only the message is passed on, and the
            ' handler in SelecionaSetorProcura receives it.
            Throw New Exception(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Layout for suppliers, keyed by Código, with phone, tax and address columns. Its field names
    ''' are capitalised words such as Razão Social, unlike the lower-case names of the budget and
    ''' carrier layouts, so they have to match the result table for this sector.
    ''' </summary>
    Public Sub CriaEstruturaFornecedor()

        Try
            ' This key column uses Sum and False in the ninth argument, whereas the budget,
            ' carrier, reseller, operator and product key columns use Count and True.
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Razão Social", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Telefone", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Ie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Endereço", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Nº", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Complemento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Bairro", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Cidade", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Estado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The options include Razão, while the grid field is Razão Social; the option string
            ' is what RealizaProcura sends, not the field name.
            Me.cmbOpcao.Properties.Items.Clear()
            Me.cmbOpcao.Properties.Items.Add("Fantasia")
            Me.cmbOpcao.Properties.Items.Add("Razão")
            Me.cmbOpcao.Properties.Items.Add("Cnpj")
            Me.cmbOpcao.Properties.Items.Add("Ie")
            Me.cmbOpcao.Properties.Items.Add("Telefone")
            Me.cmbOpcao.Properties.Items.Add("Código")
            Me.cmbOpcao.Text = "Fantasia"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub
    ''' <summary>
    ''' Layout for customers. It matches the supplier layout except that the name field is Razão and
    ''' a Contato column is added; its Código is what the ORCAMENTO_CLIENTE and CLIENTE targets copy
    ''' out.
    ''' </summary>
    Public Sub CriaEstruturaGridCliente()
        Try
            ' The key column is built with Sum and False in the ninth argument, the same as in the
            ' supplier layout.
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Razão", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Telefone", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Contato", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Cnpj", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Ie", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Endereço", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Nº", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Complemento", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Bairro", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Cidade", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(Me.grdViewResultado, grdControlResultado, False, "Estado", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The same six options as the supplier layout, with Fantasia as the default.
            Me.cmbOpcao.Properties.Items.Clear()
            Me.cmbOpcao.Properties.Items.Add("Fantasia")
            Me.cmbOpcao.Properties.Items.Add("Razão")
            Me.cmbOpcao.Properties.Items.Add("Cnpj")
            Me.cmbOpcao.Properties.Items.Add("Ie")
            Me.cmbOpcao.Properties.Items.Add("Telefone")
            Me.cmbOpcao.Properties.Items.Add("Código")
            Me.cmbOpcao.Text = "Fantasia"
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Builds the layout before clearing, so NovaConsulta works on a grid that already has this
    ''' sector's columns and options.
    ''' </summary>
    Private Sub frm_procura_geral_novo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SelecionaSetorProcura()
        NovaConsulta()
    End Sub

    ''' <summary>
    ''' Shortcut map: F3 starts a new search, F5 searches, F9 confirms the focused row and Esc
    ''' closes the form. A key event carries one KeyCode, so at most one branch runs.
    ''' </summary>
    Private Sub frm_procura_geral_novo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Keys are ignored while the form is disabled.
        If Me.Enabled = False Then
            Exit Sub
        End If
        If e.KeyCode = Keys.F3 Then
            NovaConsulta()
        End If
        If e.KeyCode = Keys.F5 Then
            RealizaProcura()
        End If
        If e.KeyCode = Keys.F9 Then
            CarregaDadosFormularioSolicitado()
        End If
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If
    End Sub

    ''' <summary>
    ''' The search button runs the same RealizaProcura as F5, the menu item and Enter in the
    ''' criteria box.
    ''' </summary>
    Private Sub btnPesquisa_Click(sender As Object, e As EventArgs) Handles btnPesquisa.Click
        RealizaProcura()
    End Sub

    ''' <summary>
    ''' Enter in the option combo only moves to the criteria box; it does not start a search.
    ''' </summary>
    Private Sub cmbOpcao_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbOpcao.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtCriterio.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter here runs the search directly; the empty-criteria check inside RealizaProcura still
    ''' applies.
    ''' </summary>
    Private Sub txtCriterio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            RealizaProcura()
        End If
    End Sub

    ''' <summary>
    ''' A double-click confirms using the focused row; CarregaDadosFormularioSolicitado does not
    ''' check which part of the grid was clicked.
    ''' </summary>
    Private Sub grdControlResultado_DoubleClick(sender As Object, e As EventArgs) Handles grdControlResultado.DoubleClick
        CarregaDadosFormularioSolicitado()
    End Sub

    ''' <summary>
    ''' Enter on the grid confirms the focused row, the same as F9 and the confirm button.
    ''' </summary>
    Private Sub grdControlResultado_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlResultado.KeyDown
        If e.KeyCode = Keys.Enter Then
            CarregaDadosFormularioSolicitado()
        End If
    End Sub

    ''' <summary>
    ''' Menu counterpart of btnPesquisa, with the same validation and progress handling.
    ''' </summary>
    Private Sub btnPesquisaMenu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPesquisaMenu.ItemClick
        RealizaProcura()
    End Sub

    ''' <summary>
    ''' Confirm button; like every confirm path, it closes the form only when a FormularioProcura
    ''' Case matched.
    ''' </summary>
    Private Sub btnConfirma_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnConfirma.ItemClick
        CarregaDadosFormularioSolicitado()
    End Sub

    ''' <summary>
    ''' Closes without writing any value to the calling form.
    ''' </summary>
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Clears the result and the criteria but keeps the layout and the selected option.
    ''' </summary>
    Private Sub btnNova_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNova.ItemClick
        NovaConsulta()
    End Sub
End Class
