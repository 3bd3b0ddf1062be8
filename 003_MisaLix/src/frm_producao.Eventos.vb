' Connects the production form's controls, toolbar buttons and shortcut keys to the form's working
' methods, and builds its three grids when the form loads. Load creates the columns of the product
' list, the pending-production list and the list of products in the chosen production, then calls
' Novo and shows the company name. Entering a product follows one path: pick the outgoing and
' incoming stock sectors with F2, then look up a product by code, then type a quantity and confirm
' with Enter or the add button, which both call Gravar. Some state is shared across handlers: the
' ProdutoFracionado flag is set when the quantity box gets focus and is read on each key typed
' there, and global strings such as FormSetorEstoque and FormConsultaPadrao are set just before a
' modal dialog opens. Most handlers catch every exception and pass the legacy Err number and
' description to GravaErroGeral, so a failure is logged rather than thrown to the user.
Partial Public Class frm_producao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Columns are added in call order, so each grid's column positions follow the order of these
    ''' calls. The index-based lookups below depend on that order. Any error in this setup jumps to
    ''' the Catch, and the remaining setup steps are skipped.
    ''' </summary>
    Private Sub frm_producao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Id is created first and Código second in the product grid, so Descrição ends up at
            ' position 2.
            CriaColunaGridGeral(grdViewProdutoProducao, grdControlProdutoProducao, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoProducao, grdControlProdutoProducao, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Ajusta largura da coluna para exibir o conteudo todo
            CriaColunaGridGeral(grdViewProdutoProducao, grdControlProdutoProducao, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' A memo editor lets the description wrap inside its cell, and RowAutoHeight, set
            ' further down, lets the row grow to fit it. The same editor instance is later
            ' assigned to the selected-production grid as well.
            Dim DescricaoProduto As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
            ' The lookup is by position, not by name. Id is 0, Código is 1 and Descrição is 2. If
            ' a column is inserted before Descrição, the memo editor lands on the wrong column.
            grdViewProdutoProducao.Columns(2).ColumnEdit = DescricaoProduto

            CriaColunaGridGeral(grdViewProdutoProducao, grdControlProdutoProducao, False, "Dias", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoProducao, grdControlProdutoProducao, False, "Vencimento", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoProducao, grdControlProdutoProducao, False, "Unid. V.", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Rendimento shows two decimals through "{0:n2}". The stock and quantity columns below
            ' use "{0:n3}", so for example 1.5 is shown as 1.500 in the culture's number format.
            CriaColunaGridGeral(grdViewProdutoProducao, grdControlProdutoProducao, False, "Rendimento", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n2}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoProducao, grdControlProdutoProducao, False, "Qtd. Estoque", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoProducao, grdControlProdutoProducao, False, "Quantidade", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' The repository item is created before its column exists. It is configured and
            ' attached only after the "Excluir" column has been created, because
            ' Columns("Excluir") needs that column to be present.
            Dim ExcluirProdutoProducao As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()

            CriaColunaGridGeral(grdViewProdutoProducao, grdControlProdutoProducao, False, "Excluir", DevExpress.Utils.FormatType.Custom, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' The button edit comes with one default button, and this changes its glyph.
            ' DisableTextEditor then stops the cell from taking typed text, so a user can only
            ' click the button.
            ExcluirProdutoProducao.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right
            ExcluirProdutoProducao.Buttons(0).ToolTip = "Excluir produto da produção."
            ExcluirProdutoProducao.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            ' The editor is built at run time, so its click event is connected with AddHandler
            ' rather than a Handles clause.
            AddHandler ExcluirProdutoProducao.ButtonClick, AddressOf btnExcluirProdutoProducao_ButtonClick
            grdViewProdutoProducao.Columns("Excluir").ColumnEdit = ExcluirProdutoProducao
            ' Moves the delete button to the leftmost visible position, even though its column was
            ' created last.
            grdViewProdutoProducao.Columns("Excluir").VisibleIndex = 0

            grdViewProdutoProducao.OptionsView.ShowGroupPanel = False
            grdViewProdutoProducao.OptionsView.RowAutoHeight = True   'Permite redimencionamento automático de linhas.
            grdViewProdutoProducao.OptionsView.ColumnAutoWidth = True 'Permite auto-redimensionamento de colunas.
            ' Sizes the columns to their content after the view options are set, so RowAutoHeight
            ' and ColumnAutoWidth are already in force.
            grdViewProdutoProducao.BestFitColumns()                   'Ajusta o tamanho de colunas de acordo com conteúdo.

            CriaColunaGridGeral(grdViewProducaoPendente, grdControlProducaoPendente, True, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProducaoPendente, grdControlProducaoPendente, True, "Nº de Produção", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProducaoPendente, grdControlProducaoPendente, False, "Data e Hora", CType(-1, DevExpress.Utils.FormatType), False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim DataHora As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
            ' Unlike the product grid, this grid assigns its editors by column name, so their
            ' position does not matter here.
            grdViewProducaoPendente.Columns("Data e Hora").ColumnEdit = DataHora
            CriaColunaGridGeral(grdViewProducaoPendente, grdControlProducaoPendente, False, "Operador", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Ajusta largura da coluna para exibir o conteudo todo
            CriaColunaGridGeral(grdViewProducaoPendente, grdControlProducaoPendente, False, "Setor de Origem", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim SetorOrigem As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
            grdViewProducaoPendente.Columns("Setor de Origem").ColumnEdit = SetorOrigem

            'Ajusta largura da coluna para exibir o conteudo todo
            CriaColunaGridGeral(grdViewProducaoPendente, grdControlProducaoPendente, False, "Setor de Destino", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            Dim SetorDestino As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
            grdViewProducaoPendente.Columns("Setor de Destino").ColumnEdit = SetorDestino


            grdViewProducaoPendente.OptionsView.ShowGroupPanel = False
            grdViewProducaoPendente.OptionsView.RowAutoHeight = True   'Permite redimensionamento automático de linhas.
            grdViewProducaoPendente.OptionsView.ColumnAutoWidth = True 'Permite auto-redimensionamento de colunas.
            ' The auto-filter row lets the user filter pending productions by typing in a row at
            ' the top. The product grid above does not turn this on.
            grdViewProducaoPendente.OptionsView.ShowAutoFilterRow = True
            grdViewProducaoPendente.BestFitColumns()                   'Ajusta o tamanho de colunas de acordo com conteúdo.

            'opção receituário
            CriaColunaGridGeral(grdViewProdutoProducaoSelecionada, grdControlProdutoProducaoSelecionada, False, "Id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoProducaoSelecionada, grdControlProdutoProducaoSelecionada, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' Descrição is again the third column created, so the shared memo editor assigned to
            ' Columns(2) next falls on it.
            CriaColunaGridGeral(grdViewProdutoProducaoSelecionada, grdControlProdutoProducaoSelecionada, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            'Ajusta largura da coluna para exibir o conteudo todo
            grdViewProdutoProducaoSelecionada.Columns(2).ColumnEdit = DescricaoProduto

            CriaColunaGridGeral(grdViewProdutoProducaoSelecionada, grdControlProdutoProducaoSelecionada, False, "Tipo Qtd.", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoProducaoSelecionada, grdControlProdutoProducaoSelecionada, False, "Qtd. Estoque", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewProdutoProducaoSelecionada, grdControlProdutoProducaoSelecionada, False, "Quantidade", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewProdutoProducaoSelecionada.OptionsView.ShowGroupPanel = False
            grdViewProdutoProducaoSelecionada.OptionsView.RowAutoHeight = True   'Permite redimencionamento automático de linhas.
            grdViewProdutoProducaoSelecionada.OptionsView.ColumnAutoWidth = True 'Permite auto-redimensionamento de colunas.
            grdViewProdutoProducaoSelecionada.OptionsView.ShowAutoFilterRow = True
            grdViewProdutoProducaoSelecionada.BestFitColumns()                   'Ajusta o tamanho de colunas de acordo com conteúdo.

            ' Runs only after all three grids have their columns, so the form starts out in its
            ' new-production state.
            Novo()

            lblEmpresa.Caption = NomeFantasia

        Catch ex As Exception
            ' In a VB.NET Catch block the Err object is filled from the caught exception, so
            ' Err.Number and Err.Description describe ex.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the delete button inside a product-grid row. It does the same as pressing Delete in
    ''' that grid: both call ExcluirProdutoProducao.
    ''' </summary>
    Private Sub btnExcluirProdutoProducao_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try
            ExcluirProdutoProducao()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar handlers from here to Voltar each call the same method as the matching shortcut
    ''' key in frm_producao_KeyDown.
    ''' </summary>
    Private Sub btnNovoProducao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovoProducao.ItemClick
        Novo()
    End Sub

    Private Sub btnFinalizaProducao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizaProducao.ItemClick
        FinalizaProducao()
    End Sub

    Private Sub btnExcluirProducao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirProducao.ItemClick
        ExcluirProducao()
    End Sub

    Private Sub btnImprimirProducao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirProducao.ItemClick
        ImprimirProducao(False)
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    ''' <summary>
    ''' Clicking a pending production refills the third grid with that production's products.
    ''' </summary>
    Private Sub grdControlProducaoPendente_Click(sender As Object, e As EventArgs) Handles grdControlProducaoPendente.Click
        CarregaInformacoesGridProdutoProducaoSelecionada()
    End Sub

    Private Sub grdControlProducaoPendente_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProducaoPendente.KeyUp
        Try
            ' KeyUp is used instead of KeyDown so the grid has already moved its focused row when
            ' the products are reloaded. Only Up, Down, PageUp and PageDown trigger a reload, so
            ' other keys leave the third grid as it is.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaInformacoesGridProdutoProducaoSelecionada()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlProducaoPendente_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProducaoPendente.KeyDown
        Try
            ' Select Case True runs the first Case whose condition is true, so each key press maps
            ' to at most one action.
            Select Case True
                ' Enter loads the production into the form,
                ' the same as a double click. Delete removes the whole pending production.
                Case e.KeyCode = Keys.Enter
                    CarregaInformacoesFormProducao()
                Case e.KeyCode = Keys.Delete
                    ExcluirProducao()
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A double click on a pending production does the same as pressing Enter on it.
    ''' </summary>
    Private Sub grdControlProducaoPendente_DoubleClick(sender As Object, e As EventArgs) Handles grdControlProducaoPendente.DoubleClick
        CarregaInformacoesFormProducao()
    End Sub

    Private Sub txtQuantidadeProducao_GotFocus(sender As Object, e As EventArgs) Handles txtQuantidadeProducao.GotFocus
        Try
            ' Records whether the current product type, read from txtTipoQtd, allows fractional
            ' quantities. KeyPress reads this flag for every character typed. If the type changes
            ' while the box keeps focus, the flag is not updated until the box gets focus again.
            If Not ProdutoEFracionado(txtTipoQtd.Text) Then
                ProdutoFracionado = False
            Else
                ProdutoFracionado = True
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtQuantidadeProducao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQuantidadeProducao.KeyDown
        Try
            ' Enter in the quantity box records the line the same way as the add button.
            If e.KeyCode = Keys.Enter Then
                Gravar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtQuantidadeProducao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantidadeProducao.KeyPress
        Try
            ' KeyPress replaces the typed character with whatever the helper returns. Whole-number
            ' products go through SomenteNumeros. Fractional products go through
            ' ValidaValorMonetarioDigitacao, which also receives the current text so it can judge
            ' the new character against what is already there.
            If Not ProdutoFracionado Then
                e.KeyChar = SomenteNumeros(e)
            Else
                e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQuantidadeProducao.Text)
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtDescricaoEstoqueSaida_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoEstoqueSaida.KeyDown
        Try
            ' F2 opens the modal sector picker. The restriction flag and FormSetorEstoque are
            ' globals set before ShowDialog, and they are the only context this handler passes to
            ' it. The string "ESTOQUE SAIDA PRODUCAO" marks the outgoing-stock field.
            If e.KeyCode = Keys.F2 Then
                ConfiguracaoSistema.Operacoes.EstoqueSetorRestringir = True
                FormSetorEstoque = "ESTOQUE SAIDA PRODUCAO"
                frm_seleciona_setor_estoque.ShowDialog()
                ' When the modal dialog closes, focus goes back to this field.
                txtDescricaoEstoqueSaida.Select()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtDescricaoEstoqueEntrada_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescricaoEstoqueEntrada.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                ConfiguracaoSistema.Operacoes.EstoqueSetorRestringir = True
                ' Same as the outgoing-stock handler, but the string marks the incoming-stock
                ' field, so the picker's result is meant for the entrada side.
                FormSetorEstoque = "ESTOQUE ENTRADA PRODUCAO"
                frm_seleciona_setor_estoque.ShowDialog()
                txtDescricaoEstoqueEntrada.Select()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnAdicionarProdutoProducao_Click(sender As Object, e As EventArgs) Handles btnAdicionarProdutoProducao.Click
        Gravar()
    End Sub

    Private Sub txtCodigoProduto_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoProduto.EditValueChanged
        Try
            ' EditValueChanged fires on every change, so typing "12" runs PesquisaProduto twice,
            ' once for "1" and once for "12". Clearing the box gives "", which is not numeric, so
            ' the product fields are cleared instead.
            If IsNumeric(txtCodigoProduto.Text) Then
                PesquisaProduto()
            Else
                LimparCamposProdutos()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then

                ' The product lookup is allowed only once both stock sectors have numeric codes.
                ' Saída is checked first, so when both are missing only the saída message appears,
                ' and focus goes to its description field, where F2 can open the sector picker.
                If Not IsNumeric(txtCodigoSetorEstoqueSaida.Text) Then
                    MsgBox("favor informar o estoque de saída. operação cancelada.", vbCritical, "gw")
                    txtDescricaoEstoqueSaida.Focus()
                    Exit Sub
                End If

                If Not IsNumeric(txtCodigoSetorEstoqueEntrada.Text) Then
                    MsgBox("favor informar o estoque de entrada. operação cancelada.", vbCritical, "gw")
                    txtDescricaoEstoqueEntrada.Focus()
                    Exit Sub
                End If

                ' FormConsultaPadrao tells the shared lookup dialog which query to run. Focus
                ' comes back to the code box once the dialog closes.
                FormConsultaPadrao = "PRODUTO PRODUCAO"
                frm_consulta_padrao.ShowDialog()
                txtCodigoProduto.Select()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtCodigoProduto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoProduto.KeyPress
        Try
            ' Only the SomenteNumeros filter applies to product codes, so the code box is expected
            ' to hold digits, which is what the IsNumeric check in EditValueChanged looks for.
            e.KeyChar = SomenteNumeros(e)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlProdutoProducao_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlProdutoProducao.KeyDown
        Try
            Select Case True
                ' Delete removes the selected product from the list being
                ' produced.
                Case e.KeyCode = Keys.Delete
                    ExcluirProdutoProducao()
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlProdutoProducao_Click(sender As Object, e As EventArgs) Handles grdControlProdutoProducao.Click
        Try
            ' Both a click and the arrow or page keys (on KeyUp, after the focused row has moved)
            ' call SelecionaLinhaProducao for the product grid's current row.
            SelecionaLinhaProducao()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlProdutoProducao_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlProdutoProducao.KeyUp
        Try
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                SelecionaLinhaProducao()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_producao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Form-wide shortcuts: F3 starts a new production, F5 finalizes it, F8 deletes it, F7
            ' prints it and Escape goes back. They match the toolbar buttons. Delete is not
            ' handled here; each grid handles it in its own KeyDown.
            Select Case True
                Case e.KeyCode = Keys.F3
                    Novo()
                Case e.KeyCode = Keys.F5
                    FinalizaProducao()
                Case e.KeyCode = Keys.F8
                    ExcluirProducao()
                Case e.KeyCode = Keys.F7
                    ImprimirProducao(False)
                Case e.KeyCode = Keys.Escape
                    Voltar()
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtQuantidadeEstoqueAtual_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQuantidadeEstoqueAtual.KeyPress
        Try
            ' Unlike the quantity box, the stock box always uses the decimal-value filter,
            ' whatever the product type.
            e.KeyChar = ValidaValorMonetarioDigitacao(e, txtQuantidadeEstoqueAtual.Text)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub TabControlProdutoProducao_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControlProdutoProducao.SelectedPageChanged
        Try
            ' Tab 0 holds the product list. Any other tab reloads the pending productions every
            ' time it is selected, so that list reflects the current data. The status caption
            ' changes to say what Delete will remove in the grid now shown.
            If TabControlProdutoProducao.SelectedTabPageIndex = 0 Then
                bsItemDelExclui.Caption = "Del = Exclui o produto da lista de produção."
            Else
                CarregaInformacoesGridProducaoPendente()
                bsItemDelExclui.Caption = "Del = Excluir a produção da lista de pendentes."
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnImprimirReceitaProducao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirReceitaProducao.ItemClick
        ' Calls the same print method as the normal print button but passes True instead of False.
        ImprimirProducao(True)
    End Sub
End Class
