' Keeps a purchase quote's supplier separation in step with the quote and fills the grid used to
' split each product among companies. The quote is chosen by the class fields _idLojaCadastro and
' _numeroCotacao. CriaEstruturaColunaProdutosCotacaoSeparacao calls LimpaSeparacaoFornecedor
' before anything else, so separation rows for suppliers that no longer win a product are retired
' before quantities are read. Product and supplier reach ObtemQtdLancacaProdutoEmpresaSeparacao
' through the fields _qtdProduto, _codigoProduto and _codigoFornecedor, so those fields are set
' before each call. Both methods rethrow any error as a new Exception that carries only the
' message.
Imports MisaLix.MdlFuncoesGerais
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient

Partial Public Class cls_compras_cotacao

#Region "Variaveis"
#End Region

	''' <summary>
	''' Soft-deletes the separation rows of each supplier and product pair whose supplier is no
	''' longer the winner for that product in this quote.
	''' </summary>
	Public Sub LimpaSeparacaoFornecedor()
		Try

			Dim dataTable1 As New DataTable
			Dim dataTable2 As New DataTable

			' The group by returns one row per supplier and product pair, so each pair is checked
			' once however many separation rows it has.
			dataTable1 = RealizaConecaoMysqlDataTable("select * from gw_compras_separacao where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' group by codigo_fornecedor,codigo_produto")

			If dataTable1.Rows.Count > 0 Then
				For i = 0 To dataTable1.Rows.Count - 1
					dataTable2 = RealizaConecaoMysqlDataTable("select id from gw_compras_cotacao_fornecedores where excluido=0 and codigo_fornecedor_vencedor='" & dataTable1.Rows(i).Item("codigo_fornecedor") & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & dataTable1.Rows(i).Item("codigo_produto") & "'")

					' No rows means no live quote line names this supplier as winner for the
					' product. For example, if product 10 was separated for supplier 5 and
					' supplier 7 then won it, the rows for supplier 5 are retired.
					If dataTable2.Rows.Count = 0 Then
						' Rows are kept but marked excluido=1, stamped with the time and the
						' operator. Appending "" turns a Nothing name into an empty string before
						' escaping.
						RealizaConecaoMysqlDataTable("update gw_compras_separacao set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura & "") & "' where excluido=0 and codigo_fornecedor='" & dataTable1.Rows(i).Item("codigo_fornecedor") & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_produto='" & dataTable1.Rows(i).Item("codigo_produto") & "'")
					End If

				Next
			End If

		Catch ex As Exception
			' Only the message is passed on, so callers get the text and not the original
			' exception.
			Throw New Exception(ex.Message)
		End Try
	End Sub

	''' <summary>
	''' Defines the product grid and its company subgrid, then fills the product grid with one row
	''' per quote line that has a winning supplier.
	''' </summary>
	Public Sub CriaEstruturaColunaProdutosCotacaoSeparacao(grdViewProdutoCotacao As GridView, grdControlProdutoCotacao As DevExpress.XtraGrid.GridControl, grdViewSubGrid As GridView)
		Try

			Dim dataTable1 As New DataTable
			Dim dataTableProduto As New DataTable("Produtos")
			Dim dataTableEmpresa As New DataTable("Empresas")
			Dim dtProdutoCotacao As New DataTable
			Dim dtEmpresaCotacao As New DataTable
			Dim dataTable2 As New DataTable

			Dim comboBoxFormaPagamento As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox

			Dim comboBoxFormaPagamentoPrazo As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox

			Dim qtd_lancamento_separacao = 0.0

			' Runs first so that quantities already separated for suppliers who lost a product are
			' not counted below.
			LimpaSeparacaoFornecedor()

			' The column order must match the value order passed to Rows.Add in the loop.
			dataTableProduto.Columns.Add("Código", GetType(Double))
			dataTableProduto.Columns.Add("Descrição", GetType(String))
			dataTableProduto.Columns.Add("Qtd. Compra", GetType(Double))
			dataTableProduto.Columns.Add("Und Compra", GetType(String))
			dataTableProduto.Columns.Add("Qtd. Separação", GetType(Double))
			dataTableProduto.Columns.Add("Qtd. Pendente", GetType(Double))
			dataTableProduto.Columns.Add("Fantasia", GetType(String))
			dataTableProduto.Columns.Add("Código Fornecedor", GetType(Double))

			' These column names match the subgrid columns created below for the "Empresas" level.
			dataTableEmpresa.Columns.Add("Código", GetType(Double))
			dataTableEmpresa.Columns.Add("idLoja", GetType(Double))
			dataTableEmpresa.Columns.Add("Fantasia", GetType(String))
			dataTableEmpresa.Columns.Add("Qtd", GetType(Double))
			dataTableEmpresa.Columns.Add("Und Compra", GetType(String))
			dataTableEmpresa.Columns.Add("Qtd. Compra", GetType(Double))

			comboBoxFormaPagamento.Items.Add("")
			comboBoxFormaPagamento.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor

			' Each call adds one subgrid column under the level "Empresas", named after a column
			' of dataTableEmpresa.
			utilitarios.CriaColunasSubGrid(grdViewSubGrid, grdControlProdutoCotacao, "Empresas", True, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, True, False, False, False, False, True, False, False, False, True, False, False, False, False, False, True, True, False, False, "", DevExpress.Data.SummaryItemType.None)
			utilitarios.CriaColunasSubGrid(grdViewSubGrid, grdControlProdutoCotacao, "Empresas", False, "idLoja", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, True, False, False, False, True, False, False, False, False, True, True, True, False, True, "", DevExpress.Data.SummaryItemType.None)
			utilitarios.CriaColunasSubGrid(grdViewSubGrid, grdControlProdutoCotacao, "Empresas", False, "Fantasia", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, True, False, False, False, True, False, False, False, False, True, True, True, False, True, "", DevExpress.Data.SummaryItemType.None)
			utilitarios.CriaColunasSubGrid(grdViewSubGrid, grdControlProdutoCotacao, "Empresas", False, "Qtd", DevExpress.Utils.FormatType.Numeric, True, True, "", True, True, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, False, False, False, True, True, True, False, True, "", DevExpress.Data.SummaryItemType.None)
			utilitarios.CriaColunasSubGrid(grdViewSubGrid, grdControlProdutoCotacao, "Empresas", False, "Und Compra", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, False, True, True, True, False, False, False, True, False, False, False, False, True, True, True, False, True, "", DevExpress.Data.SummaryItemType.None)
			utilitarios.CriaColunasSubGrid(grdViewSubGrid, grdControlProdutoCotacao, "Empresas", False, "Qtd. Compra", DevExpress.Utils.FormatType.Numeric, True, True, "", True, False, True, False, "", True, 0, True, False, False, False, True, True, True, False, False, False, True, False, False, False, False, True, True, True, False, True, "", DevExpress.Data.SummaryItemType.None)

			' Only lines with a winning supplier (code above 0) are loaded, in the order they were
			' inserted.
			dtProdutoCotacao = RealizaConecaoMysqlDataTable("select codigo_produto,descricao_produto,qtd,und_compra,qtd_divisao,fantasia_fornecedor_vencedor,codigo_fornecedor_vencedor from gw_compras_cotacao_fornecedores where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_cotacao='" & _numeroCotacao & "' and codigo_fornecedor_vencedor>0 order by id asc")

			For i = 0 To dtProdutoCotacao.Rows.Count - 1


				' A positive qtd_divisao takes precedence over qtd. For example, qtd 10 with
				' qtd_divisao 4 gives 4, and qtd 10 with qtd_divisao 0 gives 10.
				If CDbl(dtProdutoCotacao.Rows(i).Item("qtd_divisao")) > 0 Then
					_qtdProduto = dtProdutoCotacao.Rows(i).Item("qtd_divisao")
				Else
					_qtdProduto = dtProdutoCotacao.Rows(i).Item("qtd")
				End If

				' These fields, with _qtdProduto, are set before the calls below, which take no
				' product or supplier arguments.
				_codigoProduto = dtProdutoCotacao.Rows(i).Item("codigo_produto")
				_codigoFornecedor = dtProdutoCotacao.Rows(i).Item("codigo_fornecedor_vencedor")

				qtd_lancamento_separacao = ObtemQtdLancacaProdutoEmpresaSeparacao(0, False, True, False)

				' Pending is the purchase quantity minus a second lookup that differs from the
				' first only in its third flag. For example, 4 minus 1.5 gives 2.5.
				dataTableProduto.Rows.Add(dtProdutoCotacao.Rows(i).Item("codigo_produto"), dtProdutoCotacao.Rows(i).Item("descricao_produto"), _qtdProduto, dtProdutoCotacao.Rows(i).Item("und_compra"), qtd_lancamento_separacao, _qtdProduto - ObtemQtdLancacaProdutoEmpresaSeparacao(0, False, False, False), dtProdutoCotacao.Rows(i).Item("fantasia_fornecedor_vencedor"), dtProdutoCotacao.Rows(i).Item("codigo_fornecedor_vencedor"))
			Next

			' Only the product table is bound, and the subgrid columns are laid out under it.
			grdControlProdutoCotacao.DataSource = dataTableProduto

			grdViewProdutoCotacao.BestFitColumns()
			grdViewSubGrid.BestFitColumns()

		Catch ex As Exception
			Throw New Exception(ex.Message)
		End Try
	End Sub

End Class
