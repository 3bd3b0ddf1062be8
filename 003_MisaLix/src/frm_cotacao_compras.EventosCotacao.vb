' Event handlers for the purchase quotation form: they turn keys, clicks and grid edits into calls
' to the form's loading, saving and deleting routines, and then reload the affected grids. Saves
' go through the shared CotacaoCompra object, whose fields are filled just before each save method
' is called. Grid edits are routed by column name: a changed price cell is saved with a
' recalculated total and the supplier grid is refreshed. Whether the product or the supplier
' fields are active depends on cboFornecedorProduto, where index 0 means stock products and index
' 1 means suppliers.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.PowerPacks
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Newtonsoft.Json
Imports System.Net.Mail
Imports DevExpress.XtraEditors.Repository

Partial Public Class frm_cotacao_compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "METODOS DE GRAVAÇÃO DE DADOS"

    ''' <summary>
    ''' Records the chosen winning supplier for one quotation item by loading the item id, supplier
    ''' code and trade name into CotacaoCompra and calling its save method.
    ''' </summary>
    Private Sub AlteraVencedorCotacao(vId As Double, vFantasiaVencedor As String, vCodigoVencedor As Double)
        Try
            ' The inner handler shows a save failure in a message box and leaves, so the outer
            ' handler, which logs through MdErroGeral, only sees errors raised outside that inner
            ' block.
            Try
                '===========================================================================================================
                '= ALTERA O FORNECEDOR VENCEDOR DO PRODUTO. =
                '===========================================================================================================
                CotacaoCompra.id = vId
                CotacaoCompra.codigo_vencedor = vCodigoVencedor
                CotacaoCompra.fantasia_vencedor = vFantasiaVencedor
                CotacaoCompra.AlteraVencedorCotacao()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves a supplier's delivery forecast for the quotation. The store id comes from the licence
    ''' module, and the quotation number is read from txtNumeroCotacao, not from the parameters.
    ''' </summary>
    Private Sub AlteraDataPrevisao(vCodigoCliente As Double, vCodigoFornecedor As Double, vPrevisao As String)
        Try
            Try
                CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                CotacaoCompra.numero_cotacao = txtNumeroCotacao.Text
                CotacaoCompra.fornecedores.codigo_fornecedor = vCodigoFornecedor
                CotacaoCompra.fornecedores.previsao = vPrevisao
                CotacaoCompra.AlteraDataPrevisao()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Form-level shortcuts. F3 starts a new quotation, F8 deletes the pending quotation, Escape
    ''' goes back, and the mail key builds and sends e-mail. F5 depends on the tab: on tab index 3
    ''' it finalizes the quotation, and on tab index 5 it generates the order.
    ''' </summary>
    Private Sub frm_cotacao_compras_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Pending events are processed first. Then any key that arrives while the form is
            ' disabled, for example during the progress-bar reload in the product F2 search, is
            ' ignored.
            Application.DoEvents()
            If Not Me.Enabled Then Exit Sub

            If e.KeyCode = Keys.F3 Then Novo(False)
            If e.KeyCode = Keys.F8 Then ExcluirCotacaoPendente()
            If tabControlCotacao.SelectedTabPageIndex = 3 Then
                If e.KeyCode = Keys.F5 Then FinalizaCotacao()
            End If
            If tabControlCotacao.SelectedTabPageIndex = 5 Then
                If e.KeyCode = Keys.F5 Then GeraPedido()
            End If

            If e.KeyCode = Keys.Escape Then Voltar()

            If e.KeyCode = Keys.LaunchMail Then
                GerarEnviarEmail()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Startup order matters. The grid structure and cleared fields must exist before data is
    ''' loaded, and the shared quotation number is reset to 0 so that no earlier quotation carries
    ''' over.
    ''' </summary>
    Private Sub frm_cotacao_compras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            rpGroupImportarArquivos.Visible = False
            grupoVerificaCotacao.Visible = True

            ' The product history is loaded on the background worker, so the rest of the startup
            ' does not wait for it.
            bgwHistoricoProduto.RunWorkerAsync()

            CriaEstruturaGrid()
            MdlFuncoesGerais.gFrmCotacaoCompraNumeroCotacao = 0
            LimpaCampos()
            CarregaSetorEstoque()

            CarregaInformacoesGrdCotacoesPendentes()
            CarregaInformacoesGrdSolicitacoesPendentes()

            ' The solicitations grid is selected before its products are loaded. The pending
            ' quotations grid is then handled the same way, so that one ends up selected on its
            ' own tab.
            grdControlSolicitacoesPendentes.Select()
            CarregaInformacoesProdutosSolicitacaoPendente()

            MdlFuncoesGerais.CarregaInformacoesEmail()

            tabControlCotacao.SelectedTabPage = aba_CotacoesPendentes
            grdControlCotacoesPendentes.Select()
            CarregaInformacoesGrdProdutosCotacaoPendente()

            ' The ribbon group for finalizing a standalone order is enabled only when the
            ' logged-in operator's profile has the "compras_pedido_avulso" permission.
            If VerificaPermissaoUsuario(MdlFuncoesGerais.PerfildoOperadorLogado, "compras_pedido_avulso") Then
                rpGroupFinalizaPedidoAvulso.Enabled = True
            Else
                rpGroupFinalizaPedidoAvulso.Enabled = False
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub btnNovaCotacao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovaCotacao.ItemClick
        Novo(False)
    End Sub
    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

#Region "COTACOES PENDENTES"
    ''' <summary>
    ''' A single click only refreshes the product list of the focused pending quotation. A
    ''' double-click or Enter opens that quotation in the form.
    ''' </summary>
    Private Sub grdControlCotacoesPendentes_Click(sender As Object, e As EventArgs) Handles grdControlCotacoesPendentes.Click
        CarregaInformacoesGrdProdutosCotacaoPendente()
    End Sub
    Private Sub grdControlCotacoesPendentes_DoubleClick(sender As Object, e As EventArgs) Handles grdControlCotacoesPendentes.DoubleClick
        CarregaInformacoesFormCotacao()
    End Sub
    Private Sub grdControlCotacoesPendentes_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlCotacoesPendentes.KeyDown
        If e.KeyCode = Keys.Enter Then CarregaInformacoesFormCotacao()
    End Sub
    ''' <summary>
    ''' These actions run on key release, after the grid has already moved its focused row, so the
    ''' product list matches the newly focused quotation.
    ''' </summary>
    Private Sub grdControlCotacoesPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlCotacoesPendentes.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then CarregaInformacoesGrdProdutosCotacaoPendente()
            If e.KeyCode = Keys.Delete Then ExcluirCotacaoPendente()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "CAMPOS DIGITAÇÃO PRODUTOS DO FORNECEDOR"

    ''' <summary>
    ''' F2 sets the FormSetorEstoque marker, opens the stock sector picker as a modal dialog, and
    ''' then returns focus to the sector box.
    ''' </summary>
    Private Sub txtDescricaoEstoque_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoEstoque.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                MdlFuncoesGerais.FormSetorEstoque = "ESTOQUE COMPRAS COTACAO"
                frm_seleciona_setor_estoque.ShowDialog()
                txtDescricaoEstoque.Focus()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub 'CHAMA CONSULTA GERAL DE setor DE estoques
    ''' <summary>
    ''' Switches the entry row between supplier mode (index 1) and stock product mode (any other
    ''' index). Clearing the code also fires EditValueChanged, which clears the product fields
    ''' because an empty text is not numeric.
    ''' </summary>
    Private Sub cboFornecedorProduto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFornecedorProduto.SelectedIndexChanged
        Try
            If cboFornecedorProduto.SelectedIndex = 1 Then
                '' ''-------solicitação de cotação. controle que os campos não sejam utilizados--------------------
                txtCodigoProdutoFornecedor.Text = ""
                txtDescricaoProdutoFornecedor.Width = 479
                lblTipoQtd.Visible = False
                txtTipoQtd.Visible = False
                lblFator.Visible = False
                txtFator.Visible = False
                lblQtdEstoqueAtual.Visible = False
                txtQuantidadeEstoqueAtual.Visible = False
                lblQuantidade.Visible = False
                txtQuantidade.Visible = False

                ' In supplier mode, Enter stays in the code box, so the KeyDown handler can save
                ' the supplier instead of moving on to the hidden fields.
                txtCodigoProdutoFornecedor.EnterMoveNextControl = False
            Else '' ''-------produtos do estoque. libera os campos para utilização--------------------
                txtCodigoProdutoFornecedor.Text = ""
                txtDescricaoProdutoFornecedor.Width = 241
                lblTipoQtd.Visible = True
                txtTipoQtd.Visible = True
                lblFator.Visible = True
                txtFator.Visible = True
                lblQtdEstoqueAtual.Visible = True
                txtQuantidadeEstoqueAtual.Visible = True
                lblQuantidade.Visible = True
                txtQuantidade.Visible = True

                txtCodigoProdutoFornecedor.EnterMoveNextControl = True
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub txtCodigoProdutoFornecedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProdutoFornecedor.KeyPress
        Try
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enter always runs the stock position lookup first; in supplier mode it then also saves the
    ''' supplier. F2 opens the product search or the supplier search, depending on the mode.
    ''' </summary>
    Private Sub txtCodigoProdutoFornecedor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProdutoFornecedor.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then ConsultaPosicaoEstoque()
            If cboFornecedorProduto.SelectedIndex = 0 Then
                If e.KeyCode = Keys.F2 Then
                    ' A product search needs a numeric stock sector code. Without one the search
                    ' is cancelled and focus is sent to the sector field.
                    If Not IsNumeric(txtCodigoSetorEstoque.Text) Then
                        MsgBox("favor informar o setor de estoque. operação cancelada.", MsgBoxStyle.Critical, "gw")
                        txtDescricaoEstoque.Focus()
                        Exit Sub
                    End If

                    FormConsultaPadrao = "PRODUTO COTACAO COMPRAS"
                    frm_consulta_padrao.ShowDialog()

                    ' The utility object is created only on first use. The form stays disabled
                    ' while the product grid reloads behind the progress bar, and it is enabled
                    ' again before the bar closes.
                    If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios

                    Me.Enabled = False
                    Utilitario.BarraProgressoInicializa(Me)
                    Utilitario.BarraProgressoEditaValor(2, 1, "Carregando dados aguarde...")
                    CarregaInformacoesGrdProdutosCotacao(False, False)
                    Me.Enabled = True
                    Utilitario.BarraProgressoFecha()

                    txtCodigoProdutoFornecedor.Focus()
                End If
            End If

            If cboFornecedorProduto.SelectedIndex = 1 Then
                If e.KeyCode = Keys.F2 Then
                    FormConsultaPadrao = "FORNECEDOR COTACAO COMPRAS"
                    frm_consulta_padrao.ShowDialog()
                    txtCodigoProdutoFornecedor.Focus()
                End If

                If e.KeyCode = Keys.Enter Then GravarFornecedor()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each numeric change looks up the product or the supplier by the current mode. Any
    ''' non-numeric text, including empty, clears the product fields.
    ''' </summary>
    Private Sub txtCodigoProdutoFornecedor_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProdutoFornecedor.EditValueChanged
        Try
            If IsNumeric(txtCodigoProdutoFornecedor.Text) Then
                If cboFornecedorProduto.SelectedIndex = 0 Then
                    PesquisaProduto()
                End If

                If cboFornecedorProduto.SelectedIndex = 1 Then
                    PesquisaFornecedor()
                End If
            Else
                limpaCamposProduto()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub btnAdicionarProdutoFornecedorCotacao_Click(sender As Object, e As EventArgs) Handles btnAdicionarProdutoFornecedorCotacao.Click
        GravaProdutoFornecedor()
    End Sub
#End Region

#Region "QUANTIDADES"
    ''' <summary>
    ''' The fractional flag is refreshed only when the quantity box gains focus. A unit type changed
    ''' while focus stays in the box leaves the flag stale until the next focus.
    ''' </summary>
    Private Sub txtQuantidade_GotFocus(sender As Object, e As EventArgs) Handles txtQuantidade.GotFocus
        Try

            If Not ProdutoEFracionado(txtTipoQtd.Text) Then
                ProdutoFracionado = False
            Else
                ProdutoFracionado = True
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub 'VERIFICA SE PRODUTO EH FRACIONADO
    Private Sub txtQuantidade_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuantidade.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                GravaProdutoFornecedor()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub 'PRESSIONOU ENTER CHAMA PROCEDURE PARA ADD PRODUTO AO GRID
    ''' <summary>
    ''' Non-fractional units accept digits only. Fractional units use the monetary-style filter,
    ''' which is checked against the text already typed.
    ''' </summary>
    Private Sub txtQuantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantidade.KeyPress
        Try
            If Not ProdutoFracionado Then
                e.KeyChar = SomenteNumeros(e)
            Else
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQuantidade.Text)
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "PRODUTOS DA COTACAO"
    ''' <summary>
    ''' Clicking or moving through products redraws the supplier chart and the analytical product
    ''' grid for the focused product.
    ''' </summary>
    Private Sub grdControlProdutosCotacao_Click(sender As Object, e As EventArgs) Handles grdControlProdutosCotacao.Click
        CarregaInformacoesGraficoFornecedor(False)
        CarregaInformacoesGrdProdutosCotacaoAnalitica(True)
    End Sub
    Private Sub grdControlProdutosCotacao_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutosCotacao.KeyUp
        Try
            ' Delete removes the focused product from the quotation before any navigation refresh
            ' is considered.
            If e.KeyCode = Keys.Delete Then ExcluirProduto()
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                CarregaInformacoesGraficoFornecedor(False)
                CarregaInformacoesGrdProdutosCotacaoAnalitica(True)
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "FORNECEDORES COTACAO"
    Private Sub grdControlCotacaoFornecedores_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlCotacaoFornecedores.KeyUp
        Try

            ' Delete removes the focused supplier from the quotation.
            If e.KeyCode = Keys.Delete Then ExcluirFornecedores()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "GRID VIEW FORNECEDORES"
    ''' <summary>
    ''' Edits are routed by column name, and each named branch exits after its own save and refresh.
    ''' Any other column is treated as a supplier price column.
    ''' </summary>
    Private Sub grdViewProdutosCotacao_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdViewProdutosCotacao.CellValueChanged
        Try
            If grdViewProdutosCotacao.RowCount < 0 Then Exit Sub

            Dim dr As DataRow
            dr = grdViewProdutosCotacao.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub

            ' The new purchase quantity is saved first, then the supplier grid is reloaded so its
            ' totals reflect it.
            If e.Column.FieldName = "Qtd. Compra" Then
                AlteraQtdCompraProduto(dr("Id").ToString, dr("Qtd. Compra").ToString)
                CarregaInformacoesGrdCotacaoFornecedor(False, False)
                Exit Sub
            End If

            If e.Column.FieldName = "Vencedor" Then
                ' The item id is turned from text into a Double. A non-numeric id throws, and the
                ' outer handler logs it.
                Dim id As Double = dr("Id").ToString
                Dim vFantasia As String = e.Value
                CarregaDadosFornecedorPelaFantasia(id, vFantasia, False, False)
                CarregaInformacoesGrdCotacaoFornecedor(False, False)
                ' The flag is read after the two loads above have run. The winner is saved only
                ' when it is False. The code comes from the winner's price column.
                If Not vUltimaAnaliseRodadaFornecedor Then AlteraVencedorCotacao(id, vFantasia, CodigoFornecedorVencedor(vFantasia))
                Exit Sub
            End If

            ' Unlike the per-item winner, the overall winner is loaded using the quotation number
            ' rather than an item id, and the third argument is True.
            If e.Column.FieldName = "VencedorMontante" Then
                CarregaDadosFornecedorPelaFantasia(txtNumeroCotacao.Text, e.Value, True, False)
                CarregaInformacoesGrdCotacaoFornecedor(False, False)
                Exit Sub
            End If

            ' Observation edits are saved per product code. A save failure is shown to the user
            ' and not logged.
            If e.Column.FieldName = "Obs." Then
                Try
                    CotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                    CotacaoCompra.numero_cotacao = txtNumeroCotacao.Text
                    CotacaoCompra.fornecedores.codigo_produto = dr("Código").ToString
                    CotacaoCompra.fornecedores.obs_produto = e.Value
                    CotacaoCompra.AlteraObservacaoProdutoCotacao()

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                    Exit Sub
                End Try
                Exit Sub
            End If
            ' VERIFICA NECESSIDADE DE ALTERAR VALOR
            Dim valor_total As Double
            ' The total is the purchase quantity times the typed price; for example, quantity 10
            ' at price 2.5 gives 25. An empty or non-numeric cell makes CDbl throw, and the outer
            ' handler logs it.
            valor_total = CDbl(dr("Qtd. Compra").ToString) * CDbl(e.Value)

            ' The column Tag tells AlteraValorFornecedor which supplier the edited price belongs
            ' to.
            AlteraValorFornecedor(txtNumeroCotacao.Text, dr("Código").ToString, e.Column.Tag, e.Value, valor_total)
            CarregaInformacoesGrdCotacaoFornecedor(False, False)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Saves e-mail, payment terms or delivery forecast for the focused supplier row, depending on
    ''' which column changed.
    ''' </summary>
    Private Sub grdViewCotacaoFornecedores_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdViewCotacaoFornecedores.CellValueChanged
        Try
            If grdViewProdutosCotacao.RowCount < 0 Then Exit Sub

            Dim dr As DataRow
            dr = grdViewCotacaoFornecedores.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub

            If e.Column.FieldName = "Email" Then
                ' An empty e-mail is never saved, so clearing the cell leaves the stored address
                ' unchanged.
                If dr("Email").ToString <> "" Then AlteraEmailFornecedor(dr("Código").ToString, dr("Email").ToString)
            End If

            If e.Column.FieldName = "Forma Pagamento" Then AlteraDiasPagamento(txtNumeroCotacao.Text, dr("Código").ToString, dr("Forma Pagamento").ToString)
            ' The forecast cell is parsed with CDate and reformatted as a short date string before
            ' saving. A value that cannot be read as a date throws, and the outer handler logs it.
            If e.Column.FieldName = "Previsão de Entrega" Then AlteraDataPrevisao(txtNumeroCotacao.Text, dr("Código").ToString, FormatDateTime(CDate(dr("Previsão de Entrega").ToString), DateFormat.ShortDate))
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "SOLICITACAO_PENDENTE"
    ''' <summary>
    ''' Clicking or moving through pending solicitations reloads the products of the focused one.
    ''' </summary>
    Private Sub grdControlSolicitacoesPendentes_Click(sender As Object, e As EventArgs) Handles grdControlSolicitacoesPendentes.Click
        CarregaInformacoesProdutosSolicitacaoPendente()
    End Sub
    Private Sub grdControlSolicitacoesPendentes_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlSolicitacoesPendentes.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                CarregaInformacoesProdutosSolicitacaoPendente()
            End If

            ' Enter builds a quotation from the focused purchase solicitation.
            If e.KeyCode = Keys.Enter Then CarregaCotacaoDaSolicitacaoCompras()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region

End Class
