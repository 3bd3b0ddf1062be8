' Handles a purchase-quotation entry form. The constructor builds the grid layouts and makes sure
' the quotation e-mail form exists. NovoForm resets every label and grid, then reloads pending
' quotations, requests and favourites, so it runs before each new entry.
' CarregaCotacaoPendenteProduto reads the focused row of the pending-quotation grid and fills the
' product grid through the shared cotacao object. AbreSetorEstoque sets FormSetorEstoque before
' opening the sector picker as a modal dialog.
Imports MisaLix.mdl_formularios

Partial Public Class frm_compras_cotacao_novo
    Inherits DevExpress.XtraEditors.XtraForm

    'Cria objetos da classe

    Private produtoFracionado As Boolean = False

    ''' <summary>
    ''' Per-supplier running values, all starting at zero.
    ''' </summary>
    Dim subTotalForncedor As Double = 0.0#
    Dim acrescimoFornecedor As Double = 0.0#
    Dim descontoFornecedor As Double = 0.0#
    Dim valorTotalFornecedor As Double = 0.0#
    Dim faturamentoMinimoFornecedor As Double = 0.0#
    Dim diferencaFornecedor As Double = 0.0#
    Dim qtdProdutoFornecedor As Double = 0.0#
    ''' <summary>
    ''' Detail views are created with the form, one for each sub-grid.
    ''' </summary>
    Dim grdViewSubGrid As New DevExpress.XtraGrid.Views.Grid.GridView
    Dim grdViewSubGridSeparacao As New DevExpress.XtraGrid.Views.Grid.GridView
    Dim grdViewSubGridPedidos As New DevExpress.XtraGrid.Views.Grid.GridView
    Dim grdViewSubGridSolicitacoes As New DevExpress.XtraGrid.Views.Grid.GridView
    Dim grdViewSubGridProdutosPesquisa As New DevExpress.XtraGrid.Views.Grid.GridView

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CriaEstruturaGridProdutosCotacao()
        CriaEstruturaGridGeral()
        CriaEstruturaGridFornecedoresSeparacao()

        ' Runs after the grid layouts are built, so grid setup does not depend on the e-mail form.
        IniciarForms()

    End Sub

    Public Sub IniciarForms()

        Try

            ' The e-mail form is created only once and reused on later calls.
            If IsNothing(form_email_cotacao) Then
                form_email_cotacao = New frm_compras_cotacao_email
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Gw", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub NovoForm()
        Try

            lblNumeroCotacao.Text = ""
            txtSetorEstoque.Text = ""
            txtCodigoProduto.Text = ""
            lblDescricaoProduto.Text = ""
            lblUndCompra.Text = ""
            lblFatorProduto.Text = ""
            lblEstoque.Text = ""
            txtQtdProduto.Text = ""
            grdControlCotacaoPendente.DataSource = Nothing
            grdControlProdutos.DataSource = Nothing
            grdControlFornecedoresCotacao.DataSource = Nothing
            grdControlFornecedoresSeparacao.DataSource = Nothing
            grdControlProdutosSeparacao.DataSource = Nothing
            grdControlSolicitacoes.DataSource = Nothing
            grdControlSolicitacoesProduto.DataSource = Nothing
            grdControlFavoritoFornecedor.DataSource = Nothing
            grdControlFavoritoProduto.DataSource = Nothing
            grdControlFavoritoTitulo.DataSource = Nothing
            grdControlResumoEmpresas.DataSource = Nothing
            grdControlCotacaoPendenteProdutos.DataSource = Nothing

            ' Clearing before adding keeps repeated NovoForm calls from duplicating the two
            ' choices.
            cboSetorLancamento.Properties.Items.Clear()
            cboSetorLancamento.Properties.Items.Add("PRODUTOS")
            cboSetorLancamento.Properties.Items.Add("FORNECEDORES")

            cboSetorLancamento.Text = "PRODUTOS"
            ' Rebuilt here because the constructor's layout may have been changed by an earlier
            ' entry.
            CriaEstruturaGridProdutosCotacao()
            NovoLancamento()
            CarregaCotacoesPendente()
            CarregaSolicitacoesPendentes()
            CarregaSolicitacoesProduto()
            CarregaFavoritoTitulo()
            CarregaFavoritoProduto()
            CarregaFavoritoFornecedor()
            ' Must follow CarregaCotacoesPendente, since it reads the focused row of the grid that
            ' call fills.
            CarregaCotacaoPendenteProduto()

            tabGrupoOpcao.SelectedTabPage = tabCotacaoLancamento
            ' Set after the other calls, so the default sector replaces the blank value from the
            ' reset.
            txtSetorEstoque.Text = "ESTOQUE CENTRAL"
            txtCodigoProduto.Text = ""
            txtCodigoProduto.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try


    End Sub

    Public Sub CarregaCotacaoPendenteProduto()

        Try

            ' Cleared first, so the grid stays empty whenever a guard below exits early.
            grdControlCotacaoPendenteProdutos.DataSource = Nothing

            If grdViewCotacaoPendente.RowCount <= 0 Then Exit Sub

            Dim drv As System.Data.DataRow

            drv = grdViewCotacaoPendente.GetFocusedDataRow
            If IsNothing(drv) Then Exit Sub


            cotacao = New cls_compras_cotacao
            cotacao.IdLojaCadastro = CDbl(idloja)
            ' If the "Nº Cotação" value is not numeric, CDbl throws and the Catch block handles
            ' it.
            cotacao.NumeroCotacao = CDbl(drv.Item("Nº Cotação").ToString)
            grdControlCotacaoPendenteProdutos.DataSource = cotacao.CarregaProdutosCotacaoPendente
            grdViewCotacaoPendenteProdutos.BestFitColumns()

            ' Reset after use, so the shared object is not left holding this quotation.
            cotacao = Nothing


        Catch ex As Exception

            ' Also reset on failure, so a half-set object is never kept.
            cotacao = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

        End Try


    End Sub

    Public Sub VoltaTela()

        MyBase.Hide()

        ConfiguracaoSistema.Utilitarios.FocaFormulario(frm_principal)


    End Sub

    Public Sub AbreSetorEstoque()

        Try

            If IsNothing(form_estoque_setor_estoque_listagem) Then
                form_estoque_setor_estoque_listagem = New frm_seleciona_setor_estoque_novo
            End If

            ' Set before ShowDialog, so the value is in place for the whole time the modal picker
            ' runs.
            FormSetorEstoque = "ESTOQUE COMPRAS COTACAO"
            form_estoque_setor_estoque_listagem.ShowDialog()

            ' ShowDialog blocks until the picker closes, so focus returns here only after a
            ' choice.
            ConfiguracaoSistema.Utilitarios.FocaFormulario(Me)
            txtSetorEstoque.Focus()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try

    End Sub

End Class
