' Handles the favourites side of the inventory form: named product lists saved from an open
' inventory, listed per store, loaded back as a new inventory or deleted, along with tab-driven
' ribbon visibility, grid grouping, the quantity total and the keyboard and ribbon event wiring.
' Most calls into Inventario are preceded by assignments to its Favoritos or DadosOperacional
' properties, which act as shared state between this form and those calls. Focused rows in the
' favourites and inventory grids supply titles and numbers, and the product grids are reloaded
' after each change. Saving and deleting can be repeated for other companies through
' frm_selecao_empresas, selected by the FormChamaEmpresa value. Setting the flag parameter skips
' the prompts, the progress bar and the grid reloads. Load failures show a message box, while
' other errors are passed to GravaErroGeral.
Partial Public Class frm_inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas"
    ''' <summary>
    ''' Opens the shared product lookup only when a stock sector has been chosen. FormConsultaPadrao
    ''' is assigned before the modal dialog opens, and focus returns to the product code box once it
    ''' closes.
    ''' </summary>
    Public Sub AbreFormProcuraProduto()
        Try

            ' An empty sector description cancels the lookup and also clears any product code
            ' already typed.
            If txtDescricaoSetorEstoque.Text = "" Then
                MsgBox("Favor informar o setor de estoque. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtDescricaoSetorEstoque.Focus()
                txtCodigoProduto.Text = ""
                Return
            End If

            FormConsultaPadrao = "PRODUTO INVENTARIO"
            frm_consulta_padrao.ShowDialog()
            txtCodigoProduto.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the lower grid with the products of the completed inventory focused in
    ''' grdViewInventarioRealizados. The inventory number is read from the "Nº Inventário" column
    ''' and converted with CDbl.
    ''' </summary>
    Private Sub CarregaInformacoesProdutosInventarioRealizados()
        Try
            If grdViewInventarioRealizados.RowCount > 0 Then
                Dim dr As DataRow
                dr = grdViewInventarioRealizados.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    ' The grid is cleared before loading, so it stays empty if the load throws
                    ' instead of showing the previous inventory's products.
                    grdControlProdutosInventarioRealizados.DataSource = Nothing

                    Try
                        grdControlProdutosInventarioRealizados.DataSource = Inventario.CarregaListaProdutosInventarioSelecionados(CDbl(dr("Nº Inventário").ToString), 1)

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Return
                    End Try

                    ' Columns are fitted only after the new data is bound, so widths follow the
                    ' loaded content.
                    grdViewProdutoInventarioRealizados.BestFitColumns()
                    grdViewProdutoInventarioRealizados.OptionsView.RowAutoHeight = True
                    grdViewProdutoInventarioRealizados.OptionsView.ColumnAutoWidth = True

                End If

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Used by AgrupamentoGrid after a grouping is applied, so every group starts expanded.
    ''' </summary>
    Private Sub Expandir()
        Try
            grdViewInventario.ExpandAllGroups()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Contrair()
        Try
            grdViewInventario.CollapseAllGroups()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the selected tab (0 open inventory, 1 pending, 2 favourites, 3 completed) to the ribbon
    ''' groups it offers. Each branch sets all seven groups, and Expandir/Contrair stay hidden in
    ''' every branch. An index outside 0–3 leaves the ribbon unchanged. Tab 0 reloads nothing, while
    ''' tabs 1–3 reload their grids on every visit.
    ''' </summary>
    Private Sub ControlaTabInventario()
        Try
            If tabControlInventario.SelectedTabPageIndex = 0 Then
                rpgFinalizarInventario.Visible = True
                rpgExcluirInventario.Visible = True
                rpgMontarLista.Visible = True
                rpgImprimirLista.Visible = True
                rpgReimprimirInventario.Visible = False
                rpgExpandir.Visible = False
                rpgContrair.Visible = False

            ElseIf tabControlInventario.SelectedTabPageIndex = 1 Then
                rpgFinalizarInventario.Visible = False
                rpgExcluirInventario.Visible = True
                rpgMontarLista.Visible = False
                rpgImprimirLista.Visible = False
                rpgReimprimirInventario.Visible = False
                rpgExpandir.Visible = False
                rpgContrair.Visible = False

                CarregaInformacoesGrdListaInventarioPendentes()
                CarregaInformacoesGrdProdutosInventarioSelecionado()

            ElseIf tabControlInventario.SelectedTabPageIndex = 2 Then
                rpgFinalizarInventario.Visible = False
                rpgExcluirInventario.Visible = False
                rpgMontarLista.Visible = False
                rpgImprimirLista.Visible = True
                rpgReimprimirInventario.Visible = False
                rpgExpandir.Visible = False
                rpgContrair.Visible = False

                ' The favourites list must be loaded first, because the product loader reads the
                ' focused row of grdViewFavoritos.
                CarregaInformacoesGrdListaFavoritos()
                CarregaInformacoesGrdListaProdutosFavoritos()

            ElseIf tabControlInventario.SelectedTabPageIndex = 3 Then
                rpgFinalizarInventario.Visible = False
                rpgExcluirInventario.Visible = False
                rpgMontarLista.Visible = False
                rpgImprimirLista.Visible = False
                rpgReimprimirInventario.Visible = True
                rpgExpandir.Visible = False
                rpgContrair.Visible = False

                ' Same order as above: CarregaInformacoesProdutosInventarioRealizados reads the
                ' focused row of the completed-inventory list loaded here.
                CarregaListaInventarioRealizados()
                CarregaInformacoesProdutosInventarioRealizados()

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The inner Try reports load errors in a message box. The outer one only logs anything thrown
    ''' outside the call.
    ''' </summary>
    Private Sub CarregaInformacoesGrdListaFavoritos()
        Try
            grdControlFavoritos.DataSource = Nothing
            Try
                grdControlFavoritos.DataSource = Inventario.CarregaListaFavoritos()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Return
            End Try
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the products of the focused favourite. When the favourites grid has no rows, the
    ''' products grid is emptied. When it has rows but none is focused, the grid is cleared and left
    ''' empty.
    ''' </summary>
    Private Sub CarregaInformacoesGrdListaProdutosFavoritos()
        Try
            If grdViewFavoritos.RowCount > 0 Then
                grdControlProdutosFavoritos.DataSource = Nothing
                Dim dr As DataRow
                dr = grdViewFavoritos.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    Try
                        ' Store and title are assigned on Inventario right before the load call
                        ' that follows them.
                        Inventario.DadosOperacional.idlojaCadastro = Idloja
                        Inventario.Favoritos.titulo = dr("Titulo").ToString
                        grdControlProdutosFavoritos.DataSource = Inventario.CarregaListaProdutosFavoritos()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                        Return
                    End Try

                End If
            Else
                grdControlProdutosFavoritos.DataSource = Nothing
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves every product of the current inventory under the title typed in txtNomeFavoritos. With
    ''' gravaMultiEmpresa = True, it writes only products that Produto.PesquisaProduto finds for the
    ''' current Idloja and appends the rest to MensagemErroFavoritos. It also skips the
    ''' confirmation, the progress bar and the grid reloads.
    ''' </summary>
    Public Sub GravaFavoritos(Optional gravaMultiEmpresa As Boolean = False)
        Try
            ' Both checks return before any write, so an empty inventory or a blank title saves
            ' nothing.
            If grdViewInventario.RowCount <= 0 Then
                MsgBox("Não existem itens no inventário para gerar o favoritos. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Return
            End If
            If txtNomeFavoritos.Text = "" Then
                MsgBox("Informe um titulo para esse favorito. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtNomeFavoritos.Focus()
                Return
            End If

            ' tabela is used only in the multi-company branch, and it is released at the end.
            Dim tabela As DataTable
            tabela = New DataTable
            If Not gravaMultiEmpresa Then
                ' The progress bar opens only in single-company mode, matching the
                ' BarraProgressoFecha call below.
                BarraProgressoInicializa(Me)
                BarraProgressoEditaValor(2, 1, "Gravando os produtos no favoritos...")
            End If

            Dim dt As DataTable
            dt = New DataTable
            ' The inventory number comes from the label text. A non-numeric label makes CDbl
            ' throw, and the outer Catch logs it.
            dt = Inventario.CarregaListaProdutosInventario(CDbl(lblNumeroCadastroInventario.Text))

            ' All five Favoritos properties are set again for each row before gravarFavoritos, so
            ' each write carries that row's sector, code and description.
            For i As Integer = 0 To dt.Rows.Count - 1
                Inventario.Favoritos.idloja = CDbl(Idloja)
                ' The title is upper-cased, passed through RemoveAcentos and trimmed. For example,
                ' "  Bebidas " becomes "  BEBIDAS " and then "BEBIDAS".
                Inventario.Favoritos.titulo = Trim(RemoveAcentos(UCase(txtNomeFavoritos.Text)))
                Inventario.Favoritos.setor_estoque = dt.Rows(i)("Setor Estoque")
                Inventario.Favoritos.codigo_produto = CDbl(dt.Rows(i)("código"))
                Inventario.Favoritos.descricao_produto = dt.Rows(i)("descrição")

                If gravaMultiEmpresa Then
                    ' The lookup is scoped to Idloja, so the existence check applies to the store
                    ' currently being written.
                    Produto.IdLojaCadastro = Idloja
                    tabela = Produto.PesquisaProduto(CDbl(dt.Rows(i)("código")), False)
                    If tabela.Rows.Count > 0 Then
                        Inventario.gravarFavoritos()
                    Else
                        ' A missing product does not stop the loop. Its code, description, store
                        ' and trade name are appended as one line ended with a carriage return.
                        MensagemErroFavoritos = MensagemErroFavoritos & "Produto: " & dt.Rows(i)("código") & " " & dt.Rows(i)("descrição") & " não foi encontrado na loja: " & Idloja & " " & NomeFantasia & ControlChars.Cr
                    End If
                Else
                    Inventario.gravarFavoritos()
                End If

            Next

            If Not gravaMultiEmpresa Then
                ' The prompt defaults to No (vbDefaultButton2). The "_favoritos" suffix on
                ' FormChamaEmpresa is set before the company dialog opens. Any messages
                ' accumulated in MensagemErroFavoritos are shown after the dialog closes.
                If MsgBox("Deseja gravar o favoritos em outras empresas ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                    FormChamaEmpresa = Me.Name & "_favoritos"
                    frm_selecao_empresas.ShowDialog()

                    If MensagemErroFavoritos <> "" Then
                        MsgBox(MensagemErroFavoritos, MsgBoxStyle.Critical, "Gw")
                    End If
                End If

                ' Both grids are reloaded so the new favourite and its products appear. The list
                ' is reloaded first because the product loader reads its focused row.
                CarregaInformacoesGrdListaFavoritos()
                CarregaInformacoesGrdListaProdutosFavoritos()

                BarraProgressoFecha()
            End If

            tabela = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the focused favourite's title into txtNomeFavoritos, so a later GravaFavoritos writes
    ''' under that title, and then refreshes its product grid.
    ''' </summary>
    Public Sub CarregaFavorito()
        Try
            If grdViewFavoritos.RowCount > 0 Then
                Dim dr As DataRow
                dr = grdViewFavoritos.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    txtNomeFavoritos.Text = dr("Titulo").ToString
                    CarregaInformacoesGrdListaProdutosFavoritos()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the focused favourite into an inventory. The value returned by
    ''' GravaProdutosFavoritosInventario is placed in lblNumeroCadastroInventario, which
    ''' GravaFavoritos later parses as the inventory number.
    ''' </summary>
    Public Sub CarregaListaFavorito()
        Try
            If grdViewFavoritos.RowCount > 0 Then
                Dim dr As DataRow
                dr = grdViewFavoritos.GetFocusedDataRow
                If Not IsNothing(dr) Then

                    BarraProgressoInicializa(Me)
                    BarraProgressoEditaValor(2, 1, "Carregando a lista de produtos do favoritos no inventario ...")

                    Inventario.Favoritos.idloja = CDbl(Idloja)
                    Inventario.Favoritos.titulo = dr("Titulo").ToString
                    lblNumeroCadastroInventario.Text = Inventario.GravaProdutosFavoritosInventario()
                    ' The pending list and the form contents are reloaded before switching to tab
                    ' 0, so the open inventory is already populated when the tab is shown.
                    CarregaInformacoesGrdListaInventarioPendentes()
                    CarregaInformacoesFormInventario()
                    tabControlInventario.SelectedTabPageIndex = 0

                    BarraProgressoFecha()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the focused favourite for the current store. The title is captured from the row
    ''' before deletion. The confirmation appears only in single-company mode, and answering No
    ''' returns before anything is deleted.
    ''' </summary>
    Public Sub ExcluirFavorito(Optional excluirMultiEmpresa As Boolean = False)
        Try
            If grdViewFavoritos.RowCount > 0 Then
                Dim dr As DataRow
                dr = grdViewFavoritos.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    Dim titulo As String
                    titulo = dr("Titulo").ToString
                    If Not excluirMultiEmpresa Then
                        If MsgBox("Deseja realmente excluir o favorito: " & dr("Titulo").ToString & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbNo Then
                            Return
                        End If
                    End If

                    ' Idloja is assigned on Favoritos before the delete call, alongside the title
                    ' argument.
                    Inventario.Favoritos.idloja = CDbl(Idloja)
                    Inventario.ExcluirFavorito(titulo)

                End If
            End If

            ' The multi-company prompt sits outside the row check, so it is offered even when no
            ' favourite row was focused.
            If Not excluirMultiEmpresa Then
                If MsgBox("Deseja excluir o favorito em outras empresas ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                    ' The "_favoritos_excluir" suffix distinguishes deletion from the "_favoritos"
                    ' value used when saving.
                    FormChamaEmpresa = Me.Name & "_favoritos_excluir"
                    frm_selecao_empresas.ShowDialog()
                End If

                CarregaInformacoesGrdListaFavoritos()
                CarregaInformacoesGrdListaProdutosFavoritos()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Removes one product from a favourite, which requires both a focused favourite row and a
    ''' focused product row. The prompt defaults to No, and only a Yes deletes and reloads both
    ''' grids.
    ''' </summary>
    Public Sub ExcluirProdutoFavorito()
        Try
            If grdViewFavoritos.RowCount > 0 Then
                Dim dr As DataRow
                dr = grdViewFavoritos.GetFocusedDataRow
                If Not IsNothing(dr) Then
                    Dim nomeFavorito As String
                    nomeFavorito = dr("Titulo").ToString

                    Dim dr_produto As DataRow
                    dr_produto = grdViewProdutosFavoritos.GetFocusedDataRow

                    If Not IsNothing(dr_produto) Then

                        Dim codigoproduto As Double

                        ' The product code is taken from the "Código" column of the products grid
                        ' and converted with CDbl.
                        codigoproduto = CDbl(dr_produto("Código").ToString)

                        If MsgBox("Deseja realmente excluir o produto: " & dr_produto("Código").ToString & " " & dr_produto("Descrição").ToString & " do favorito: " & nomeFavorito & " ?", vbQuestion + vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                            Inventario.Favoritos.idloja = CDbl(Idloja)
                            Inventario.ExcluirProdutosFavorito(nomeFavorito, codigoproduto)

                            CarregaInformacoesGrdListaFavoritos()
                            CarregaInformacoesGrdListaProdutosFavoritos()
                        End If

                    End If

                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Computes total = sales quantity + purchase quantity × factor. Non-numeric quantities count
    ''' as 0 and a non-numeric factor counts as 1. For example, purchase 2, factor 12 and sales 3
    ''' give 3 + 2 × 12 = 27.
    ''' </summary>
    Public Sub CalculaQtdTotal()
        Try

            Dim qtdcompra As Decimal
            Dim qtdvenda As Decimal
            Dim fator As Decimal

            qtdcompra = IIf(IsNumeric(txtQtdCompra.Text), txtQtdCompra.Text, 0)
            qtdvenda = IIf(IsNumeric(txtQtdVenda.Text), txtQtdVenda.Text, 0)
            fator = IIf(IsNumeric(lblFatorProduto.Text), lblFatorProduto.Text, 1)

            lblTotal.Text = qtdvenda + (qtdcompra * fator)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Radio index 0 removes grouping, 1 groups by Grupo, 2 groups by SubGrupo, and 3 nests
    ''' SubGrupo under Grupo. ClearGrouping runs before each new GroupIndex so earlier groupings do
    ''' not stack. Indices 1–3 show only the grouped columns.
    ''' </summary>
    Public Sub AgrupamentoGrid()
        Try
            If rGroupSeparaInventário.SelectedIndex = 0 Then

                grdViewInventario.OptionsView.ShowGroupPanel = False
                grdViewInventario.ClearGrouping()

            End If

            If rGroupSeparaInventário.SelectedIndex = 1 Then

                grdViewInventario.OptionsView.ShowGroupPanel = True
                grdViewInventario.ClearGrouping()

                grdViewInventario.Columns("Grupo").Visible = True
                grdViewInventario.Columns("SubGrupo").Visible = False
                grdViewInventario.Columns("Grupo").GroupIndex = 0

                Expandir()

            End If

            If rGroupSeparaInventário.SelectedIndex = 2 Then

                grdViewInventario.OptionsView.ShowGroupPanel = True
                grdViewInventario.ClearGrouping()

                grdViewInventario.Columns("Grupo").Visible = False
                grdViewInventario.Columns("SubGrupo").Visible = True
                grdViewInventario.Columns("SubGrupo").GroupIndex = 0

                Expandir()

            End If

            If rGroupSeparaInventário.SelectedIndex = 3 Then

                grdViewInventario.OptionsView.ShowGroupPanel = True
                grdViewInventario.ClearGrouping()

                grdViewInventario.Columns("Grupo").Visible = True
                grdViewInventario.Columns("SubGrupo").Visible = True
                grdViewInventario.Columns("Grupo").GroupIndex = 0
                grdViewInventario.Columns("SubGrupo").GroupIndex = 1

                Expandir()

            End If

            ' Whatever a branch set, the group panel always ends hidden.
            grdViewInventario.OptionsView.ShowGroupPanel = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Eventos"

    ''' <summary>
    ''' The grid structure is created before Novo runs, and the company trade name is then shown in
    ''' the caption.
    ''' </summary>
    Private Sub frm_inventario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CriaEstruturaGrid()
        Novo()

        lblEmpresa.Caption = NomeFantasia

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F3 new, F5 finalize, F8 delete inventory, Esc back. Keys are ignored
    ''' while the form is disabled.
    ''' </summary>
    Private Sub frm_inventario_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If Me.Enabled = False Then
                Return
            End If

            If e.KeyCode = Keys.F3 Then
                Novo()
            ElseIf e.KeyCode = Keys.F5 Then
                FinalizarInventario()
            ElseIf e.KeyCode = Keys.F8 Then
                ExcluirInventario()
            ElseIf e.KeyCode = Keys.Escape Then
                Voltar()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnFinalizarInventario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFinalizarInventario.ItemClick
        FinalizarInventario()
    End Sub

    Private Sub btnExcluirInventario_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluirInventario.ItemClick
        ExcluirInventario()
    End Sub

    Private Sub btnMontaLista_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMontaLista.ItemClick
        MontaLista()
    End Sub

    Private Sub btnImprimirLista_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirLista.ItemClick
        ImprimirLista()
    End Sub

    ''' <summary>
    ''' F2 sets FormSetorEstoque before opening the modal sector picker, then moves focus to the
    ''' sector description.
    ''' </summary>
    Private Sub txtCodigoSetorEstoque_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoSetorEstoque.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                FormSetorEstoque = "FORM_INVENTARIO"
                frm_seleciona_setor_estoque.ShowDialog()
                txtDescricaoSetorEstoque.Focus()

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    ''' <summary>
    ''' Every edit of the operator code runs ConsultaOperador.
    ''' </summary>
    Private Sub txtCodigoOperador_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoOperador.EditValueChanged
        ConsultaOperador()
    End Sub

    ''' <summary>
    ''' F2 opens the user search.
    ''' </summary>
    Private Sub txtCodigoOperador_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoOperador.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then
                PesquisaUsuario()

            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

End Class
