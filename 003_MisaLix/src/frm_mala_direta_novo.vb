' Builds a direct-mail screen that filters customers into a grid and also shows grids for groups,
' an image library, e-mail templates, campaign results and a send listing. NovoFormLoad is the
' entry sequence: it clears the inputs through NovoForm, fills the combos and default values, then
' loads groups, label templates, the image library and e-mail templates. RealizaFiltro checks the
' numeric filter fields and copies every filter value onto a new cls_cadastro_cliente's MalaDireta
' object. It then binds the returned result to the customers grid while the form is disabled
' behind a progress bar. The methods share the form-level clientes and utilitarios fields, which
' each one creates, uses and then sets back to Nothing. Errors are caught locally and shown in a
' critical message box titled "Gw" instead of being rethrown.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Partial Public Class frm_mala_direta_novo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Defines the columns of all six grids (clientes, grupos, biblioteca, modelos, resultado,
    ''' listagem) through CriaColunaGridGeral. In each grid the first call passes True as the third
    ''' argument and the later calls pass False, and each grid ends with BestFitColumns so widths
    ''' follow the captions and any data already bound. Everything runs inside one Try, so an
    ''' exception in any call stops all remaining columns and grids. Columns added before the
    ''' failure stay in place, and the error is only reported in a message box.
    ''' </summary>
    Sub CriaGrid()
        Try
            ' The key "id" column is captioned "Código" and uses a Count summary, while the other
            ' customer columns pass Sum.
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, True, "id", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, True, True, False, True, False, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways, "Código", DevExpress.Data.SummaryItemType.Count, True, True, 0)
            ' The "Gw" column exists only when the Gw control licence flag is set, so the position
            ' of every later customer column shifts by one depending on that flag.
            ' CarregaDadosPadroes uses the same flag to show or hide the matching filter checkbox.
            If ConfiguracaoSistema.DadosGw.LicencaControleGw = True Then
                CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "cliente_gw", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Gw", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            End If
            ' The "titulo" field is shown under the caption "Sexo" and "tipo_cliente" under
            ' "Pessoa", so the captions do not follow the field names.
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "titulo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Sexo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "tipo_cliente", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Pessoa", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "nome", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "sobrenome", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "SobreNome", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "cep", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cep", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "endereco", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Endereço", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "numero", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Numero", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "complemento", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Complemento", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "bairro", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Bairro", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "cidade", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cidade", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "uf", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Uf", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "dddfixo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Ddd", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "telefone", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Telefone", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "email", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Email", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "cpf", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cpf", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "data_aniversario", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Aniversário", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Order counts and the last order number use FormatType.Numeric, while the date-time
            ' fields below use FormatType.Custom.
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "qtd_pedidos", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Qtd Pedidos", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "numero_pedido", FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Ult.Pedido", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "datahora_ultimo_pedido", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data Ultimo Pedido", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewClientes, grdControlClientes, False, "observacao", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Observação", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Sizes the customer columns before any filter result is bound. RealizaFiltro calls
            ' BestFitColumns again once the data arrives.
            grdViewClientes.BestFitColumns()

            CriaColunaGridGeral(grdViewGrupos, grdControlGrupos, True, "nome_grupo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Grupo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            grdViewGrupos.BestFitColumns()

            CriaColunaGridGeral(grdViewBiblioteca, grdControlBiblioteca, True, "numero_imagem", FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Numero", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            ' Of the library columns, only "nome_imagem" carries a Count summary and a True ninth
            ' argument; the other library columns keep Sum and False there.
            CriaColunaGridGeral(grdViewBiblioteca, grdControlBiblioteca, False, "nome_imagem", FormatType.None, False, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome Imagem", DevExpress.Data.SummaryItemType.Count, False, True, 0)
            CriaColunaGridGeral(grdViewBiblioteca, grdControlBiblioteca, False, "caminho_imagem", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Caminho", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewBiblioteca, grdControlBiblioteca, False, "nome_fisico", FormatType.None, False, True, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome Fisico", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            grdViewBiblioteca.BestFitColumns()

            CriaColunaGridGeral(grdViewModelos, grdControlModelos, True, "id", FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "id", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewModelos, grdControlModelos, False, "nome_modelo", FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome Modelo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewModelos, grdControlModelos, False, "nome_fisico", FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nome Fisico", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewModelos, grdControlModelos, False, "numero_modelo", FormatType.None, False, True, "", False, False, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Numero", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            grdViewModelos.BestFitColumns()

            ' The campaign-results grid is keyed by the "numero_companha" field, shown as "Nº
            ' Campanha", with a Count summary.
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, True, "numero_companha", FormatType.Numeric, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Nº Campanha", DevExpress.Data.SummaryItemType.Count, False, True, 0)
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "assunto", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Assunto", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "modelo_email", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Modelo", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "nome_operador", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operador", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewResultado, grdControlResultado, False, "datahora", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            grdViewResultado.BestFitColumns()


            ' The listing grid starts with the customer's full name as its counted column,
            ' followed by e-mail, timestamp and the "retorno_provedor" value.
            CriaColunaGridGeral(grdViewListagem, grdControlListagem, True, "nome_completo", FormatType.None, False, True, "", True, True, True, False, "", True, 0, False, True, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Cliente", DevExpress.Data.SummaryItemType.Count, False, True, 0)
            CriaColunaGridGeral(grdViewListagem, grdControlListagem, False, "email", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Email", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewListagem, grdControlListagem, False, "datahora", FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            CriaColunaGridGeral(grdViewListagem, grdControlListagem, False, "retorno_provedor", FormatType.None, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Retorno Provedor", DevExpress.Data.SummaryItemType.Sum, False, True, 0)
            grdViewListagem.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so the instance and its field values survive for the
    ''' next time it is shown. Focus then moves to frm_principal.
    ''' </summary>
    Sub VoltaTela()
        Me.Hide()
        ConfiguracaoSistema.Utilitarios.FocaFormulario(frm_principal)
    End Sub
    ''' <summary>
    ''' Returns the filter inputs to their blank defaults and unbinds the customers grid, so no
    ''' earlier result stays on screen. It also reselects the filter/groups tab and the group
    ''' destination tab. NovoFormLoad calls it first.
    ''' </summary>
    Sub NovoForm()
        Try
            chkSomenteGw.Checked = False
            txtComecarPosicao.Text = ""
            txtQtdRemetente.Text = ""
            txtCep.Text = ""
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            cboEstado.Text = ""
            chkComEmail.Checked = False
            txtSemPedido.Text = ""
            txtObs.Text = ""
            txtDia.Text = ""
            txtMes.Text = ""
            txtNomeGrupo.Text = ""
            ' "Ambos" is the neutral sex option that CarregaDadosPadroes also adds and selects.
            ' NovoFormLoad runs this before that combo's items exist, so the value is set again
            ' there.
            cboSexo.Text = "Ambos"
            ' Setting DataSource to Nothing empties the grid but keeps the columns that CriaGrid
            ' defined.
            grdControlClientes.DataSource = Nothing
            txtCep.Focus()
            tabGeral.SelectedTabPage = abaFiltroGrupos
            tabGrupoDestino.SelectedTabPage = abaGrupo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the label-template combo with the "titulo" value of each row that
    ''' MalaDireta.CarregaModelosEtiquetas returns for the current store. The items are cleared
    ''' first, so calling it again does not duplicate entries, and an empty table leaves the combo
    ''' empty.
    ''' </summary>
    Sub CarregaModelosEtiqueta()
        Try
            Dim tabela As New DataTable
            clientes = New cls_cadastro_cliente
            ' CDbl throws if Idloja is not numeric text. The Catch then drops clientes and shows
            ' the message, leaving the combo as it was.
            clientes.MalaDireta.IdLojaCadastro = CDbl(Idloja)
            tabela = clientes.MalaDireta.CarregaModelosEtiquetas
            cboEtiquetas.Properties.Items.Clear()
            For i = 0 To tabela.Rows.Count - 1
                cboEtiquetas.Properties.Items.Add(tabela.Rows(i).Item("titulo"))
            Next
            ' The shared clientes field is released on both paths so no later method reuses this
            ' instance by accident.
            clientes = Nothing
        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Runs the full initialisation in a fixed order. The inputs are reset, combos and defaults
    ''' filled, groups, label templates, image library and e-mail templates loaded, and the search
    ''' fields hidden. A failure in any step skips every later step in this sequence, although each
    ''' called method also catches its own errors.
    ''' </summary>
    Sub NovoFormLoad()
        Try
            abaModeloEmail.PageVisible = True
            NovoForm()
            CarregaDadosPadroes()
            CarregaGruposCadastrados()
            CarregaModelosEtiqueta()
            OcultaBotoes("Filtro/Grupos")
            CarregaBibliotecaImagens()
            ' CarregaModelosEmailCadastrados is called once with True and once with False, which
            ' loads two separate template sets.
            CarregaModelosEmailCadastrados(True)
            CarregaModelosEmailCadastrados(False)
            OcultaCamposProcura()
            OpcaoEtiquetaCombo()
            ' The "sem cliente revenda" option is only ever made visible here, when the first
            ' licence client is a master reseller. Nothing in this method hides it for other
            ' licences.
            If licencaDll.Cliente.Item(0).DadosFiscais.RevendaMaster = True Then
                lciSemClienteRevenda.Visibility = LayoutVisibility.Always
            End If
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            ' Focuses the form first, then puts the cursor in the CEP box, which is the first
            ' filter field.
            txtCep.Select()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Offers three label alignments and defaults to "CENTRO". The items are cleared first so that
    ''' repeated loads keep exactly three entries.
    ''' </summary>
    Sub OpcaoEtiquetaCombo()
        Try
            cboAlinhamentoEtiqueta.Properties.Items.Clear()
            cboAlinhamentoEtiqueta.Properties.Items.Add("ESQUERDA")
            cboAlinhamentoEtiqueta.Properties.Items.Add("CENTRO")
            cboAlinhamentoEtiqueta.Properties.Items.Add("DIREITA")
            cboAlinhamentoEtiqueta.Text = "CENTRO"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Binds the groups grid straight to what CarregaGruposMalaDireta returns for the current
    ''' store, then resizes the columns. Unlike CarregaModelosEtiqueta, the store id is set on
    ''' clientes itself and not on its MalaDireta object.
    ''' </summary>
    Sub CarregaGruposCadastrados()
        Try
            clientes = New cls_cadastro_cliente
            clientes.idLojaCadastro = Idloja
            grdControlGrupos.DataSource = clientes.MalaDireta.CarregaGruposMalaDireta
            grdViewGrupos.BestFitColumns()
            clientes = Nothing
        Catch ex As Exception
            clientes = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Validates the filter fields, passes them to MalaDireta.RealizaFiltroMalaDireta and binds the
    ''' result to the customers grid. Each check applies only when the text is numeric, so blank or
    ''' non-numeric text skips its check and is passed on unchanged. The first failed check shows a
    ''' message, focuses the offending box and exits before the form is disabled.
    ''' </summary>
    Sub RealizaFiltro()
        Try
            ' A numeric CEP must have exactly 8 characters. For example, "1234567" is rejected and
            ' "01310100" passes.
            If IsNumeric(txtCep.Text) = True Then : If Len(txtCep.Text) <> 8 Then : MsgBox("Cep informado inválido!", MsgBoxStyle.Critical, "Gw") : txtCep.Focus() : Exit Sub : End If : End If
            ' The number of days without an order must be above zero, so "0" or "-5" is rejected.
            If IsNumeric(txtSemPedido.Text) = True Then : If CDbl(txtSemPedido.Text) <= 0 Then : MsgBox("Dias de sem pedido informado inválido!", MsgBoxStyle.Critical, "Gw") : txtSemPedido.Focus() : Exit Sub : End If : End If
            ' The day must be from 1 to 31 and the month from 1 to 12. Day and month are checked
            ' separately, so a day of 31 passes whatever the month.
            If IsNumeric(txtDia.Text) = True Then : If CDbl(txtDia.Text) <= 0 Or CDbl(txtDia.Text) > 31 Then : MsgBox("Dia no aniversário inválido!", MsgBoxStyle.Critical, "Gw") : txtDia.Focus() : Exit Sub : End If : End If
            If IsNumeric(txtMes.Text) = True Then : If CDbl(txtMes.Text) <= 0 Or CDbl(txtMes.Text) > 12 Then : MsgBox("´Més de aniversário inválido!", MsgBoxStyle.Critical, "Gw") : txtMes.Focus() : Exit Sub : End If : End If
            ' Disables the whole form while the query runs, so the operator cannot change filters
            ' or start a second search. Both the success and the error path turn it back on.
            Me.Enabled = False
            clientes = New cls_cadastro_cliente
            clientes.idLojaCadastro = Idloja
            utilitarios = New cls_utilitarios
            utilitarios.BarraProgressoInicializa(Me)
            utilitarios.BarraProgressoEditaValor(2, 1, "Realizando o filtro...")
            ' Every filter is copied as entered, including blank text and unchecked boxes. How
            ' blanks are handled is left to RealizaFiltroMalaDireta.
            clientes.MalaDireta.Cep = txtCep.Text
            clientes.MalaDireta.Endereco = txtEndereco.Text
            clientes.MalaDireta.Bairro = txtBairro.Text
            clientes.MalaDireta.Cidade = txtCidade.Text
            clientes.MalaDireta.Uf = cboEstado.Text
            clientes.MalaDireta.SomenteEmail = chkComEmail.Checked
            clientes.MalaDireta.Sexo = cboSexo.Text
            clientes.MalaDireta.SemPedir = txtSemPedido.Text
            clientes.MalaDireta.Observacao = txtObs.Text
            clientes.MalaDireta.Dia = txtDia.Text
            clientes.MalaDireta.Mes = txtMes.Text
            clientes.MalaDireta.SomenteGw = chkSomenteGw.Checked
            clientes.MalaDireta.SemClienteRevenda = chkSemClienteRevenda.Checked
            ' The grid shows the returned filter result directly. BestFitColumns then resizes the
            ' columns to fit the new data.
            grdControlClientes.DataSource = clientes.MalaDireta.RealizaFiltroMalaDireta
            grdViewClientes.BestFitColumns()
            utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            Me.Enabled = True
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
        Catch ex As Exception
            Me.Enabled = True
            ' The progress bar is closed only if utilitarios was created, because the exception
            ' may come from a step before it existed.
            If utilitarios IsNot Nothing Then utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
            clientes = Nothing
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the default state of the filter and search controls. The "somente Gw" checkbox is shown
    ''' only with the Gw control licence, the same condition CriaGrid uses for the "Gw" column.
    ''' </summary>
    Sub CarregaDadosPadroes()
        Try
            If ConfiguracaoSistema.DadosGw.LicencaControleGw = True Then
                lciSomenteGw.Visibility = LayoutVisibility.Always
            Else
                lciSomenteGw.Visibility = LayoutVisibility.Never
            End If
            utilitarios = New cls_utilitarios
            ' After the state list is loaded, a blank entry is appended and selected so that the
            ' Uf can be left empty. RealizaFiltro sends cboEstado.Text as it stands.
            utilitarios.CarregaEstadosCombo(cboEstado)
            cboEstado.Properties.Items.Add("")
            cboEstado.Text = ""
            utilitarios = Nothing
            ' The sex options are rebuilt from scratch, and "Ambos" is selected as the default
            ' that NovoForm also restores.
            cboSexo.Properties.Items.Clear()
            cboSexo.Properties.Items.Add("Ambos")
            cboSexo.Properties.Items.Add("Homem")
            cboSexo.Properties.Items.Add("Mulher")
            cboSexo.Text = "Ambos"
            ' Date.Now.Date drops the time of day, so both ends of the search period start at
            ' today's midnight.
            dtpInicial.EditValue = Date.Now.Date
            dtpFinal.EditValue = Date.Now.Date
            ' Offers seven search criteria for the results screens, and "Período" is preselected
            ' so the initial search uses the date range above.
            cboOpcaoProcura.Properties.Items.Clear()
            cboOpcaoProcura.Properties.Items.Add("Período")
            cboOpcaoProcura.Properties.Items.Add("Nome")
            cboOpcaoProcura.Properties.Items.Add("Email")
            cboOpcaoProcura.Properties.Items.Add("Modelo")
            cboOpcaoProcura.Properties.Items.Add("Assunto")
            cboOpcaoProcura.Properties.Items.Add("Nº Campanha")
            cboOpcaoProcura.Properties.Items.Add("Nome Operador")
            cboOpcaoProcura.Text = "Período"
        Catch ex As Exception
            ' Only utilitarios is released here; the combos keep whatever was filled before the
            ' failure.
            utilitarios = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

End Class
