Partial Public Class frm_inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas - Inventário"

    ''' <summary>
    ''' Clears the count being edited and reloads the pending and finished lists, back on the first tab.
    ''' </summary>
    Public Sub Novo()
        Try
            LimpaCamposProduto()
            lblNumeroCadastroInventario.Text = ""
            txtObservacao.Text = ""
            txtCodigoSetorEstoque.Text = ""
            txtDescricaoSetorEstoque.Text = ""
            txtCodigoOperador.Text = ""
            lblNomeOperadorInventario.Text = ""
            txtCodigoSetorEstoque.Enabled = True
            txtDescricaoSetorEstoque.Enabled = True
            txtCodigoOperador.Enabled = True
            dtpDataContagem.DateTime = Date.Now
            grdControlInventario.DataSource = Nothing
            grdControlProdutosInventarioSelecionado.DataSource = Nothing
            CarregaInformacoesGrdListaInventarioPendentes()
            CarregaListaInventarioRealizados()
            tabControlInventario.SelectedTabPage = abaInventario
            txtCodigoSetorEstoque.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the product in the fields into the open count, or starts a count when none is open. With
    ''' montaLista (products picked in the search list) no message is shown and the grids are reloaded
    ''' by the caller. Returns False when nothing was saved.
    ''' </summary>
    Public Function Gravar(ByVal montaLista As Boolean) As Boolean
        Try
            Dim mensagem As String = ""
            If txtDescricaoSetorEstoque.Text = "" Or IsNumeric(txtCodigoSetorEstoque.Text) = False Then
                mensagem = "Informe o setor do estoque. Operação cancelada."
            ElseIf IsNumeric(txtCodigoOperador.Text) = False Then
                mensagem = "Informe o operador da contagem. Operação cancelada."
            ElseIf IsNumeric(txtCodigoProduto.Text) = False Then
                mensagem = "Informe o produto. Operação cancelada."
            End If
            If mensagem <> "" Then
                If Not montaLista Then MsgBox(mensagem, MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            Dim dtProduto As DataTable
            Produto.IdLojaCadastro = Idloja
            dtProduto = Produto.PesquisaProduto(CDbl(txtCodigoProduto.Text), False)
            If dtProduto.Rows.Count <= 0 Then
                If Not montaLista Then MsgBox("Produto não encontrado. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Return False
            End If

            Dim qtdCompra As Double = IIf(IsNumeric(txtQtdCompra.Text), txtQtdCompra.Text, 0)
            Dim qtdVenda As Double = IIf(IsNumeric(txtQtdVenda.Text), txtQtdVenda.Text, 0)
            Dim fator As Double = IIf(IsNumeric(dtProduto.Rows(0)("fator_conversao")), dtProduto.Rows(0)("fator_conversao"), 1)

            ' The stock before the count is the balance of the sector on the count date.
            HistoricoEstoque.Produto.IdLojaCadastro = Idloja
            HistoricoEstoque.Produto.CodigoProduto = txtCodigoProduto.Text
            HistoricoEstoque.Produto.SetorEstoque = txtDescricaoSetorEstoque.Text
            HistoricoEstoque.Data.DataEstoque = dtpDataContagem.DateTime.Date
            If HistoricoEstoque.ObterQuantidadeProduto(True) Then
                Inventario.Produto.qtdanterior_compra = HistoricoEstoque.Produto.QtdUndCompra
                Inventario.Produto.qtdanterior_venda = HistoricoEstoque.Produto.QtdUndVenda
            Else
                Inventario.Produto.qtdanterior_compra = 0
                Inventario.Produto.qtdanterior_venda = 0
            End If

            With Inventario
                .DadosOperacional.idlojaCadastro = Idloja
                .DadosOperacional.codigo_operador_contagem = txtCodigoOperador.Text
                .DadosOperacional.nome_operador_contagem = lblNomeOperadorInventario.Text
                .DadosOperacional.observacao = txtObservacao.Text
                .Data.data = Date.Now
                .Data.data_contagem = dtpDataContagem.DateTime
                .Estoque.id_estoque = CDbl(txtCodigoSetorEstoque.Text)
                .Estoque.descricao_estoque = txtDescricaoSetorEstoque.Text
                .Produto.codigo_produto = CDbl(txtCodigoProduto.Text)
                .Produto.descricao_produto = dtProduto.Rows(0)("Descricao")
                .Produto.grupo = dtProduto.Rows(0)("Grupo")
                .Produto.subgrupo = dtProduto.Rows(0)("SubGrupo")
                .Produto.preco_compra = dtProduto.Rows(0)("Preco_compra")
                .Produto.fator_compra = fator
                .Produto.fator_venda = 1
                .Produto.und_compra = dtProduto.Rows(0)("Und_compra")
                .Produto.und_venda = dtProduto.Rows(0)("Und_Venda")
                .Produto.contada_compra = qtdCompra
                .Produto.contada_venda = qtdVenda
                .Produto.diferenca_compra = qtdCompra - .Produto.qtdanterior_compra
                .Produto.diferenca_venda = qtdVenda - .Produto.qtdanterior_venda
                .Produto.und_selecionada = 0
                .Produto.observacao_produto = txtObservacaoProduto.Text
                .Produto.QtdTotalVenda = qtdVenda + (qtdCompra * fator)
            End With

            Dim numeroInventario As String = Inventario.Gravar(lblNumeroCadastroInventario.Text)
            If numeroInventario = "" Then Return False
            lblNumeroCadastroInventario.Text = numeroInventario

            If Not montaLista Then
                CarregaInformacoesGrdInventario(CDbl(numeroInventario))
                CarregaInformacoesGrdListaInventarioPendentes()
                LimpaCamposProduto()
                ' The sector and operator stay tied to the count once it holds a product.
                txtCodigoSetorEstoque.Enabled = False
                txtDescricaoSetorEstoque.Enabled = False
                txtCodigoOperador.Enabled = False
                txtCodigoProduto.Focus()
            End If
            Return True
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closes the count in the fields: the stock history of its sector takes the counted quantities.
    ''' </summary>
    Private Sub FinalizarInventario()
        Try
            If IsNumeric(lblNumeroCadastroInventario.Text) = False Or grdViewInventario.RowCount <= 0 Then
                MsgBox("Nenhum inventário selecionado. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja realmente finalizar o inventário Nº: " & lblNumeroCadastroInventario.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If

            Try
                Inventario.DadosOperacional.idlojaCadastro = Idloja
                Inventario.DadosOperacional.numero_inventario = CDbl(lblNumeroCadastroInventario.Text)
                Inventario.DadosOperacional.observacao = txtObservacao.Text
                Inventario.SetorEstoque.descricaoSetorEstoque = txtDescricaoSetorEstoque.Text
                Inventario.Data.data_contagem = dtpDataContagem.DateTime
                Inventario.FinalizaInventarioCadastro()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try

            MsgBox("Inventário finalizado com sucesso.", MsgBoxStyle.Information, "Gw")
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the count in the fields, or on the pending tab the count focused in the list.
    ''' </summary>
    Private Sub ExcluirInventario()
        Try
            Dim numeroInventario As String = lblNumeroCadastroInventario.Text
            If tabControlInventario.SelectedTabPage Is abaInventarioPendentes Then
                Dim dr As DataRow = grdViewListaInventarioPendentes.GetFocusedDataRow
                numeroInventario = If(IsNothing(dr), "", dr("Nº de Inventário").ToString)
            End If
            If IsNumeric(numeroInventario) = False Then
                MsgBox("Nenhum inventário selecionado. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Deseja realmente excluir o inventário Nº: " & numeroInventario & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then
                Exit Sub
            End If
            Inventario.DadosOperacional.idlojaCadastro = Idloja
            Inventario.InventarioExcluir(CDbl(numeroInventario))
            Novo()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product search in list mode; every ticked product goes into the count through Gravar(True).
    ''' </summary>
    Private Sub MontaLista()
        Try
            If txtDescricaoSetorEstoque.Text = "" Or IsNumeric(txtCodigoOperador.Text) = False Then
                MsgBox("Informe o setor do estoque e o operador da contagem. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtCodigoSetorEstoque.Focus()
                Exit Sub
            End If
            FormConsultaPadrao = "INVENTARIO MONTA LISTA"
            frm_consulta_padrao.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the count sheet as the grid shows it.
    ''' </summary>
    Private Sub ImprimirLista()
        Try
            If grdViewInventario.RowCount <= 0 Then
                MsgBox("Não existem itens no inventário. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            FormataImpressaoRelatorio(grdControlInventario, "Inventário Nº " & lblNumeroCadastroInventario.Text & " - " & txtDescricaoSetorEstoque.Text, "Data Impressão:" & DateTime.Now, True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the finished count focused in its list; vUnidadeVenda shows sale units, otherwise purchase units.
    ''' </summary>
    Private Sub ImprimirFinalizarInventario(ByVal vUnidadeVenda As Boolean)
        Try
            Dim dr As DataRow = grdViewInventarioRealizados.GetFocusedDataRow
            If IsNothing(dr) Then
                MsgBox("Nenhum inventário finalizado selecionado. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim unidade As String = IIf(vUnidadeVenda, "venda", "compra")
            Dim dados As New DataSet
            Dim tabela As DataTable = ConsultaMysqlParametros("select numero_inventario, datahora, data_contagem, nome_operador, nome_operador_contagem, descricao_estoque, observacao, codigo_produto, descricao_produto, obs_produto, " &
                                                               "preco_compra, fator_compra, valor_unitario_venda as ValorUnitario, valor_estoque_atual as ValorEstoque, valor_diferenca as ValorDiferenca, " &
                                                               "qtdanterior_" & unidade & " as qtdanterior_compra, contada_" & unidade & " as contada_compra, diferenca_" & unidade & " as diferenca_compra, und_" & unidade & " as und_venda " &
                                                               "from gw_estoque_inventario where excluido=0 and finalizado=1 and idloja=@p0 and numero_inventario=@p1", Idloja, dr("Nº Inventário"))
            tabela.TableName = "gw_estoque_inventario"
            dados.Tables.Add(tabela)

            Dim relatorio As New relatorio_estoque_inventario_finalizado
            relatorio.DataSource = dados
            relatorio.DataMember = "gw_estoque_inventario"
            relatorio.Empresa.Value = NomeFantasia
            relatorio.RequestParameters = False
            relatorio.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
            relatorio.ShowRibbonPreviewDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub Voltar()
        Try
            Me.Close()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub AtualizaObservacaoInventario()
        Try
            Inventario.DadosOperacional.idlojaCadastro = Idloja
            Inventario.AtualizaObservacaoInventario(txtObservacao.Text, CDbl(lblNumeroCadastroInventario.Text))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

#End Region

#Region "Rotinas - Grids"

    Public Sub CarregaInformacoesGrdInventario(ByVal vNumeroInventario As Double)
        Try
            Inventario.DadosOperacional.idlojaCadastro = Idloja
            grdControlInventario.DataSource = Inventario.CarregaListaProdutosInventario(vNumeroInventario)
            grdViewInventario.BestFitColumns()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Public Sub CarregaInformacoesGrdListaInventarioPendentes()
        Try
            Inventario.DadosOperacional.idlojaCadastro = Idloja
            grdControlListaInventarioPendentes.DataSource = Inventario.CarregaListaInventariosPendentes()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaListaInventarioRealizados()
        Try
            Inventario.DadosOperacional.idlojaCadastro = Idloja
            grdControlInventarioRealizados.DataSource = Inventario.CarregaListaInventariosRealizados()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub CarregaInformacoesGrdProdutosInventarioSelecionado()
        Try
            grdControlProdutosInventarioSelecionado.DataSource = Nothing
            Dim dr As DataRow = grdViewListaInventarioPendentes.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Inventario.DadosOperacional.idlojaCadastro = Idloja
            grdControlProdutosInventarioSelecionado.DataSource = Inventario.CarregaListaProdutosInventarioSelecionados(CDbl(dr("Nº de Inventário").ToString))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the pending count focused in its list on the first tab, sector and operator locked.
    ''' </summary>
    Private Sub CarregaInformacoesFormInventario()
        Try
            Dim dr As DataRow = grdViewListaInventarioPendentes.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            Dim numeroInventario As Double = CDbl(dr("Nº de Inventário").ToString)

            Inventario.DadosOperacional.idlojaCadastro = Idloja
            Inventario.CarregaCamposFormulario(numeroInventario)
            SetorEstoque.idLojaCadastro = Idloja
            SetorEstoque.CarregaSetorEstoqueDescricao(Inventario.Estoque.descricao_estoque)

            LimpaCamposProduto()
            lblNumeroCadastroInventario.Text = numeroInventario
            dtpDataContagem.DateTime = Inventario.Data.data
            txtCodigoSetorEstoque.Text = SetorEstoque.codigoSetorEstoque
            txtDescricaoSetorEstoque.Text = Inventario.Estoque.descricao_estoque
            txtCodigoOperador.Text = Inventario.DadosOperacional.codigo_operador_contagem
            lblNomeOperadorInventario.Text = Inventario.DadosOperacional.nome_operador_contagem
            txtObservacao.Text = Inventario.DadosOperacional.observacao
            txtCodigoSetorEstoque.Enabled = False
            txtDescricaoSetorEstoque.Enabled = False
            txtCodigoOperador.Enabled = False

            CarregaInformacoesGrdInventario(numeroInventario)
            tabControlInventario.SelectedTabPage = abaInventario
            txtCodigoProduto.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the product of the focused count line into the fields, for a new count of it.
    ''' </summary>
    Private Sub SelecionaLinhaInventario()
        Try
            Dim dr As DataRow = grdViewInventario.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            txtCodigoProduto.Text = dr("Código").ToString
            lblDescricaoProduto.Text = dr("Descrição").ToString
            lblFatorProduto.Text = dr("Fator").ToString
            lblUndCompra.Text = dr("Unid. Compra").ToString
            lblUndVenda.Text = dr("Unid. Venda").ToString
            txtQtdCompra.Text = dr("Qtd. Compra").ToString
            txtQtdVenda.Text = dr("Qtd. Venda").ToString
            txtObservacaoProduto.Text = dr("Obs. Produto").ToString
            SelecionaTipoUnidade()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Offers the purchase and sale units of the focused count line in the unit combo.
    ''' </summary>
    Private Sub CarregaComboUnidGrdInventario()
        Try
            comboUnidade.Items.Clear()
            Dim dr As DataRow = grdViewInventario.GetFocusedDataRow
            If IsNothing(dr) Then Exit Sub
            comboUnidade.Items.Add(dr("Unid. Compra").ToString)
            comboUnidade.Items.Add(dr("Unid. Venda").ToString)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region

#Region "Rotinas - Produto, setor e operador"

    ''' <summary>
    ''' Shows the product, its units and the sector's stock on the count date; an unknown code clears the fields.
    ''' </summary>
    Public Sub PesquisaProduto(ByVal vCodigoProduto As Double)
        Try
            If txtDescricaoSetorEstoque.Text = "" Then
                MsgBox("Favor informar o setor de estoque. Operação cancelada.", MsgBoxStyle.Critical, "Gw")
                txtDescricaoSetorEstoque.Focus()
                Exit Sub
            End If
            Dim table As DataTable
            Produto.IdLojaCadastro = Idloja
            table = Produto.PesquisaProduto(vCodigoProduto, True)
            If table.Rows.Count <= 0 Then
                MsgBox("Produto não encontrado.", MsgBoxStyle.Critical, "Gw")
                LimpaCamposProduto()
                Exit Sub
            End If
            txtCodigoProduto.Text = table.Rows(0)("codigo")
            lblDescricaoProduto.Text = table.Rows(0)("descricao")
            lblFatorProduto.Text = table.Rows(0)("fator_conversao")
            lblUndCompra.Text = table.Rows(0)("und_compra")
            lblUndVenda.Text = table.Rows(0)("und_venda")
            SelecionaTipoUnidade()

            HistoricoEstoque.Produto.IdLojaCadastro = Idloja
            HistoricoEstoque.Produto.CodigoProduto = txtCodigoProduto.Text
            HistoricoEstoque.Produto.SetorEstoque = txtDescricaoSetorEstoque.Text
            HistoricoEstoque.Data.DataEstoque = dtpDataContagem.DateTime.Date
            If HistoricoEstoque.ObterQuantidadeProduto(True) Then
                lblQtdEstoqueAtualProduto.Text = FormataMoedaBrasil3CasasDecimais(HistoricoEstoque.Produto.QtdUndVenda)
            Else
                lblQtdEstoqueAtualProduto.Text = "0,000"
            End If
            txtQtdCompra.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    Private Sub LimpaCamposProduto()
        Try
            txtCodigoProduto.Text = ""
            lblDescricaoProduto.Text = ""
            lblFatorProduto.Text = ""
            lblUndCompra.Text = ""
            lblUndVenda.Text = ""
            lblQtdEstoqueAtualProduto.Text = ""
            txtQtdCompra.Text = ""
            txtQtdVenda.Text = ""
            lblTotal.Text = ""
            txtObservacaoProduto.Text = ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Decimal typing is allowed in a quantity box only when its unit is fractional (KG, LT, ...).
    ''' </summary>
    Private Sub SelecionaTipoUnidade()
        ProdutoFracionadoCompra = ProdutoEFracionado(lblUndCompra.Text)
        ProdutoFracionadoVenda = ProdutoEFracionado(lblUndVenda.Text)
    End Sub

    Private Sub ConsultaSetorEstoque()
        Try
            txtDescricaoSetorEstoque.Text = ""
            If IsNumeric(txtCodigoSetorEstoque.Text) = False Then Exit Sub
            SetorEstoque.idLojaCadastro = Idloja
            Dim dt As DataTable = SetorEstoque.CarregaSetorEstoque(CDbl(txtCodigoSetorEstoque.Text))
            If dt.Rows.Count > 0 Then txtDescricaoSetorEstoque.Text = dt.Rows(0)("descricao")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub ConsultaOperador()
        Try
            lblNomeOperadorInventario.Text = ""
            If IsNumeric(txtCodigoOperador.Text) = False Then Exit Sub
            Dim dt As DataTable = ConsultaMysqlParametros("select nome from gw_usuarios where excluido=0 and idloja=@p0 and codigo=@p1", Idloja, txtCodigoOperador.Text)
            If dt.Rows.Count > 0 Then lblNomeOperadorInventario.Text = dt.Rows(0)("nome").ToString
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub PesquisaEstoque()
        Try
            FormSetorEstoque = "FORM_INVENTARIO"
            frm_seleciona_setor_estoque.ShowDialog()
            txtCodigoOperador.Focus()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub PesquisaUsuario()
        Try
            FormConsultaPadrao = "OPERADOR INVENTARIO"
            frm_consulta_padrao.ShowDialog()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

#End Region
End Class
