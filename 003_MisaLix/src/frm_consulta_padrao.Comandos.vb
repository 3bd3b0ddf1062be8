' Commands behind a lookup form whose grid rows carry a "Check" cell marked "1" or "0". The shared
' FormConsultaPadrao string picks the mode: it decides which search options the combo offers and
' where checked rows are sent, either into the inventory form or into a purchase quotation.
' CarregaItensSelecionadoLista disables the form and shows progress, walks the checked rows,
' refreshes the target form and then calls Voltar, which re-enables the form and closes it. Every
' method catches exceptions and hands Err.Number and Err.Description to GravaErroGeral.
Imports System.Data.OleDb
Imports System.io
Partial Public Class frm_consulta_padrao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Confirm only delegates to LinhaSelecionada and does nothing else itself.
    ''' </summary>
    Private Sub Confirmar()
        LinhaSelecionada()
    End Sub
    ''' <summary>
    ''' Acts on every grid row whose Check cell is "1". The action is chosen by FormConsultaPadrao,
    ''' and only "INVENTARIO MONTA LISTA" and "PRODUTO COTACAO COMPRAS" do anything per row. With an
    ''' empty grid nothing runs and the form stays open.
    ''' </summary>
    Private Sub CarregaItensSelecionadoLista()

        Try

            txtCriterioPesquisa.Focus()

            If (grdViewConsultaPadrao.RowCount > 0) Then
                ' DoEvents lets the progress bar paint before the form is disabled. Each early
                ' exit below must restore Enabled and hide the bar itself, because Voltar is not
                ' reached on those paths.
                prgControl.Visible = True
                My.Application.DoEvents()
                Me.Enabled = False
                ' Stops before any row is written when VerificaProdutosSelecionados returns False.
                If VerificaProdutosSelecionados() = False Then
                    MsgBox("Necessário selecionar pelo menos 1 produto,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                    Me.Enabled = True
                    prgControl.Visible = False
                    Exit Sub
                End If

                For Linha As Int32 = 0 To grdViewConsultaPadrao.RowCount - 1
                    If grdViewConsultaPadrao.GetRowCellValue(Linha, "Check") = "1" Then

                        Dim TabelaProdutos As New DataTable
                        Dim TabelaFornecedores As New DataTable
                        Dim TabelaItem As New DataTable

                        Select Case FormConsultaPadrao

                            Case "INVENTARIO MONTA LISTA"

                                ' Inventory mode fills the inventory form's code and description,
                                ' looks the product up by its numeric code and saves it with
                                ' Gravar(True). A False result aborts the rest of the loop and
                                ' leaves this form open and enabled, while rows saved earlier stay
                                ' saved.
                                frm_inventario.txtCodigoProduto.Text = grdViewConsultaPadrao.GetRowCellValue(Linha, "Código").ToString
                                frm_inventario.lblDescricaoProduto.Text = grdViewConsultaPadrao.GetRowCellValue(Linha, "Descrição").ToString
                                frm_inventario.PesquisaProduto(CDbl(grdViewConsultaPadrao.GetRowCellValue(Linha, "Código").ToString))
                                If frm_inventario.Gravar(True) = False Then
                                    Me.Enabled = True
                                    prgControl.Visible = False
                                    Exit Sub
                                End If

                            Case "PRODUTO COTACAO COMPRAS" 'COTAÇÃO

                                ' A non-numeric quotation number, for example an empty field,
                                ' becomes 0. The result of GravarProdutoCotacao is written back
                                ' into txtNumeroCotacao, and this line reads that field again for
                                ' each later checked row, so every following row is saved under
                                ' the number the field then holds.
                                cotacaoCompra.IdLojaCadastro = mdllicenca.Idloja
                                cotacaoCompra.numero_cotacao = IIf(Not IsNumeric(frm_cotacao_compras.txtNumeroCotacao.Text), 0, frm_cotacao_compras.txtNumeroCotacao.Text)
                                cotacaoCompra.codigo_produto = CDbl(grdViewConsultaPadrao.GetRowCellValue(Linha, "Código").ToString)
                                cotacaoCompra.descricao_produto = grdViewConsultaPadrao.GetRowCellValue(Linha, "Descrição").ToString
                                produto.IdLojaCadastro = mdllicenca.Idloja
                                ' Group, subgroup and purchase unit are read from the first row
                                ' returned by the product lookup.
                                TabelaProdutos = produto.PesquisaProduto(cotacaoCompra.codigo_produto, False)
                                cotacaoCompra.grupo = TabelaProdutos.Rows(0)("Grupo")
                                cotacaoCompra.subgrupo = TabelaProdutos.Rows(0)("SubGrupo")
                                cotacaoCompra.setor_estoque = frm_cotacao_compras.txtDescricaoEstoque.Text
                                cotacaoCompra.und_compra = TabelaProdutos.Rows(0)("Und_compra")
                                ' Each product enters the quotation with quantity "1".
                                cotacaoCompra.qtd = "1"

                                ' The last price is looked up by the row's product code taken as
                                ' text.
                                cotacaoCompra.ult_preco = ObterUltimoPrecoProduto(grdViewConsultaPadrao.GetRowCellValue(Linha, "Código").ToString)

                                '1°Parte
                                frm_cotacao_compras.txtNumeroCotacao.Text = cotacaoCompra.GravarProdutoCotacao(cotacaoCompra.numero_cotacao, False)

                                '2°Parte - Pesquisando todos os fornecedores pre-cadastrados, e insere cada um na tabela pedido
                                cotacaoCompra.complemento = " excluido = 0 AND finalizado = 0"
                                ' The supplier list comes back filtered by the complemento
                                ' condition set just above. Every supplier found gets its own
                                ' record for this product.
                                TabelaFornecedores = cotacaoCompra.CarregaListaFornecedoresCotacao

                                For i As Int32 = 0 To TabelaFornecedores.Rows.Count - 1
                                    ' A single cotacaoCompra.fornecedores object is refilled on
                                    ' each pass. Any field not assigned in this loop keeps its
                                    ' value from the previous supplier.
                                    cotacaoCompra.fornecedores.codigo_fornecedor = TabelaFornecedores.Rows(i)("codigo_fornecedor")
                                    cotacaoCompra.fornecedores.fantasia = TabelaFornecedores.Rows(i)("fantasia")
                                    cotacaoCompra.fornecedores.razao = TabelaFornecedores.Rows(i)("razao")

                                    ' CodigoFornecedor must be set before
                                    ' CarregaInformacoesFornecedores, which fills DiasPagamento,
                                    ' PrazoEntrega, Telefone and Email for that supplier.
                                    Fornecedor.CodigoFornecedor = TabelaFornecedores.Rows(i)("codigo_fornecedor")
                                    Fornecedor.CarregaInformacoesFornecedores()

                                    'CONDICAO PAGAMENTO
                                    cotacaoCompra.fornecedores.forma_pagamento = Fornecedor.DiasPagamento 'ja pre-cadastrado

                                    'PRAZO RECEBIMENTO
                                    cotacaoCompra.fornecedores.dias_entrega = Fornecedor.PrazoEntrega


                                    ' The last price is fetched again for each supplier and stored
                                    ' as text.
                                    cotacaoCompra.fornecedores.ult_preco = CStr(ObterUltimoPrecoProduto(grdViewConsultaPadrao.GetRowCellValue(Linha, "Código").ToString))

                                    ' The forecast date is today plus the delivery term in days. A
                                    ' term of 5 gives today + 5, and a term of 0 gives today.
                                    If Fornecedor.PrazoEntrega = 0 Then
                                        cotacaoCompra.fornecedores.previsao = Date.Now.Date
                                    Else
                                        cotacaoCompra.fornecedores.previsao = DateAdd(DateInterval.Day, Fornecedor.PrazoEntrega, Date.Now.Date)
                                    End If

                                    cotacaoCompra.fornecedores.telefone = Fornecedor.Telefone
                                    cotacaoCompra.fornecedores.email = Fornecedor.Email
                                    ' The unit price starts at "0" for every supplier record.
                                    cotacaoCompra.fornecedores.unitario = "0"
                                    cotacaoCompra.fornecedores.codigo_produto = CDbl(grdViewConsultaPadrao.GetRowCellValue(Linha, "Código").ToString)
                                    cotacaoCompra.fornecedores.descricao_produto = grdViewConsultaPadrao.GetRowCellValue(Linha, "Descrição").ToString
                                    cotacaoCompra.fornecedores.grupo = cotacaoCompra.grupo
                                    cotacaoCompra.fornecedores.subgrupo = cotacaoCompra.subgrupo
                                    cotacaoCompra.fornecedores.und_compra = cotacaoCompra.und_compra

                                    ' The supplier record is saved under the number currently in
                                    ' txtNumeroCotacao, which is the value returned by
                                    ' GravarProdutoCotacao for this product.
                                    cotacaoCompra.GravarFornecedorCotacao(frm_cotacao_compras.txtNumeroCotacao.Text) '2°PARTE                             

                                Next

                        End Select

                    End If

                Next

                ' This runs once after all rows are processed, so the target form is refreshed a
                ' single time instead of once per row.
                Select Case FormConsultaPadrao
                    Case "INVENTARIO MONTA LISTA"

                        ' Both inventory grids are reloaded using the inventory number shown on
                        ' that form. The sector and operator fields are then locked and given a
                        ' transparent background, and the product code is cleared and focused for
                        ' the next entry.
                        frm_inventario.CarregaInformacoesGrdInventario(frm_inventario.lblNumeroCadastroInventario.Text)
                        frm_inventario.CarregaInformacoesGrdListaInventarioPendentes()
                        frm_inventario.txtCodigoSetorEstoque.Enabled = False
                        frm_inventario.txtDescricaoSetorEstoque.Enabled = False
                        frm_inventario.txtCodigoOperador.Enabled = False
                        frm_inventario.txtDescricaoSetorEstoque.Enabled = False
                        frm_inventario.txtCodigoSetorEstoque.Properties.Appearance.BackColor = Color.Transparent
                        frm_inventario.txtDescricaoSetorEstoque.Properties.Appearance.BackColor = Color.Transparent
                        frm_inventario.txtCodigoOperador.Properties.Appearance.BackColor = Color.Transparent
                        frm_inventario.txtDescricaoSetorEstoque.Properties.Appearance.BackColor = Color.Transparent
                        frm_inventario.txtCodigoProduto.Text = ""
                        frm_inventario.txtCodigoProduto.Focus()

                    Case "PRODUTO COTACAO COMPRAS"

                        ' In quotation mode only the supplier product code on the quotation form
                        ' is cleared.
                        frm_cotacao_compras.txtCodigoProdutoFornecedor.Text = "" 'Voltando para a cotação,limpa

                End Select

                ' Voltar restores Enabled, hides the progress bar and closes this lookup.
                Voltar()
            End If
        Catch ex As Exception
            ' An exception skips Voltar, so the form is not closed here.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub
    ''' <summary>
    ''' Writes "1" to every row's Check cell so that CarregaItensSelecionadoLista processes every
    ''' row.
    ''' </summary>
    Private Sub Todos()
        'Irá selecionar todos os itens de uma determinada lista de produtos
        Try
            If (grdViewConsultaPadrao.RowCount > 0) Then
                For Linha As Int32 = 0 To grdViewConsultaPadrao.RowCount - 1
                    grdViewConsultaPadrao.SetRowCellValue(Linha, "Check", "1")
                Next
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Writes "0" to every row's Check cell. Only the exact value "1" counts as selected.
    ''' </summary>
    Private Sub Desmarcar()
        ' Desmarca todos os itens da lista
        Try
            If (grdViewConsultaPadrao.RowCount > 0) Then
                For Linha As Int32 = 0 To grdViewConsultaPadrao.RowCount - 1
                    grdViewConsultaPadrao.SetRowCellValue(Linha, "Check", "0")
                Next
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Empties the sector combo and the search text and unbinds the grid, so the next search starts
    ''' from nothing.
    ''' </summary>
    Private Sub Limpar()
        'Limpa todos os combobox,e controls do formulario
        Try
            cboSetorPesquisa.Properties.Items.Clear()
            txtCriterioPesquisa.Text = ""
            grdControlConsultaPadrao.DataSource = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Progress is hidden and the form re-enabled before Close. This undoes the state that
    ''' CarregaItensSelecionadoLista sets before its loop.
    ''' </summary>
    Private Sub Voltar()
        Try
            prgControl.Visible = False
            Me.Enabled = True
            Me.Close()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Two independent Select blocks fill cboOpcaoPesquisa. The first is keyed on the chosen sector
    ''' and the second on FormConsultaPadrao. When both match, the second runs last and replaces the
    ''' items. For example, sector "CLIENTES" in mode "PRODUTO ESTOQUE" ends with Descrição, Grupo
    ''' and Subgrupo, and index 0 is selected.
    ''' </summary>
    Private Sub CarregaCombos()
        Try

            Select Case cboSetorPesquisa.Text
                Case "FORNECEDORES"

                    cboOpcaoPesquisa.Enabled = True
                    cboOpcaoPesquisa.Properties.Items.Clear()
                    cboOpcaoPesquisa.Properties.Items.Add("Nome/Fantasia")
                    cboOpcaoPesquisa.Properties.Items.Add("SobreNome/Razão")
                    cboOpcaoPesquisa.Properties.Items.Add("Cnpj/Cpf")
                    cboOpcaoPesquisa.Text = "Nome/Fantasia"

                Case "CLIENTES"

                    cboOpcaoPesquisa.Enabled = True
                    cboOpcaoPesquisa.Properties.Items.Clear()
                    cboOpcaoPesquisa.Properties.Items.Add("Nome/Fantasia")
                    cboOpcaoPesquisa.Properties.Items.Add("SobreNome/Razão")
                    cboOpcaoPesquisa.Properties.Items.Add("Cnpj/Cpf")
                    cboOpcaoPesquisa.Text = "Nome/Fantasia"

                Case "FUNCIONARIOS"

                    cboOpcaoPesquisa.Enabled = True
                    cboOpcaoPesquisa.Properties.Items.Clear()
                    cboOpcaoPesquisa.Properties.Items.Add("Nome")
                    cboOpcaoPesquisa.Properties.Items.Add("SobreNome")
                    cboOpcaoPesquisa.Properties.Items.Add("Cpf")
                    cboOpcaoPesquisa.Text = "Nome"

                ' The combo is emptied and disabled. If a mode below then refills the items, it
                ' stays disabled because the second block never sets Enabled.
                Case "RECEBIMENTOS"
                    'não é necessário criterio de pesquisa
                    cboOpcaoPesquisa.Properties.Items.Clear()
                    cboOpcaoPesquisa.Enabled = False
                    cboOpcaoPesquisa.Text = ""

            End Select

            Select Case FormConsultaPadrao
                ' Operator modes search by name, surname, phone or email, with Nome preselected
                ' through index 0.
                Case "OPERADOR INVENTARIO", "OPERADOR REQUISICAO"

                    cboOpcaoPesquisa.Properties.Items.Clear()
                    cboOpcaoPesquisa.Properties.Items.Add("Nome")
                    cboOpcaoPesquisa.Properties.Items.Add("SobreNome")
                    cboOpcaoPesquisa.Properties.Items.Add("Telefone")
                    cboOpcaoPesquisa.Properties.Items.Add("Email")
                    cboOpcaoPesquisa.SelectedIndex = 0

                Case "PRODUTO INVENTARIO", "PRODUTO ESTOQUE", "PRODUTO ESTOQUE INSUMO", "PRODUTO REQUISICAO",
                    "PRODUTO PRODUCAO", "PRODUTO TRANSFERENCIA", "PRODUTO SOLICITACAO", "PRODUTO FICHA KARDEX", "PRODUTO SOLICITACAO COMPRAS",
                    "PRODUTO COTACAO COMPRAS", "BILHETERIA COBRANCA", "PROCURA DE PRODUTOS TABELA DE PREÇO", "COMPRAS ENTRADA NOTA PRODUTO",
                    "PRODUTO SOLICITACAO TRANSFERENCIA"

                    cboOpcaoPesquisa.Properties.Items.Clear()
                    cboOpcaoPesquisa.Properties.Items.Add("Descrição")
                    cboOpcaoPesquisa.Properties.Items.Add("Grupo")
                    cboOpcaoPesquisa.Properties.Items.Add("Subgrupo")
                    cboOpcaoPesquisa.SelectedIndex = 0

                Case "INVENTARIO MONTA LISTA"

                    cboOpcaoPesquisa.Properties.Items.Clear()
                    cboOpcaoPesquisa.Properties.Items.Add("Descrição")
                    cboOpcaoPesquisa.Properties.Items.Add("Grupo")
                    cboOpcaoPesquisa.Properties.Items.Add("Subgrupo")
                    cboOpcaoPesquisa.Properties.Items.Add("Todos")
                    cboOpcaoPesquisa.SelectedIndex = 0

                Case "FORNECEDOR COTACAO COMPRAS", "CADASTRO DE PRODUTO FORNECEDOR", "COMPRAS ENTRADA NOTA FORNECEDOR"

                    cboOpcaoPesquisa.Properties.Items.Clear()
                    cboOpcaoPesquisa.Properties.Items.Add("Nome/Fantasia")
                    cboOpcaoPesquisa.Properties.Items.Add("SobreNome/Razão")
                    cboOpcaoPesquisa.Properties.Items.Add("Ramo Atividade")
                    cboOpcaoPesquisa.Properties.Items.Add("Todos")
                    cboOpcaoPesquisa.SelectedIndex = 0

            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
    Private Sub LimpaCampos()
        Try

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


End Class
