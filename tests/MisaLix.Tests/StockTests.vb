Imports System.Reflection
Imports Xunit
Imports MisaLix

''' <summary>
''' What the stock and purchasing jobs find in store 1 after the start: its main stock sector (the start
''' creates one for each store it serves), a second sector, a product bought in boxes of 12 and sold by
''' the unit, an ingredient sold by the kilo, and a supplier. All of it goes when the tests end.
''' </summary>
Public Class DadosEstoque
    Implements IDisposable
    Public Const Produto As Integer = 770101, Insumo As Integer = 770102, Produzido As Integer = 770103, Fornecedor As Integer = 770901, Cnpj As String = "11444777000161"
    Public Sub New()
        NaTela(Sub()
                   ' The regional settings of the machines MisaLix runs on: quantities and amounts with comma decimals.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
                   Inicia()
                   Banco("insert into gw_setores_estoque (idloja,descricao,datahora,codigo_operador,nome_operador,principal,excluido,desativado) values (1,'ESTOQUE BAR TESTE',now(),9999,'USUARIO MASTER',0,0,'0')")
                   Banco("insert into gw_produto (idloja,codigo,descricao,grupo,subgrupo,und_compra,und_venda,fator_conversao,preco_compra,valor_venda,excluido,datahora) values " &
                         "(1,@p0,'PRODUTO ESTOQUE TESTE','TESTE','TESTE','CX','UN',12,24,5,0,now()),(1,@p1,'INSUMO ESTOQUE TESTE','TESTE','TESTE','KG','KG',1,10,0,0,now()),(1,@p2,'PRATO PRODUZIDO TESTE','TESTE','TESTE','UN','UN',1,0,30,0,now())", Produto, Insumo, Produzido)
                   Banco("update gw_produto set producao=1 where idloja=1 and codigo=@p0", Produzido)
                   ' The product screen saves every column: flags and counts as 0, texts empty.
                   Dim colunas = Banco("select column_name,data_type from information_schema.columns where table_schema=database() and table_name='gw_produto' and column_name<>'id'").AsEnumerable()
                   Banco("update gw_produto set " & String.Join(",", colunas.Select(Function(c) String.Format("{0}=if(ifnull({0},'')='',{1},{0})", c(0), If(c(1).ToString.Contains("date"), "now()", If(Not c(1).ToString.Contains("text"), "0", "''"))))) & " where idloja=1 and codigo in (@p0,@p1,@p2)", Produto, Insumo, Produzido)
                   ' The supplier's code is its row's number.
                   Banco("insert into gw_fornecedores (idloja,id,cnpj,razao,fantasia,excluido,desativado,email_compras,uf) values (1,@p1,@p0,'FORNECEDOR TESTE LTDA','FORNECEDOR TESTE',0,0,'compras@fornecedor.test','SP')", Cnpj, Fornecedor)
               End Sub)
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        NaTela(Sub()
                   For Each tabela In {"gw_historico_estoque", "gw_estoque_inventario", "gw_estoque_inventario_favorito", "gw_estoque_solicitacao", "gw_requisicaolancamento", "gw_estoque_producao",
                                       "gw_estoque_transferencia", "gw_estoque_transferencia_solicitacao", "gw_compras_solicitacao", "gw_compras_solicitacao_favorito", "gw_compras_cotacao",
                                       "gw_compras_cotacao_fornecedores", "gw_compras_pedido", "gw_compras_separacao", "gw_compras_produto"}
                       Banco("delete from " & tabela & " where codigo_produto in (@p0,@p1,@p2)", Produto, Insumo, Produzido)
                   Next
                   Banco("delete from gw_estoque_producaoinsumos where codigo_produto_principal=@p0", Produzido)
                   Banco("delete from gw_estoque_fichatecnica where codigo_produtomaster=@p0", Produzido)
                   Banco("delete from gw_compras_entrada where cnpj=@p0", Cnpj)
                   Banco("delete from gw_compras_duplicatas where cnpj=@p0", Cnpj)
                   Banco("delete from gw_produto where codigo in (@p0,@p1,@p2)", Produto, Insumo, Produzido)
                   Banco("delete from gw_fornecedores where cnpj=@p0", Cnpj)
                   Banco("delete from gw_setores_estoque where idloja=1 and descricao='ESTOQUE BAR TESTE'")
               End Sub)
    End Sub
End Class

''' <summary>
''' Stock and purchasing behind the licence: each screen of the Estoque and Compras menus and their
''' reports opens inside the main screen and loads from evrafen; each job saves its rows; then the rules they rest on.
''' </summary>
Public Class StockTests
    Implements IClassFixture(Of DadosEstoque)
    Private Const Produto = DadosEstoque.Produto, Insumo = DadosEstoque.Insumo, Produzido = DadosEstoque.Produzido, Fornecedor = DadosEstoque.Fornecedor
    Private Const Central = "ESTOQUE CENTRAL", Bar = "ESTOQUE BAR TESTE"

    ''' <summary>Runs the job on the UI thread; a failure carries the program's messages shown meanwhile.</summary>
    Private Shared Sub Executa(acao As Action)
        NaTela(Sub()
                   Mensagens.Clear()
                   Try
                       acao()
                   Catch ex As Exception
                       Throw New Exception(ex.Message & " | Mensagens: " & String.Join(" | ", Mensagens), ex)
                   End Try
               End Sub)
    End Sub

    Private Shared Function Abre(Of T As Form)(botao As String) As T
        Return DirectCast(PeloMenu(botao, GetType(T).Name), T)
    End Function

    ''' <summary>The product's balance in sale units in the sector today, as the stock history gives it.</summary>
    Private Shared Function Saldo(codigo As Integer, Optional setor As String = Central) As Double
        Dim historico As New cls_historico_estoque
        historico.Produto.IdLojaCadastro = "1" : historico.Produto.CodigoProduto = codigo : historico.Produto.SetorEstoque = setor
        historico.Data.DataEstoque = Date.Today
        historico.ObterQuantidadeProduto(True)
        Return historico.Produto.QtdUndVenda
    End Function

    ''' <summary>Counts the product in the sector today, as an inventory does (the stock a job starts from).</summary>
    Private Shared Sub PoeEstoque(codigo As Integer, qtdVenda As Double, Optional setor As String = Central)
        Dim historico As New cls_historico_estoque
        historico.Produto.IdLojaCadastro = "1" : historico.Produto.CodigoProduto = codigo : historico.Produto.SetorEstoque = setor
        historico.Produto.NomeFantasiaEmpresaOperacao = NomeFantasia
        historico.DadosEstoque.setorEstoque = setor : historico.DadosEstoque.SetorOperacao = SetorOperacao.INVENTARIO
        historico.Data.DataEstoque = Date.Today
        historico.Produto.QtdTotalVendaInformada = qtdVenda : historico.Produto.QtdTotalCompraInformada = qtdVenda
        historico.DadosEstoque.DescricaoOperacao = "CONTAGEM DE TESTE" : historico.DadosEstoque.NumeroReferencia = 0
        historico.GravaProdutoEstoqueNovo()
    End Sub

    Private Shared Function CodigoSetor(setor As String) As String
        Return Valor("select id from gw_setores_estoque where excluido=0 and idloja=1 and descricao=@p0", setor).ToString
    End Function

    Private Shared Function Linhas(grade As DevExpress.XtraGrid.GridControl) As List(Of DataRow)
        Return CType(grade.DataSource, DataTable).Rows.Cast(Of DataRow)().ToList()
    End Function

    <Theory>
    <InlineData("BarButtonItem86", "frm_inventario")>
    <InlineData("BarButtonItem91", "frm_estoque_solicitacao_mercadoria")>
    <InlineData("BarButtonItem88", "frm_requisicao_mercadoria")>
    <InlineData("BarButtonItem89", "frm_producao")>
    <InlineData("BarButtonItem90", "frm_transferencia_estoque")>
    <InlineData("BarButtonItem44", "frm_solicitacao_transferencia_estoque")>
    <InlineData("btnCadastroFichaTecnica", "frm_ficha_tecnica")>
    <InlineData("BarButtonItem92", "frm_ficha_kardex")>
    <InlineData("btnRastreamentoProduto", "frm_rastreamento_produto")>
    <InlineData("btnComprasSolicitacao", "frm_solicitacao_compras")>
    <InlineData("btnComprasCotacao", "frm_cotacao_compras")>
    <InlineData("btnComprasCalendario", "frm_compras_entrega")>
    <InlineData("btnEntradaNotaFiscal", "frm_compras_entrada_nota")>
    <InlineData("btnComprasGestorNfe", "frm_compras_gestor")>
    <InlineData("BarButtonItem58", "frm_relatorio_estoque_setor_estoque")>
    <InlineData("BarButtonItem4", "frm_relatorio_estoque_inventario")>
    <InlineData("BarButtonItem33", "frm_relatorio_estoque_requisicao_mercadoria")>
    <InlineData("BarButtonItem59", "frm_relatorio_estoque_producao")>
    <InlineData("BarButtonItem34", "frm_relatorio_estoque_posicao")>
    <InlineData("BarButtonItem35", "frm_relatorio_estoquetransferencia")>
    <InlineData("BarButtonItem76", "frm_relatorio_solicitacao_transferencia")>
    <InlineData("BarButtonItem96", "frm_relatorio_solicitacao_requisicao")>
    <InlineData("BarButtonItem5", "frm_relatorio_compras")>
    <InlineData("BarButtonItem50", "frm_relatorio_compras_cotacao")>
    <InlineData("BarButtonItem61", "frm_relatorio_compras_solicitacao")>
    <InlineData("BarButtonItem93", "frm_solicitacao_compras")>
    <InlineData("BarButtonItem94", "frm_cotacao_compras")>
    <InlineData("BarButtonItem97", "frm_compras_entrega")>
    <InlineData("BarButtonItem26", "frm_relatorio_cadFichaTecnica")>
    <InlineData("btnFichaKardexRelatorio", "frm_ficha_kardex")>
    Public Sub MenuAbreATelaDoEstoqueECompras(botao As String, tela As String)
        Executa(Sub()
                   PeloMenu(botao, tela).Close()
                   Assert.DoesNotContain(Mensagens, Function(m) m.Contains("Acesso insuficiente") OrElse m.Contains("erro interno"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AnaliseDeComprasAbreEmJanelaComAsLojas()
        Executa(Sub()
                   Dim colunas = ""
                   QuandoAbrir(Of frm_compras_analise)(Sub(f)
                                                           colunas = String.Join(",", f.GridView2.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().Select(Function(c) c.FieldName))
                                                           f.Close()
                                                       End Sub)
                   Entra("1", "1").BarButtonItem54.PerformClick()
                   Assert.Equal("Check,Id,Fantasia", colunas)
               End Sub)
    End Sub

    ''' <summary>A product sold today whose conversion factor was left at 0 is suggested for purchase in the quantity sold.</summary>
    <Fact>
    Public Sub AnaliseDeComprasSugereOVendidoDoProdutoSemFator()
        Executa(Sub()
                   Banco("insert into gw_produto (idloja,codigo,descricao,und_compra,und_venda,fator_conversao,qtd_estoque_minima,excluido) values (1,770104,'PRODUTO SEM FATOR TESTE','UN','UN',0,0,0)")
                   Banco("insert into gw_produto_mov (idloja,codigo_produto,descricao,qtd,data_base,excluido) values (1,770104,'PRODUTO SEM FATOR TESTE',2.5,curdate(),0)")
                   Try
                       Dim sugestao As Object = Nothing
                       QuandoAbrir(Of frm_compras_analise)(Sub(f)
                                                               Try
                                                                   f.GridView2.SetRowCellValue(0, "Check", "1")
                                                                   f.BarLargeButtonItem1.PerformClick()
                                                                   sugestao = CType(f.grdcontrol.DataSource, DataTable).Select("[Código]=770104").Single()("Sugestão de Compra")
                                                               Finally
                                                                   f.Close()
                                                               End Try
                                                           End Sub)
                       Entra("1", "1").BarButtonItem54.PerformClick()
                       Assert.Equal(2.5, CDbl(sugestao))
                   Finally
                       Banco("delete from gw_produto_mov where idloja=1 and codigo_produto=770104")
                       Banco("delete from gw_produto where idloja=1 and codigo=770104")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SolicitacaoDeCompraGravaFinalizaEImprime()
        Executa(Sub()
                   Dim tela = Abre(Of frm_solicitacao_compras)("btnComprasSolicitacao")
                   tela.txtDescricaoEstoque.Text = "ESTOQUE CENTRAL"
                   tela.txtCodigoProduto.Text = Produto.ToString
                   Chama(tela, "PesquisaProduto")
                   Assert.Equal("PRODUTO ESTOQUE TESTE", tela.txtDescricaoProduto.Text)
                   Assert.Equal("CX", tela.txtTipoQtd.Text)
                   tela.txtQuantidadeSolicitacao.Text = "3"
                   tela.btnAdicionarProdutoSolicitacao.PerformClick()
                   Dim numero = tela.txtNumeroSolicitacao.Text
                   Assert.Equal(3D, CDec(Valor("select qtd from gw_compras_solicitacao where excluido=0 and finalizado=0 and idloja=1 and numero_solicitacao=@p0 and codigo_produto=@p1 and und='CX'", numero, Produto)))
                   Assert.Single(Linhas(tela.grdControlProdutosSolicitacao))
                   Dim paginas = Previa()
                   Respostas.Enqueue("Yes")
                   tela.btnFinalizarSolicitacao.PerformClick()
                   Assert.Equal(1, CInt(Valor("select finalizado from gw_compras_solicitacao where excluido=0 and numero_solicitacao=@p0 and codigo_produto=@p1", numero, Produto)))
                   Assert.True(paginas() > 0)
                   Assert.Equal("", tela.txtNumeroSolicitacao.Text)
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub InventarioContaEFinalizaNoHistorico()
        Executa(Sub()
                   Dim tela = Abre(Of frm_inventario)("BarButtonItem86")
                   tela.txtCodigoSetorEstoque.Text = CodigoSetor(Central)
                   Assert.Equal("ESTOQUE CENTRAL", tela.txtDescricaoSetorEstoque.Text)
                   tela.txtCodigoOperador.Text = "1"
                   Assert.Equal("ADMINISTRADOR", tela.lblNomeOperadorInventario.Text)
                   tela.PesquisaProduto(Produto)
                   Assert.Equal("PRODUTO ESTOQUE TESTE", tela.lblDescricaoProduto.Text)
                   tela.txtQtdCompra.Text = "2" : tela.txtQtdVenda.Text = "5"
                   tela.btnAdicionarProdutoInventario.PerformClick()
                   Dim numero = tela.lblNumeroCadastroInventario.Text
                   Assert.Equal(29D, CDec(Valor("select qtd_total_venda from gw_estoque_inventario where excluido=0 and finalizado=0 and idloja=1 and numero_inventario=@p0 and codigo_produto=@p1", numero, Produto)))
                   Respostas.Enqueue("Yes")
                   Mensagens.Clear()
                   tela.btnFinalizarInventario.PerformClick()
                   Assert.Equal(1, CInt(Valor("select finalizado from gw_estoque_inventario where excluido=0 and numero_inventario=@p0 and idloja=1", numero)))
                   Assert.Equal(29.0, Saldo(Produto))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>A goods request, made by an operator whose name holds an apostrophe, is saved under that name and finalised.</summary>
    <Fact>
    Public Sub SolicitacaoDeMercadoriaGravaEFinaliza()
        Executa(Sub()
                   Dim tela = Abre(Of frm_estoque_solicitacao_mercadoria)("BarButtonItem91")
                   Dim nome = NomeUsuarioAbertura
                   NomeUsuarioAbertura = "JOAO D'AVILA"
                   Try
                       tela.txtDescricaoEstoque.Text = Central
                       Chama(tela, "CarregaSetorEstoque")
                       Assert.True(IsNumeric(tela.txtCodigoSetorEstoque.Text))
                       tela.txtCodigoProduto.Text = Produto.ToString
                       Chama(tela, "PesquisaProduto")
                       Assert.Equal("PRODUTO ESTOQUE TESTE", tela.lblDescricaoProduto.Text)
                       tela.txtQtdCompra.Text = "1" : tela.txtQtdVenda.Text = "2" : tela.txtQuantidadeSolicitacao.Text = "14"
                       tela.btnAdicionarProdutoSolicitacao.PerformClick()
                       Dim numero = tela.lblNumeroSolicitacao.Text
                       Assert.Equal(14D, CDec(Valor("select total_geral from gw_estoque_solicitacao where excluido=0 and idloja=1 and numero_solicitacao=@p0 and codigo_produto=@p1", numero, Produto)))
                       Dim paginas = Previa()
                       Respostas.Enqueue("Yes")
                       tela.btnFinalizarSolicitacao.PerformClick()
                       Assert.Equal(1, CInt(Valor("select finalizado from gw_estoque_solicitacao where excluido=0 and idloja=1 and numero_solicitacao=@p0 and codigo_produto=@p1", numero, Produto)))
                       Assert.Equal("JOAO D'AVILA", Valor("select nome_operador from gw_estoque_solicitacao where excluido=0 and idloja=1 and numero_solicitacao=@p0 and codigo_produto=@p1", numero, Produto))
                       Assert.True(paginas() > 0)
                       tela.Close()
                   Finally
                       NomeUsuarioAbertura = nome
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub RequisicaoDeSaidaLevaDeUmSetorAoOutro()
        Executa(Sub()
                   PoeEstoque(Produto, 30)
                   Dim central0 = Saldo(Produto), bar0 = Saldo(Produto, Bar)
                   Dim tela = Abre(Of frm_requisicao_mercadoria)("BarButtonItem88")
                   tela.txtDescricaoEstoqueSaida.Text = Central
                   tela.cboTipoOperacao.Text = "SAIDA"
                   tela.txtDescricaoEstoqueEntrada.Text = Bar
                   tela.txtCodigoOperador.Text = "1"
                   tela.txtCodigoProduto.Text = Produto.ToString
                   Chama(tela, "PesquisaProduto")
                   Assert.Equal("30,000", tela.lblEstoqueAtual.Text)
                   tela.txtQtdVenda.Text = "6"
                   tela.btnGravaProduto.PerformClick()
                   Dim numero = tela.lblNumeroRequisicao.Text
                   Assert.True(IsNumeric(numero))
                   Assert.Single(Linhas(tela.grdControlProdutos))
                   ' And 9,5 kg of the ingredient: its R$ 95,00 and the product's R$ 12,00 make a total at the foot wider than every cell.
                   PoeEstoque(Insumo, 10)
                   tela.txtCodigoProduto.Text = Insumo.ToString
                   Chama(tela, "PesquisaProduto")
                   tela.txtQtdVenda.Text = "9,5"
                   tela.btnGravaProduto.PerformClick()
                   Assert.Equal(2, Linhas(tela.grdControlProdutos).Count)
                   Respostas.Enqueue("Yes")
                   tela.btnFinalizaRequisicao.PerformClick()
                   Assert.Equal(1, CInt(Valor("select count(*) from gw_requisicaolancamento where excluido=0 and finalizado=1 and idloja=1 and numero_requisicao=@p0 and codigo_produto=@p1", numero, Produto)))
                   Assert.Equal(central0 - 6, Saldo(Produto))
                   Assert.Equal(bar0 + 6, Saldo(Produto, Bar))
                   tela.Close()
                   ' The requisitions report shows it as typed: 6 units at the unit's share of the box's price (24 / 12).
                   Dim relatorio = Abre(Of frm_relatorio_estoque_requisicao_mercadoria)("BarButtonItem33")
                   relatorio.btnGerar.PerformClick()
                   Dim linha = Linhas(relatorio.grdControlRelatorio).Single(Function(r) r("Nº Requisição").ToString = numero AndAlso CInt(r("Código")) = Produto)
                   Assert.Equal({6D, 12D}, {CDec(linha("Qtd")), CDec(linha("Total"))})
                   Assert.Equal("UN", linha("Und").ToString)
                   ' Every cell and the total at the foot read whole: the columns keep their fitted width and the grid scrolls sideways.
                   Espera()
                   Dim grade = relatorio.grdControlRelatorio.Controls.OfType(Of DataGridView)().Single()
                   Dim rodape = String.Format("{0:c2}", Linhas(relatorio.grdControlRelatorio).Sum(Function(r) CDec(r("Total"))))
                   For Each coluna As DataGridViewColumn In grade.Columns
                       Dim textos = grade.Rows.Cast(Of DataGridViewRow).Select(Function(r) TextRenderer.MeasureText(r.Cells(coluna.Index).FormattedValue.ToString, New Font(r.Cells(coluna.Index).InheritedStyle.Font,
                                        If(relatorio.grdViewRelatorio.IsGroupRow(relatorio.grdViewRelatorio.GetVisibleRowHandle(r.Index)), FontStyle.Bold, FontStyle.Regular))).Width).ToList()
                       If coluna.HeaderText = "Total" Then textos.Add(TextRenderer.MeasureText(rodape, grade.Font).Width)
                       Assert.True(textos.Max() < coluna.Width, coluna.HeaderText & ": " & textos.Max() & " px em " & coluna.Width)
                   Next
                   Assert.Equal(grade.Columns.Cast(Of DataGridViewColumn).Sum(Function(c) c.Width) > grade.ClientSize.Width, grade.Controls.OfType(Of HScrollBar)().Single().Visible)
                   relatorio.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RequisicaoRetornadaDevolveCadaProduto()
        Executa(Sub()
                   PoeEstoque(Produto, 30) : PoeEstoque(Insumo, 10)
                   Dim tela = Abre(Of frm_requisicao_mercadoria)("BarButtonItem88")
                   tela.txtDescricaoEstoqueSaida.Text = Central
                   tela.cboTipoOperacao.Text = "SAIDA"
                   tela.txtDescricaoEstoqueEntrada.Text = Bar
                   tela.txtCodigoOperador.Text = "1"
                   For Each item In {Produto, Insumo}
                       tela.txtCodigoProduto.Text = item.ToString
                       Chama(tela, "PesquisaProduto")
                       tela.txtQtdVenda.Text = "2"
                       tela.btnGravaProduto.PerformClick()
                   Next
                   Dim numero = tela.lblNumeroRequisicao.Text
                   Respostas.Enqueue("Yes")
                   tela.btnFinalizaRequisicao.PerformClick()
                   Assert.Equal({28.0, 8.0}, {Saldo(Produto), Saldo(Insumo)})
                   ' Returned with a reason: each product of it comes back to the sector it left.
                   tela.TabControlRequisicaoMercadoria.SelectedTabPage = tela.Aba_Realizadas
                   Dim realizadas = CType(tela.grdControlRealizadas.DataSource, DataTable)
                   tela.grdViewRealizadas.FocusedRowHandle = realizadas.Rows.IndexOf(realizadas.Select("[Nº Ctrl]=" & numero)(0))
                   QuandoAbrir(Of frm_motivo_exclusao)(Sub(motivo)
                                                            motivo.txtMotivo.Text = "DEVOLVIDA AO ESTOQUE"
                                                            motivo.btnGravar.PerformClick()
                                                        End Sub)
                   tela.btnRetornarRequisicao.PerformClick()
                   Assert.Equal({30.0, 10.0}, {Saldo(Produto), Saldo(Insumo)})
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FichaTecnicaGravaInsumoEOCustoDoProduto()
        Executa(Sub()
                   Dim tela = Abre(Of frm_ficha_tecnica)("btnCadastroFichaTecnica")
                   tela.txtCodigoProdutoFicha.Text = Produzido.ToString
                   Chama(tela, "PesquisaProdutoFicha")
                   Assert.Equal("PRATO PRODUZIDO TESTE", tela.txtDescricaoFicha.Text)
                   tela.txtCodigoProdutoInsumo.Text = Insumo.ToString
                   Chama(tela, "PesquisaProdutoInsumo")
                   Assert.Equal("INSUMO ESTOQUE TESTE", tela.txtDescricaoInsumo.Text)
                   tela.txtQtdInsumo.Text = "0,5" : tela.txtRendimentoBruto.Text = "0,5"
                   Chama(tela, "GravaInsumo")
                   Assert.Equal(0.5D, CDec(Valor("select qtd from gw_estoque_fichatecnica where excluido=0 and idloja=1 and codigo_produtomaster=@p0 and codigo_insumo=@p1", Produzido, Insumo)))
                   Assert.Single(Linhas(tela.grdControlInsumoProdutoFichaTecnica))
                   tela.btnGravar.PerformClick()
                   Assert.Equal(5D, CDec(Valor("select preco_compra from gw_produto where excluido=0 and idloja=1 and codigo=@p0", Produzido)))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>Removing an input from the sheet in store 1 leaves the same sheet line of another store.</summary>
    <Fact>
    Public Sub FichaTecnicaExcluiInsumoSoDaLoja()
        Executa(Sub()
                   Try
                       Banco("insert into gw_estoque_fichatecnica (idloja,codigo_produtomaster,codigo_insumo,qtd,excluido,datahora) values (2,@p0,@p1,1,0,now())", Produzido, Insumo)
                       Dim tela = Abre(Of frm_ficha_tecnica)("btnCadastroFichaTecnica")
                       tela.txtCodigoProdutoFicha.Text = Produzido.ToString
                       Chama(tela, "PesquisaProdutoFicha")
                       tela.txtCodigoProdutoInsumo.Text = Insumo.ToString
                       Chama(tela, "PesquisaProdutoInsumo")
                       tela.txtQtdInsumo.Text = "0,5" : tela.txtRendimentoBruto.Text = "0,5"
                       Chama(tela, "GravaInsumo")
                       tela.grdViewInsumoProdutoFichaTecnica.FocusedRowHandle = 0
                       Respostas.Enqueue("Yes")
                       Chama(tela, "ExcluirInsumo")
                       Assert.Empty(Linhas(tela.grdControlInsumoProdutoFichaTecnica))
                       Assert.Equal(1, CInt(Valor("select count(*) from gw_estoque_fichatecnica where excluido=0 and idloja=2 and codigo_produtomaster=@p0 and codigo_insumo=@p1", Produzido, Insumo)))
                       tela.Close()
                   Finally
                       Banco("delete from gw_estoque_fichatecnica where idloja=2 and codigo_produtomaster=@p0", Produzido)
                   End Try
               End Sub)
    End Sub

    ''' <summary>A product saved from the products screen takes a technical sheet with two inputs.</summary>
    <Fact>
    Public Sub ProdutoGravadoPelaTelaLevaFichaTecnicaComDoisInsumos()
        Executa(Sub()
                   Try
                       Dim cadastro = Abre(Of frm_cadastro_produto_venda)("btnCadastroProdutoVenda")
                       cadastro.txtDescricao.Text = "prato da ficha teste" : cadastro.cmbUnidadeVenda.Text = "UN" : cadastro.txtPrecoVenda.Text = "32,50"
                       cadastro.btnGravarProduto.PerformClick()
                       Dim codigo = cadastro.txtCodigo.Text
                       cadastro.Close()
                       Dim tela = Abre(Of frm_ficha_tecnica)("btnCadastroFichaTecnica")
                       tela.txtCodigoProdutoFicha.Text = codigo
                       Chama(tela, "PesquisaProdutoFicha")
                       Assert.Equal("PRATO DA FICHA TESTE", tela.txtDescricaoFicha.Text)
                       For Each item In {Insumo, Produto}
                           tela.txtCodigoProdutoInsumo.Text = item.ToString
                           Chama(tela, "PesquisaProdutoInsumo")
                           tela.txtQtdInsumo.Text = "0,25" : tela.txtRendimentoBruto.Text = "0,25"
                           Chama(tela, "GravaInsumo")
                       Next
                       Assert.Equal(2, Linhas(tela.grdControlInsumoProdutoFichaTecnica).Count)
                       Assert.Equal(2, CInt(Valor("select count(*) from gw_estoque_fichatecnica where excluido=0 and idloja=1 and codigo_produtomaster=@p0", codigo)))
                       tela.Close()
                   Finally
                       Banco("delete from gw_estoque_fichatecnica where codigo_produtomaster in (select codigo from gw_produto where descricao='PRATO DA FICHA TESTE')")
                       Banco("delete from gw_produto where descricao='PRATO DA FICHA TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ProducaoGastaOsInsumosEEntraOProduto()
        Executa(Sub()
                   Banco("insert into gw_estoque_fichatecnica (idloja,codigo_produtomaster,descricao_produtomaster,codigo_insumo,descricao_insumo,und_insumo,und_vendainsumo,qtd,rendimento_bruto,rendimento_liquido,rendimento_receita,fator,preco_compra,valor_custo,valor_bruto,excluido,datahora) " &
                         "select 1,@p0,'PRATO PRODUZIDO TESTE',@p1,'INSUMO ESTOQUE TESTE','KG','KG',0.5,0.5,0.5,1,1,10,10,5,0,now() from dual where not exists (select id from gw_estoque_fichatecnica where excluido=0 and idloja=1 and codigo_produtomaster=@p0)", Produzido, Insumo)
                   PoeEstoque(Insumo, 10)
                   Dim insumo0 = Saldo(Insumo), prato0 = Saldo(Produzido, Bar)
                   Dim tela = Abre(Of frm_producao)("BarButtonItem89")
                   tela.txtDescricaoEstoqueSaida.Text = Central
                   tela.txtDescricaoEstoqueEntrada.Text = Bar
                   tela.txtCodigoProduto.Text = Produzido.ToString
                   Chama(tela, "PesquisaProduto")
                   Assert.Equal("PRATO PRODUZIDO TESTE", tela.txtDescricaoProduto.Text)
                   tela.txtQuantidadeProducao.Text = "4"
                   tela.btnAdicionarProdutoProducao.PerformClick()
                   Dim numero = tela.txtNumeroProducao.Text
                   Assert.Equal(2D, CDec(Valor("select sum(qtd) from gw_estoque_producaoinsumos where idloja=1 and numero_producao=@p0 and codigo_produto=@p1", numero, Insumo)))
                   Dim paginas = Previa()
                   Respostas.Enqueue("Yes")
                   tela.btnFinalizaProducao.PerformClick()
                   Assert.Equal(insumo0 - 2, Saldo(Insumo))
                   Assert.Equal(prato0 + 4, Saldo(Produzido, Bar))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>A line added to the sheet after the product went into the production: the production still finishes, the product enters.</summary>
    <Fact>
    Public Sub ProducaoFinalizaComLinhaDaFichaIncluidaDepois()
        Executa(Sub()
                   Try
                       Banco("insert into gw_estoque_fichatecnica (idloja,codigo_produtomaster,descricao_produtomaster,codigo_insumo,descricao_insumo,und_insumo,und_vendainsumo,qtd,rendimento_bruto,rendimento_liquido,rendimento_receita,fator,preco_compra,valor_custo,valor_bruto,excluido,datahora) " &
                             "select 1,@p0,'PRATO PRODUZIDO TESTE',@p1,'INSUMO ESTOQUE TESTE','KG','KG',0.5,0.5,0.5,1,1,10,10,5,0,now() from dual where not exists (select id from gw_estoque_fichatecnica where excluido=0 and idloja=1 and codigo_produtomaster=@p0)", Produzido, Insumo)
                       PoeEstoque(Insumo, 10)
                       Dim prato0 = Saldo(Produzido, Bar)
                       Dim tela = Abre(Of frm_producao)("BarButtonItem89")
                       tela.txtDescricaoEstoqueSaida.Text = Central
                       tela.txtDescricaoEstoqueEntrada.Text = Bar
                       tela.txtCodigoProduto.Text = Produzido.ToString
                       Chama(tela, "PesquisaProduto")
                       tela.txtQuantidadeProducao.Text = "4"
                       tela.btnAdicionarProdutoProducao.PerformClick()
                       Banco("insert into gw_estoque_fichatecnica (idloja,codigo_produtomaster,codigo_insumo,qtd,rendimento_bruto,rendimento_liquido,rendimento_receita,excluido,datahora) values (1,@p0,@p1,1,1,1,1,0,now())", Produzido, Produto)
                       Dim paginas = Previa()
                       Respostas.Enqueue("Yes")
                       tela.btnFinalizaProducao.PerformClick()
                       Assert.Equal(prato0 + 4, Saldo(Produzido, Bar))
                       tela.Close()
                   Finally
                       Banco("delete from gw_estoque_fichatecnica where idloja=1 and codigo_produtomaster=@p0 and codigo_insumo=@p1", Produzido, Produto)
                   End Try
               End Sub)
    End Sub

    ''' <summary>A product with days of validity (the screen shows its due date): the production is saved.</summary>
    <Fact>
    Public Sub ProducaoDeProdutoComValidadeGravaOVencimento()
        Executa(Sub()
                   Dim numero = ""
                   Try
                       Banco("update gw_produto set dias_vencimento=3 where idloja=1 and codigo=@p0", Produzido)
                       Banco("insert into gw_estoque_fichatecnica (idloja,codigo_produtomaster,descricao_produtomaster,codigo_insumo,descricao_insumo,und_insumo,und_vendainsumo,qtd,rendimento_bruto,rendimento_liquido,rendimento_receita,fator,preco_compra,valor_custo,valor_bruto,excluido,datahora) " &
                             "select 1,@p0,'PRATO PRODUZIDO TESTE',@p1,'INSUMO ESTOQUE TESTE','KG','KG',0.5,0.5,0.5,1,1,10,10,5,0,now() from dual where not exists (select id from gw_estoque_fichatecnica where excluido=0 and idloja=1 and codigo_produtomaster=@p0)", Produzido, Insumo)
                       Dim tela = Abre(Of frm_producao)("BarButtonItem89")
                       tela.txtDescricaoEstoqueSaida.Text = Central
                       tela.txtDescricaoEstoqueEntrada.Text = Bar
                       tela.txtCodigoProduto.Text = Produzido.ToString
                       Chama(tela, "PesquisaProduto")
                       tela.txtQuantidadeProducao.Text = "2"
                       tela.btnAdicionarProdutoProducao.PerformClick()
                       numero = tela.txtNumeroProducao.Text
                       Assert.Equal(2D, CDec(Valor("select qtd from gw_estoque_producao where excluido=0 and idloja=1 and numero_producao=@p0 and codigo_produto=@p1", numero, Produzido)))
                       Assert.Equal(Date.Today.AddDays(3), CDate(Valor("select validade from gw_estoque_producao where excluido=0 and idloja=1 and numero_producao=@p0 and codigo_produto=@p1", numero, Produzido)))
                       tela.Close()
                   Finally
                       Banco("update gw_produto set dias_vencimento=0 where idloja=1 and codigo=@p0", Produzido)
                       Banco("delete from gw_estoque_producaoinsumos where idloja=1 and numero_producao=@p0", numero)
                       Banco("delete from gw_estoque_producao where idloja=1 and numero_producao=@p0", numero)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub TransferenciaLevaOEstoqueAoSetorDeEntrada()
        Executa(Sub()
                   PoeEstoque(Produto, 24)
                   Dim central0 = Saldo(Produto), bar0 = Saldo(Produto, Bar)
                   Dim tela = Abre(Of frm_transferencia_estoque)("BarButtonItem90")
                   tela.txtCodigoLojaSaida.Text = "1" : tela.txtDescricaoLojaSaida.Text = NomeFantasia : tela.txtDescricaoEstoqueSaida.Text = Central
                   tela.txtCodigoLojaEntrada.Text = "1" : tela.txtDescricaoLojaEntrada.Text = NomeFantasia : tela.txtDescricaoEstoqueEntrada.Text = Bar
                   tela.txtCodigoEstoqueSaida.Text = CodigoSetor(Central) : tela.txtCodigoEstoqueEntrada.Text = CodigoSetor(Bar)
                   tela.txtCodigoProduto.Text = Produto.ToString
                   Chama(tela, "PesquisaProduto")
                   Assert.Equal("PRODUTO ESTOQUE TESTE", tela.lblDescricaoProduto.Text)
                   tela.txtQtdCompra.Text = "1"
                   tela.btnAdicionarProdutoTranferencia.PerformClick()
                   Dim numero = tela.lblNumeroTranferenciaMercadoria.Text
                   Assert.Equal(12D, CDec(Valor("select qtd_geral from gw_estoque_transferencia where excluido=0 and numero_transferencia=@p0 and codigo_produto=@p1", numero, Produto)))
                   Respostas.Enqueue("Yes")
                   tela.btnFinalizarTransferencia.PerformClick()
                   Assert.Equal(1, CInt(Valor("select finalizado from gw_estoque_transferencia where excluido=0 and numero_transferencia=@p0 and codigo_produto=@p1", numero, Produto)))
                   Assert.Equal(central0 - 12, Saldo(Produto))
                   Assert.Equal(bar0 + 12, Saldo(Produto, Bar))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>A transfer whose product was deleted in the receiving store since: it is not marked returned, as no movement can bring the stock back.</summary>
    <Fact>
    Public Sub TransferenciaNaoRetornaProdutoExcluidoNaLojaDeEntrada()
        Executa(Sub()
                   Try
                       PoeEstoque(Produto, 24)
                       Dim tela = Abre(Of frm_transferencia_estoque)("BarButtonItem90")
                       tela.txtCodigoLojaSaida.Text = "1" : tela.txtDescricaoLojaSaida.Text = NomeFantasia : tela.txtDescricaoEstoqueSaida.Text = Central
                       tela.txtCodigoLojaEntrada.Text = "1" : tela.txtDescricaoLojaEntrada.Text = NomeFantasia : tela.txtDescricaoEstoqueEntrada.Text = Bar
                       tela.txtCodigoEstoqueSaida.Text = CodigoSetor(Central) : tela.txtCodigoEstoqueEntrada.Text = CodigoSetor(Bar)
                       tela.txtCodigoProduto.Text = Produto.ToString
                       Chama(tela, "PesquisaProduto")
                       tela.txtQtdCompra.Text = "1"
                       tela.btnAdicionarProdutoTranferencia.PerformClick()
                       Dim numero = tela.lblNumeroTranferenciaMercadoria.Text
                       Respostas.Enqueue("Yes")
                       tela.btnFinalizarTransferencia.PerformClick()
                       Banco("update gw_produto set excluido=1 where idloja=1 and codigo=@p0", Produto)
                       tela.TabControlTranferencia.SelectedTabPage = tela.aba_transferenciasRealizadas
                       Dim realizadas = CType(tela.grdControlTransferenciasRealizadas.DataSource, DataTable)
                       tela.grdViewTransferenciasRealizadas.FocusedRowHandle = realizadas.Rows.IndexOf(realizadas.Select("[Nº de Transferência]=" & numero)(0))
                       Chama(tela, "CarregaInformacoesgrdProdutosTransferenciasRealizadas")
                       Respostas.Enqueue("Yes")
                       tela.btnRetornarTransferencia.PerformClick()
                       Assert.Equal(1, CInt(Valor("select finalizado from gw_estoque_transferencia where excluido=0 and numero_transferencia=@p0 and codigo_produto=@p1", numero, Produto)))
                       tela.Close()
                   Finally
                       Banco("update gw_produto set excluido=0 where idloja=1 and codigo=@p0", Produto)
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' A transfer of two products to another store, one of them deleted since in the receiving store: the return moves
    ''' nothing back and leaves the transfer done; with the product back, the return moves each product back once.
    ''' </summary>
    <Fact>
    Public Sub TransferenciaParaOutraLojaNaoRetornaPelaMetadeComProdutoExcluidoNaLojaDeEntrada()
        Executa(Sub()
                   Banco("insert into gw_empresasatende (idloja,fantasia,razao) values (2,'LOJA 2 TESTE','LOJA 2 TESTE')")
                   Banco("insert into gw_setores_estoque (idloja,descricao,datahora,codigo_operador,nome_operador,principal,excluido,desativado) values (2,@p0,now(),9999,'USUARIO MASTER',0,0,'0')", Bar)
                   Dim colunas = String.Join(",", Banco("select column_name from information_schema.columns where table_schema=database() and table_name='gw_produto' and column_name not in ('id','idloja')").AsEnumerable().Select(Function(c) c(0).ToString))
                   Banco("insert into gw_produto (idloja," & colunas & ") select 2," & colunas & " from gw_produto where idloja=1 and codigo in (@p0,@p1)", Produto, Insumo)
                   Try
                       PoeEstoque(Produto, 24) : PoeEstoque(Insumo, 5)
                       Dim tela = Abre(Of frm_transferencia_estoque)("BarButtonItem90")
                       tela.txtCodigoLojaSaida.Text = "1" : tela.txtDescricaoLojaSaida.Text = NomeFantasia : tela.txtDescricaoEstoqueSaida.Text = Central
                       tela.txtCodigoLojaEntrada.Text = "2" : tela.txtDescricaoLojaEntrada.Text = "LOJA 2 TESTE" : tela.txtDescricaoEstoqueEntrada.Text = Bar
                       tela.txtCodigoEstoqueSaida.Text = CodigoSetor(Central) : tela.txtCodigoEstoqueEntrada.Text = Valor("select id from gw_setores_estoque where excluido=0 and idloja=2 and descricao=@p0", Bar).ToString
                       For Each item In {Produto, Insumo}
                           tela.txtCodigoProduto.Text = item.ToString
                           Chama(tela, "PesquisaProduto")
                           tela.txtQtdCompra.Text = "1"
                           tela.btnAdicionarProdutoTranferencia.PerformClick()
                       Next
                       Dim numero = tela.lblNumeroTranferenciaMercadoria.Text
                       Respostas.Enqueue("Yes")
                       tela.btnFinalizarTransferencia.PerformClick()
                       Assert.Equal(2, CInt(Valor("select count(*) from gw_estoque_transferencia where excluido=0 and finalizado=1 and numero_transferencia=@p0", numero)))
                       Banco("update gw_produto set excluido=1 where idloja=2 and codigo=@p0", Insumo)
                       Dim retorna = Sub()
                                         tela.TabControlTranferencia.SelectedTabPage = tela.aba_transferenciasRealizadas
                                         Dim realizadas = CType(tela.grdControlTransferenciasRealizadas.DataSource, DataTable)
                                         tela.grdViewTransferenciasRealizadas.FocusedRowHandle = realizadas.Rows.IndexOf(realizadas.Select("[Nº de Transferência]=" & numero)(0))
                                         Chama(tela, "CarregaInformacoesgrdProdutosTransferenciasRealizadas")
                                         Respostas.Enqueue("Yes")
                                         tela.btnRetornarTransferencia.PerformClick()
                                     End Sub
                       retorna()
                       Assert.Equal(0, CInt(Valor("select count(*) from gw_historico_estoque where numero_operacao=@p0 and descricao_operacao like 'Retorno%'", numero)))
                       Assert.Equal(2, CInt(Valor("select count(*) from gw_estoque_transferencia where excluido=0 and finalizado=1 and numero_transferencia=@p0", numero)))
                       Banco("update gw_produto set excluido=0 where idloja=2 and codigo=@p0", Insumo)
                       retorna()
                       Assert.Equal(0, CInt(Valor("select count(*) from gw_estoque_transferencia where excluido=0 and finalizado=1 and numero_transferencia=@p0", numero)))
                       Assert.Equal({24.0, 5.0}, {Saldo(Produto), Saldo(Insumo)})
                       tela.Close()
                   Finally
                       Banco("delete from gw_produto where idloja=2 and codigo in (@p0,@p1)", Produto, Insumo)
                       Banco("delete from gw_setores_estoque where idloja=2 and descricao=@p0", Bar)
                       Banco("delete from gw_empresasatende where fantasia='LOJA 2 TESTE'")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SolicitacaoDeTransferenciaGravaEFinaliza()
        Executa(Sub()
                   Dim tela = Abre(Of frm_solicitacao_transferencia_estoque)("BarButtonItem44")
                   tela.txtCodigoLoja.Text = "1" : tela.txtLojaTransferencia.Text = NomeFantasia
                   tela.txtDescricaoSetorEstoqueSolicitacao.Text = Bar
                   tela.txtCodigoProduto.Text = Produto.ToString
                   Chama(tela, "PesquisaProduto")
                   tela.txtQtdCompra.Text = "2"
                   Chama(tela, "CalculaQuantidade")
                   Assert.Equal(24.0, CDbl(tela.txtQuantidade.Text))
                   tela.btnGravarProduto.PerformClick()
                   Dim numero = tela.lblNumeroSolicitacaoTransferencia.Text
                   Assert.Equal(Bar, Valor("select setor_estoque from gw_estoque_transferencia_solicitacao where excluido=0 and numero_solicitacao=@p0 and codigo_produto=@p1", numero, Produto))
                   Respostas.Enqueue("Yes")
                   tela.btnFinalizarSolicitacao.PerformClick()
                   Assert.Equal(1, CInt(Valor("select finalizado from gw_estoque_transferencia_solicitacao where excluido=0 and numero_solicitacao=@p0 and codigo_produto=@p1", numero, Produto)))
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FichaKardexERastreamentoMostramOsMovimentos()
        Executa(Sub()
                   PoeEstoque(Insumo, 7)
                   Dim kardex = Abre(Of frm_ficha_kardex)("BarButtonItem92")
                   kardex.txtDescricaoSetorEstoque.Text = Central
                   kardex.txtCodigoProduto.Text = Insumo.ToString
                   Assert.Equal("INSUMO ESTOQUE TESTE", kardex.lblDescricao.Text)
                   kardex.dtpDataInicial.EditValue = Date.Today.AddDays(-1) : kardex.dtpDataFinal.EditValue = Date.Today
                   Chama(kardex, "CarregaFichaKardex")
                   Assert.NotEmpty(Linhas(kardex.grdControlFichaKardex))
                   kardex.Close()
                   Dim rastreamento = Abre(Of frm_rastreamento_produto)("btnRastreamentoProduto")
                   Assert.Contains(Central, rastreamento.cboSetorEstoque.Properties.Items.Cast(Of Object)().Select(Function(i) i.ToString))
                   rastreamento.cboSetorEstoque.Text = Central
                   rastreamento.btnGerar.PerformClick()
                   Assert.Contains(Linhas(rastreamento.grdControlRastreamento), Function(r) r.ItemArray.Any(Function(v) v.ToString = "INSUMO ESTOQUE TESTE"))
                   rastreamento.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CotacaoComUmFornecedorViraPedido()
        Executa(Sub()
                   Dim tela = Abre(Of frm_cotacao_compras)("btnComprasCotacao")
                   tela.tabControlCotacao.SelectedTabPage = tela.aba_Cotacao
                   tela.cboFornecedorProduto.SelectedIndex = 0
                   tela.txtCodigoProdutoFornecedor.Text = Produto.ToString
                   Assert.Equal("PRODUTO ESTOQUE TESTE", tela.txtDescricaoProdutoFornecedor.Text)
                   tela.txtQuantidade.Text = "4"
                   tela.btnAdicionarProdutoFornecedorCotacao.PerformClick()
                   Dim numero = tela.txtNumeroCotacao.Text
                   Assert.Equal(4D, CDec(Valor("select qtd from gw_compras_cotacao where excluido=0 and idloja=1 and numero_cotacao=@p0 and codigo_produto=@p1", numero, Produto)))
                   tela.cboFornecedorProduto.SelectedIndex = 1
                   ' The supplier delivers in 5 days and asks for an order of at least 50,00: each goes to its own column.
                   Banco("update gw_fornecedores set prazo_entrega=5,minimo_entrega=50 where cnpj=@p0", DadosEstoque.Cnpj)
                   tela.txtCodigoProdutoFornecedor.Text = Fornecedor.ToString
                   Assert.Equal("FORNECEDOR TESTE", tela.txtDescricaoProdutoFornecedor.Text)
                   tela.btnAdicionarProdutoFornecedorCotacao.PerformClick()
                   Banco("update gw_fornecedores set prazo_entrega=0,minimo_entrega=0 where cnpj=@p0", DadosEstoque.Cnpj)
                   Assert.Equal(1, CInt(Valor("select count(*) from gw_compras_cotacao_fornecedores where excluido=0 and idloja=1 and numero_cotacao=@p0 and codigo_fornecedor=@p1", numero, Fornecedor)))
                   Assert.Equal(5, CInt(Valor("select dias_entrega from gw_compras_cotacao_fornecedores where excluido=0 and idloja=1 and numero_cotacao=@p0 and codigo_fornecedor=@p1", numero, Fornecedor)))
                   Chama(tela, "AlteraValorFornecedor", numero, Produto.ToString, Fornecedor, 20.0, 80.0)
                   Chama(tela, "CarregaInformacoesGrdProdutosCotacao", False, False)
                   Respostas.Enqueue("Yes")
                   Mensagens.Clear()
                   Chama(tela, "FinalizaCotacaoGeraPedido")
                   Assert.Equal({"Deseja finalizar a cotação Nº " & numero & " ?"}, Mensagens)
                   Dim pedido = Banco("select numero_pedido,codigo_vencedor,total from gw_compras_cotacao where excluido=0 and idloja=1 and numero_cotacao=@p0 and codigo_produto=@p1", numero, Produto).Rows(0)
                   Assert.True(CDbl(pedido("numero_pedido")) > 0)
                   Assert.Equal(CDbl(Fornecedor), CDbl(pedido("codigo_vencedor")))
                   Assert.Equal(80D, CDec(pedido("total")))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' Two suppliers of a quotation with the same trade name: the product grid shows a price column for each, and the
    ''' supplier whose price wins is the one the finished quotation keeps.
    ''' </summary>
    <Fact>
    Public Sub CotacaoComDoisFornecedoresDeMesmaFantasiaMostraOsDois()
        Executa(Sub()
                   Banco("insert into gw_fornecedores (idloja,id,cnpj,razao,fantasia,excluido,desativado,email_compras,uf) values (1,770902,'11444777000242','FORNECEDOR TESTE FILIAL LTDA','FORNECEDOR TESTE',0,0,'filial@fornecedor.test','SP')")
                   Try
                       Dim tela = Abre(Of frm_cotacao_compras)("btnComprasCotacao")
                       tela.tabControlCotacao.SelectedTabPage = tela.aba_Cotacao
                       tela.cboFornecedorProduto.SelectedIndex = 0
                       tela.txtCodigoProdutoFornecedor.Text = Produto.ToString
                       tela.txtQuantidade.Text = "4"
                       tela.btnAdicionarProdutoFornecedorCotacao.PerformClick()
                       Dim numero = tela.txtNumeroCotacao.Text
                       tela.cboFornecedorProduto.SelectedIndex = 1
                       For Each codigo In {Fornecedor, 770902}
                           tela.txtCodigoProdutoFornecedor.Text = codigo.ToString
                           tela.btnAdicionarProdutoFornecedorCotacao.PerformClick()
                       Next
                       Chama(tela, "AlteraValorFornecedor", numero, Produto.ToString, 770902, 20.0, 80.0)
                       Chama(tela, "AlteraValorFornecedor", numero, Produto.ToString, Fornecedor, 25.0, 100.0)
                       Chama(tela, "CarregaInformacoesGrdProdutosCotacao", False, False)
                       Dim precos = tela.grdViewProdutosCotacao.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().Where(Function(c) IsNumeric(c.Tag) AndAlso CDbl(c.Tag) > 0 AndAlso Not c.FieldName.StartsWith("Obs.")).OrderBy(Function(c) CDbl(c.Tag)).ToList()
                       Assert.Equal({CDbl(Fornecedor), 770902.0}, precos.Select(Function(c) CDbl(c.Tag)))
                       Assert.Equal({25.0, 20.0}, precos.Select(Function(c) CDbl(tela.grdViewProdutosCotacao.GetRowCellValue(0, c.FieldName))))
                       tela.btnAnalisarProduto.PerformClick()
                       Respostas.Enqueue("Yes")
                       Assert.True(CBool(Chama(tela, "FinalizaCotacao")))
                       Assert.Equal(770902.0, CDbl(Valor("select codigo_vencedor from gw_compras_cotacao where excluido=0 and idloja=1 and numero_cotacao=@p0 and codigo_produto=@p1", numero, Produto)))
                       tela.Close()
                   Finally
                       Banco("delete from gw_fornecedores where id=770902")
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The quotation report of two suppliers whose trade names begin with the same 20 letters: each keeps its own price and
    ''' totals, and the lower total is the best.
    ''' </summary>
    <Fact>
    Public Sub RelatorioDaCotacaoSeparaFornecedoresDeNomesParecidos()
        Executa(Sub()
                   Banco("insert into gw_compras_cotacao_fornecedores (idloja,numero_cotacao,codigo_fornecedor,codigo_produto,descricao_produto,fantasia,razao,qtd,unitario,total,und_compra,nome_operador,datahora,excluido) values " &
                         "(1,770604,@p0,@p1,'PRODUTO ESTOQUE TESTE','FORNECEDOR TESTE DO CENTRO','FORNECEDOR TESTE LTDA',2,24,48,'CX','USUARIO MASTER',now(),0),(1,770604,770902,@p1,'PRODUTO ESTOQUE TESTE','FORNECEDOR TESTE DO BAIRRO','FORNECEDOR TESTE FILIAL LTDA',2,20,40,'CX','USUARIO MASTER',now(),0)", Fornecedor, Produto)
                   ConfiguracaoSistema.Compras.NumeroCotacao = 770604
                   Dim relatorio As New rpt_compras_cotacao
                   Dim paginas = Previa()
                   relatorio.ShowPreviewDialog()
                   Assert.True(paginas() > 0)
                   Dim linha = CType(relatorio.DataSource, DataTable).Rows.Cast(Of DataRow)().Single()
                   Dim totais = linha.Table.Columns.Cast(Of DataColumn)().Where(Function(c) c.ColumnName.StartsWith("Total")).Select(Function(c) CDbl(linha(c))).OrderBy(Function(v) v)
                   Assert.Equal({40.0, 48.0}, totais)
                   Assert.Equal(40.0, CDbl(linha("melhor")))
               End Sub)
    End Sub

    ''' <summary>
    ''' Separating an authorised quotation between the stores: the quantity typed for the store is kept at the winning
    ''' supplier's price and leaves only the rest pending.
    ''' </summary>
    <Fact>
    Public Sub SeparacaoDaCotacaoAutorizadaParaALoja()
        Executa(Sub()
                   Banco("insert into gw_compras_cotacao (idloja,numero_cotacao,codigo_produto,descricao_produto,qtd,unitario,total,und_compra,codigo_vencedor,fantasia_vencedor,previsao,datahora,finalizado,autorizado,pendente,pedido_gerado,excluido) " &
                         "values (1,770601,@p0,'PRODUTO ESTOQUE TESTE',5,24,120,'CX',@p1,'FORNECEDOR TESTE',curdate(),now(),1,1,0,0,0)", Produto, Fornecedor)
                   Banco("insert into gw_compras_cotacao_fornecedores (idloja,numero_cotacao,codigo_fornecedor,codigo_produto,fantasia,razao,unitario,excluido) values (1,770601,@p0,@p1,'FORNECEDOR TESTE','FORNECEDOR TESTE LTDA',24,0)", Fornecedor, Produto)
                   Dim tela = Abre(Of frm_cotacao_compras)("btnComprasCotacao")
                   Chama(tela, "CarregaInformacoesGrdCotacoesAutorizadas")
                   Dim autorizadas = Linhas(tela.grdControlCotacoesAutorizadas)
                   tela.grdViewCotacoesAutorizadas.FocusedRowHandle = autorizadas.FindIndex(Function(r) CDbl(r("Nº da cotação")) = 770601)
                   Dim pendente As String = Nothing
                   QuandoAbrir(Of frm_cotacao_compras_separacao)(Sub(d)
                                                                     d.grdViewProdutosCotacoesAutorizadas.FocusedRowHandle = 0
                                                                     Chama(d, "CarregaProdutoPedidoAutorizado")
                                                                     d.txtQuantidadeProdutoLancamento.Text = "2"
                                                                     d.btnGravaSeparacao.PerformClick()
                                                                     pendente = Linhas(d.grdControlProdutosCotacoesAutorizadas).Single()("Qtd. Pendente").ToString
                                                                     d.Close()
                                                                 End Sub)
                   tela.btnSeparaEmpresa.PerformClick()
                   Assert.Equal("3", pendente)
                   Dim separado = Banco("select qtd,total,idloja_separada,codigo_fornecedor from gw_compras_separacao where excluido=0 and numero_cotacao=770601 and codigo_produto=@p0", Produto).Rows
                   Assert.Equal(1, separado.Count)
                   Assert.Equal({2D, 48D, 1D, CDec(Fornecedor)}, {CDec(separado(0)(0)), CDec(separado(0)(1)), CDec(separado(0)(2)), CDec(separado(0)(3))})
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' The purchase orders' table adapter saves an order line changed in its table, and an update by the id alone changes
    ''' nothing.
    ''' </summary>
    <Fact>
    Public Sub AdaptadorDePedidosGravaALinhaAlterada()
        Executa(Sub()
                   Banco("insert into gw_compras_pedido (idloja,numero_cotacao,numero_pedido,nome_operador,datahora,codigo_produto,descricao_produto,qtd,und_compra,unitario,subtotal,total,codigo_fornecedor,fantasia_fornecedor,razao_fornecedor,previsao_entrega,observacao_estoque,excluido) " &
                         "values (1,770605,770605,'USUARIO MASTER',now(),@p0,'PRODUTO ESTOQUE TESTE',2,'CX',24,48,48,@p1,'FORNECEDOR TESTE','FORNECEDOR TESTE LTDA',curdate(),'',0)", Produto, Fornecedor)
                   Dim id = Valor("select id from gw_compras_pedido where numero_cotacao=770605 and codigo_produto=@p0", Produto)
                   Dim fonte = Banco("select * from gw_compras_pedido where id=@p0", id).Rows(0)
                   ' The order lines as the adapter fills them: its columns and the row's id.
                   Dim tabela As New evrafenDataSet1.gw_compras_pedidoDataTable
                   tabela.Columns.Add("id", GetType(Long))
                   Dim linha = tabela.NewRow()
                   For Each coluna As DataColumn In tabela.Columns
                       linha(coluna) = fonte(coluna.ColumnName)
                   Next
                   tabela.Rows.Add(linha)
                   tabela.AcceptChanges()
                   linha("observacao_estoque") = "ENTREGAR PELA MANHA"
                   Dim adaptador As New evrafenDataSet1TableAdapters.gw_compras_pedidoTableAdapter
                   Assert.Equal(1, adaptador.Update(tabela))
                   adaptador.Update(CLng(id))
                   Dim gravado = Banco("select observacao_estoque,qtd,total,fantasia_fornecedor from gw_compras_pedido where id=@p0", id).Rows(0)
                   Assert.Equal({"ENTREGAR PELA MANHA", "2", "48", "FORNECEDOR TESTE"}, {gravado(0).ToString, CDec(gravado(1)).ToString("0"), CDec(gravado(2)).ToString("0"), gravado(3).ToString})
               End Sub)
    End Sub

    <Fact>
    Public Sub CalendarioMostraOPedidoAtrasadoEConfirmaAEntrega()
        Executa(Sub()
                   Dim ontem = Date.Today.AddDays(-1)
                   Banco("insert into gw_compras_cotacao (idloja,numero_cotacao,numero_pedido,pedido_gerado,finalizado,excluido,entregue,codigo_produto,descricao_produto,qtd,unitario,total,codigo_vencedor,fantasia_vencedor,previsao,obs_estoque) values " &
                         "(1,770001,770001,1,1,0,0,@p0,'PRODUTO ESTOQUE TESTE',2,24,48,@p1,'FORNECEDOR TESTE',@p2,'DOCA 2')", Produto, Fornecedor, ontem)
                   Dim tela = Abre(Of frm_compras_entrega)("btnComprasCalendario")
                   Assert.True(CInt(tela.txtTotalEntregaAtraso.Text) >= 1)
                   ' The calendar prints as shown, on a day with no orders too.
                   tela.schlrControlCalendarioEntrega.Start = ontem.AddYears(-1)
                   Chama(tela, "CarregaDadosEntrega")
                   Dim paginas = Previa()
                   tela.btnImprimirCalendario.PerformClick()
                   Assert.True(paginas() > 0)
                   tela.schlrControlCalendarioEntrega.Start = ontem
                   Chama(tela, "CarregaDadosEntrega")
                   Dim dia = Linhas(tela.grdControlFornecedoresEntrega)
                   Dim linha = dia.FindIndex(Function(r) CDbl(r("Nº Pedido")) = 770001)
                   Assert.Equal("ATRASADO", dia(linha)("Situação").ToString)
                   tela.grdViewFornecedoresEntrega.FocusedRowHandle = linha
                   Chama(tela, "CarregaProdutosPedido")
                   Assert.Equal("DOCA 2", tela.txtMemoObservacao.Text)
                   Respostas.Enqueue("Yes")
                   tela.ConfirmaEntrega()
                   Assert.Equal(1, CInt(Valor("select entregue from gw_compras_cotacao where idloja=1 and numero_pedido=770001")))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>Types a manual invoice of the test supplier with the product (2 boxes at 24,00) on the goods-in screen.</summary>
    Private Shared Function NotaManual(numero As String, Optional subGrupo As String = "TESTE") As frm_compras_entrada_nota
        Dim tela = Abre(Of frm_compras_entrada_nota)("btnEntradaNotaFiscal")
        tela.txtNumeroNotaFiscal.Text = numero : tela.txtModeloNf.Text = "55" : tela.txtSerieNf.Text = "1" : tela.dtpEmissao.EditValue = Date.Today
        tela.txtCodigoFornecedor.Text = Fornecedor.ToString : tela.txtFantasiaFornecedor.Text = "FORNECEDOR TESTE"
        tela.txtRazaoFornecedor.Text = "FORNECEDOR TESTE LTDA" : tela.txtCnpjFornecedor.Text = DadosEstoque.Cnpj
        tela.txtPlanoConta1Fornecedor.Text = "DESPESAS" : tela.txtPlanoConta2Fornecedor.Text = "COMPRAS"
        tela.txtCodigoProduto.Text = Produto.ToString : tela.txtDescricaoProduto.Text = "PRODUTO ESTOQUE TESTE"
        tela.txtQtd.Text = "2" : tela.txtValorUnitario.Text = "24" : tela.txtFator.Text = "12"
        tela.cmbUndCompra.Text = "CX" : tela.cmbUndVenda.Text = "UN" : tela.txtGrupo.Text = "TESTE" : tela.txtSubGrupo.Text = subGrupo
        tela.txtPlano1.Text = "DESPESAS" : tela.txtPlano2.Text = "COMPRAS" : tela.chkEstoque.Checked = True
        Chama(tela, "GravaItem", False)
        tela.txtValorProduto.Text = "48" : tela.txtValorNfe.Text = "48"
        Return tela
    End Function

    <Fact>
    Public Sub EntradaDeNotaFinalizaComEstoqueEDuplicatas()
        Executa(Sub()
                   Dim central0 = Saldo(Produto)
                   Dim tela = NotaManual("770501")
                   Dim controle = tela.txtNumeroControle.Text
                   Assert.Equal(2D, CDec(Valor("select qcom from gw_compras_produto where excluido=0 and idloja=1 and identradanfe=@p0 and codigo_produto=@p1", controle, Produto)))
                   tela.txtNumeroDupliacata.Text = "1" : tela.dtpVencimento.EditValue = Date.Today.AddDays(30) : tela.txtValorDupliacata.Text = "48"
                   Chama(tela, "GravaDuplicata")
                   Assert.Single(Linhas(tela.grdControlDupliacata))
                   Respostas.Enqueue("Yes")
                   Chama(tela, "FinalizarNfe")
                   Assert.Equal(1, CInt(Valor("select finalizado from gw_compras_entrada where excluido=0 and idloja=1 and id=@p0", controle)))
                   Assert.Equal(central0 + 24, Saldo(Produto))
                   tela.Close()
                   Dim gestor = Abre(Of frm_compras_gestor)("btnComprasGestorNfe")
                   gestor.cmbOpcaoProcura.Text = "Nº NFe" : gestor.txtCriterio.Text = "770501"
                   gestor.btnConsultaCriterio.PerformClick()
                   Assert.Single(Linhas(gestor.grdControlNfe))
                   gestor.Close()
               End Sub)
    End Sub

    ''' <summary>A manual invoice's product line typed with a subgroup holding an apostrophe is saved with that subgroup.</summary>
    <Fact>
    Public Sub NotaManualGravaSubgrupoComApostrofo()
        Executa(Sub()
                   Dim tela = NotaManual("770505", "PAO D'AGUA")
                   Assert.Equal("PAO D'AGUA", Valor("select subgrupo1 from gw_compras_produto where excluido=0 and idloja=1 and identradanfe=@p0 and codigo_produto=@p1", tela.txtNumeroControle.Text, Produto))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>While a manual invoice is being typed, a pending order picked from the list does not become the invoice's order.</summary>
    <Fact>
    Public Sub PedidoEscolhidoComNotaEmLancamentoNaoViraOPedidoDaNota()
        Executa(Sub()
                   Banco("insert into gw_compras_cotacao (idloja,numero_cotacao,numero_pedido,pedido_gerado,autorizado,finalizado,excluido,entregue,codigo_produto,descricao_produto,qtd,unitario,total,codigo_vencedor,fantasia_vencedor,previsao) values " &
                         "(1,770002,770002,1,1,1,0,0,@p0,'PRODUTO ESTOQUE TESTE',2,24,48,@p1,'FORNECEDOR TESTE',curdate())", Produto, Fornecedor)
                   Try
                       Dim tela = NotaManual("770504")
                       Chama(tela, "CarregaListaPedidosPendentes")
                       tela.grdViewPedidoPendentes.FocusedRowHandle = Linhas(tela.grdControlPedidosPendentes).FindIndex(Function(r) CDbl(r("Nº Pedido")) = 770002)
                       Chama(tela, "CarregaPedidoSelecionadoLista")
                       Assert.Equal("", tela.txtNumeroPedido.Text)
                       tela.Close()
                   Finally
                       Banco("delete from gw_compras_cotacao where idloja=1 and numero_pedido=770002")
                   End Try
               End Sub)
    End Sub

    ''' <summary>The purchase report: by supplier, an invoice of 110,00 with 10,00 added by hand shows 10,00 of additions and 100,00 of
    ''' products; by product without the average, a product bought at two prices shows a row for each price.</summary>
    <Fact>
    Public Sub RelatorioDeComprasContaOAcrescimoUmaVezESeparaOsPrecos()
        Executa(Sub()
                   Banco("insert into gw_compras_entrada (idloja,cnpj,nfe_numero,serie,data_base,nome_fornecedor,razao_social,codigo_fornecedor,acrescimo_manual,total_nfe,finalizado,excluido) " &
                         "values (1,@p0,770502,'1',curdate(),'FORNECEDOR TESTE','FORNECEDOR TESTE LTDA',@p1,10,110,1,0)", DadosEstoque.Cnpj, Fornecedor)
                   Dim tela = Abre(Of frm_relatorio_compras)("BarButtonItem5")
                   tela.dtpinicial.EditValue = Date.Today : tela.dtpfinal.EditValue = Date.Today
                   tela.grdViewRelatorios.FocusedRowHandle = tela.grdViewRelatorios.GetRowHandle(Linhas(tela.grdControlRelatorios).FindIndex(Function(r) r("Comando").ToString = "Compras por Fornecedor"))
                   tela.btnGerar.PerformClick()
                   Dim nota = Linhas(tela.grdControlCompras).Single(Function(r) CDbl(r("Nº Nota")) = 770502)
                   Assert.Equal(10D, CDec(nota("Acréscimo")))
                   Assert.Equal(100D, CDec(nota("V.Produto")))
                   ' By product without the average, the product bought at two prices on the invoice gives a row for each price.
                   Banco("insert into gw_compras_produto (idloja,identradanfe,nfe_numero,codigo_produto,xProd,qCom,vUnCom,vProd,uCom,data_base,finalizado,excluido) values " &
                         "(1,@p0,770502,@p1,'PRODUTO ESTOQUE TESTE',2,10,20,'CX',curdate(),1,0),(1,@p0,770502,@p1,'PRODUTO ESTOQUE TESTE',2,20,40,'CX',curdate(),1,0)", nota("id"), Produto)
                   tela.optMedia.SelectedIndex = 1
                   tela.grdViewRelatorios.FocusedRowHandle = tela.grdViewRelatorios.GetRowHandle(Linhas(tela.grdControlRelatorios).FindIndex(Function(r) r("Comando").ToString = "Compras por Produto"))
                   tela.btnGerar.PerformClick()
                   Assert.Equal({20D, 40D}, Linhas(tela.grdControlCompras).Where(Function(r) CDbl(r("Nº Nota")) = 770502).Select(Function(r) CDec(r("V.Produto"))).OrderBy(Function(v) v))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>The invoice manager's product editor: the subgroup and cost centre typed go to the finished invoice's product line.</summary>
    <Fact>
    Public Sub GestorAlteraGrupoEPlanoDoProdutoDaNota()
        Executa(Sub()
                   Dim tela = NotaManual("770503")
                   Dim controle = tela.txtNumeroControle.Text
                   tela.txtNumeroDupliacata.Text = "1" : tela.dtpVencimento.EditValue = Date.Today.AddDays(30) : tela.txtValorDupliacata.Text = "48"
                   Chama(tela, "GravaDuplicata")
                   Respostas.Enqueue("Yes")
                   Chama(tela, "FinalizarNfe")
                   tela.Close()
                   Dim gestor = Abre(Of frm_compras_gestor)("btnComprasGestorNfe")
                   gestor.cmbOpcaoProcura.Text = "Nº NFe" : gestor.txtCriterio.Text = "770503"
                   gestor.btnConsultaCriterio.PerformClick()
                   gestor.grdViewNfe.FocusedRowHandle = 0
                   Chama(gestor, "CarregaProdutoNfe")
                   gestor.grdViewProdutos.FocusedRowHandle = 0
                   Dim lido As String = Nothing
                   QuandoAbrir(Of frm_compras_gestor_produto)(Sub(d)
                                                                  lido = d.lblDescricao.Text & "|" & d.txtFator.Text
                                                                  d.txtSubGrupo.Text = "SUB GESTOR TESTE" : d.txtPlano2.Text = "MERCADORIAS"
                                                                  Depois(d, Sub() d.btnGravar.PerformClick())
                                                              End Sub)
                   gestor.btnCustoProduto.PerformClick()
                   Assert.Equal("PRODUTO ESTOQUE TESTE|12", lido)
                   Assert.Contains("Operação concluída com sucesso!", Mensagens)
                   Dim linha = Banco("select subgrupo1,plano1,plano2,prod_fator from gw_compras_produto where excluido=0 and idloja=1 and identradanfe=@p0 and codigo_produto=@p1", controle, Produto).Rows(0)
                   Assert.Equal({"SUB GESTOR TESTE", "DESPESAS", "MERCADORIAS", "12"}, {linha(0).ToString, linha(1).ToString, linha(2).ToString, CDec(linha(3)).ToString("0")})
                   gestor.Close()
               End Sub)
    End Sub

    ''' <summary>A goods-in NF-e XML from an issuer not registered yet adds it as a supplier and changes no other.</summary>
    <Fact>
    Public Sub XmlDeEmitenteNovoCadastraOFornecedorSemMudarOutros()
        Const Emitente = "11444777000323"
        Dim xml = IO.Path.Combine(IO.Path.GetTempPath(), "nfe-emitente-novo.xml")
        IO.File.WriteAllText(xml, "<nfeProc xmlns=""http://www.portalfiscal.inf.br/nfe""><NFe><infNFe Id=""NFe35000011444777000323550010007706011770601010"" versao=""4.00"">" &
            "<ide><cUF>35</cUF><cNF>77060101</cNF><natOp>VENDA</natOp><mod>55</mod><serie>1</serie><nNF>770601</nNF><dhEmi>" & Date.Today.ToString("yyyy-MM-dd") & "T10:00:00-03:00</dhEmi><tpNF>1</tpNF><idDest>1</idDest><cMunFG>3550308</cMunFG><tpImp>1</tpImp><tpEmis>1</tpEmis><cDV>0</cDV><tpAmb>1</tpAmb><finNFe>1</finNFe><indFinal>0</indFinal><indPres>0</indPres><procEmi>0</procEmi><verProc>1</verProc></ide>" &
            "<emit><CNPJ>" & Emitente & "</CNPJ><xNome>Emitente Novo Ltda</xNome><xFant>Emitente Novo</xFant><enderEmit><xLgr>Rua X</xLgr><nro>1</nro><xBairro>Centro</xBairro><cMun>3550308</cMun><xMun>Sao Paulo</xMun><UF>SP</UF><CEP>01001000</CEP><cPais>1058</cPais><xPais>Brasil</xPais><fone>1133334444</fone></enderEmit><IE>ISENTO</IE><CRT>1</CRT></emit>" &
            "<dest><CNPJ>" & CnpjEmpresa & "</CNPJ><xNome>" & RazaoSocial & "</xNome><enderDest><xLgr>Rua A</xLgr><nro>10</nro><xBairro>Centro</xBairro><cMun>3550308</cMun><xMun>Sao Paulo</xMun><UF>SP</UF></enderDest><indIEDest>9</indIEDest></dest>" &
            "<det nItem=""1""><prod><cProd>X1</cProd><cEAN>SEM GTIN</cEAN><xProd>Item do xml</xProd><NCM>22021000</NCM><CFOP>5102</CFOP><uCom>UN</uCom><qCom>2.0000</qCom><vUnCom>5.00</vUnCom><vProd>10.00</vProd><cEANTrib>SEM GTIN</cEANTrib><uTrib>UN</uTrib><qTrib>2.0000</qTrib><vUnTrib>5.00</vUnTrib><indTot>1</indTot></prod>" &
            "<imposto><ICMS><ICMSSN102><orig>0</orig><CSOSN>102</CSOSN></ICMSSN102></ICMS></imposto></det><total><ICMSTot><vBC>0.00</vBC><vICMS>0.00</vICMS><vProd>10.00</vProd><vNF>10.00</vNF></ICMSTot></total></infNFe></NFe></nfeProc>")
        Executa(Sub()
                   Dim fornecedores = CInt(Valor("select count(*) from gw_fornecedores"))
                   Try
                       Dim tela = Abre(Of frm_compras_entrada_nota)("btnEntradaNotaFiscal")
                       ' The file dialog: the file's folder typed in its name box and opened (a new home gives it no folder that
                       ' exists to start in, and Open refuses any file there), then the file's path, then Open.
                       Dim dialogo = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)
                       Roteiros.Add(New KeyValuePair(Of Type, Action(Of Form))(dialogo, Sub(f)
                                                                                             Dim campo = Function(nome As String) GetType(FileDialog).GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo.GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
                                                                                             For Each texto In {IO.Path.GetDirectoryName(xml), xml}
                                                                                                 CType(campo("fileNameComboBox"), ComboBox).Text = texto
                                                                                                 CType(campo("openSaveButton"), Button).PerformClick()
                                                                                             Next
                                                                                         End Sub))
                       tela.btnImportarXml.PerformClick()
                       Assert.Equal("EMITENTE NOVO LTDA", Valor("select razao from gw_fornecedores where excluido=0 and idloja=1 and cnpj=@p0", Emitente))
                       Assert.Equal(fornecedores + 1, CInt(Valor("select count(*) from gw_fornecedores")))
                       Assert.Equal("FORNECEDOR TESTE LTDA", Valor("select razao from gw_fornecedores where id=@p0", Fornecedor))
                       tela.Close()
                   Finally
                       For Each tabela In {"gw_compras_entrada", "gw_compras_produto", "gw_compras_duplicatas", "gw_fornecedores"}
                           Banco("delete from " & tabela & " where cnpj=@p0", Emitente)
                       Next
                   End Try
               End Sub)
    End Sub

    ''' <summary>An NF-e XML of two items: the first one's freight keeps its value, and the second, without discount, takes none of the first's.</summary>
    <Fact>
    Public Sub XmlDeDoisItensGravaOsValoresDeCadaItem()
        Dim xml = IO.Path.Combine(IO.Path.GetTempPath(), "nfe-dois-itens.xml")
        Dim prod = Function(c As String, extra As String) "<det nItem=""" & c & """><prod><cProd>D" & c & "</cProd><cEAN>SEM GTIN</cEAN><xProd>Item " & c & "</xProd><NCM>22021000</NCM><CFOP>5102</CFOP><uCom>UN</uCom><qCom>2.0000</qCom><vUnCom>5.00</vUnCom><vProd>10.00</vProd>" &
            "<cEANTrib>SEM GTIN</cEANTrib><uTrib>UN</uTrib><qTrib>2.0000</qTrib><vUnTrib>5.00</vUnTrib>" & extra & "<indTot>1</indTot></prod><imposto><ICMS><ICMSSN102><orig>0</orig><CSOSN>102</CSOSN></ICMSSN102></ICMS></imposto></det>"
        IO.File.WriteAllText(xml, "<nfeProc xmlns=""http://www.portalfiscal.inf.br/nfe""><NFe><infNFe Id=""NFe35000011444777000161550010007706021770602010"" versao=""4.00"">" &
            "<ide><cUF>35</cUF><cNF>77060201</cNF><natOp>VENDA</natOp><mod>55</mod><serie>1</serie><nNF>770602</nNF><dhEmi>" & Date.Today.ToString("yyyy-MM-dd") & "T10:00:00-03:00</dhEmi><tpNF>1</tpNF><idDest>1</idDest><cMunFG>3550308</cMunFG><tpImp>1</tpImp><tpEmis>1</tpEmis><cDV>0</cDV><tpAmb>1</tpAmb><finNFe>1</finNFe><indFinal>0</indFinal><indPres>0</indPres><procEmi>0</procEmi><verProc>1</verProc></ide>" &
            "<emit><CNPJ>" & DadosEstoque.Cnpj & "</CNPJ><xNome>FORNECEDOR TESTE LTDA</xNome><xFant>FORNECEDOR TESTE</xFant><enderEmit><xLgr>Rua X</xLgr><nro>1</nro><xBairro>Centro</xBairro><cMun>3550308</cMun><xMun>Sao Paulo</xMun><UF>SP</UF><CEP>01001000</CEP><cPais>1058</cPais><xPais>Brasil</xPais></enderEmit><IE>ISENTO</IE><CRT>1</CRT></emit>" &
            "<dest><CNPJ>" & CnpjEmpresa & "</CNPJ><xNome>" & RazaoSocial & "</xNome><enderDest><xLgr>Rua A</xLgr><nro>10</nro><xBairro>Centro</xBairro><cMun>3550308</cMun><xMun>Sao Paulo</xMun><UF>SP</UF></enderDest><indIEDest>9</indIEDest></dest>" &
            prod("1", "<vFrete>1.50</vFrete><vDesc>1.00</vDesc>") & prod("2", "") &
            "<total><ICMSTot><vBC>0.00</vBC><vICMS>0.00</vICMS><vProd>20.00</vProd><vFrete>1.50</vFrete><vDesc>1.00</vDesc><vNF>20.50</vNF></ICMSTot></total></infNFe></NFe></nfeProc>")
        Executa(Sub()
                   Dim controle = ""
                   Try
                       Dim tela = Abre(Of frm_compras_entrada_nota)("btnEntradaNotaFiscal")
                       Dim dialogo = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)
                       Roteiros.Add(New KeyValuePair(Of Type, Action(Of Form))(dialogo, Sub(f)
                                                                                             Dim campo = Function(nome As String) GetType(FileDialog).GetField(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dialogo.GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
                                                                                             For Each texto In {IO.Path.GetDirectoryName(xml), xml}
                                                                                                 CType(campo("fileNameComboBox"), ComboBox).Text = texto
                                                                                                 CType(campo("openSaveButton"), Button).PerformClick()
                                                                                             Next
                                                                                         End Sub))
                       tela.btnImportarXml.PerformClick()
                       controle = tela.txtNumeroControle.Text
                       Dim item = Function(c As String) Banco("select vFrete,vDesc,vProd from gw_compras_produto where excluido=0 and idloja=1 and identradanfe=@p0 and cProd=@p1", controle, c).Rows(0)
                       Assert.Equal({1.5D, 1D, 9D}, item("D1").ItemArray.Select(Function(v) CDec(v)).ToArray())
                       Assert.Equal({0D, 0D, 10D}, item("D2").ItemArray.Select(Function(v) CDec(v)).ToArray())
                       ' The invoice's total is the file's (20,50), not the last item's.
                       Assert.Equal(20.5D, CDec(Valor("select total_nfe from gw_compras_entrada where id=@p0", controle)))
                       tela.Close()
                   Finally
                       Banco("delete from gw_compras_produto where identradanfe=@p0", controle)
                   End Try
               End Sub)
    End Sub

    ''' <summary>A manual invoice of two items keeps as its total the sum of both (48,00 + 30,00), not the last item's value.</summary>
    <Fact>
    Public Sub NotaManualDeDoisItensGuardaOTotalDaNota()
        Executa(Sub()
                   Dim tela = NotaManual("770506")
                   tela.txtCodigoProduto.Text = Insumo.ToString : tela.txtDescricaoProduto.Text = "INSUMO ESTOQUE TESTE"
                   tela.txtQtd.Text = "3" : tela.txtValorUnitario.Text = "10" : tela.txtFator.Text = "1" : tela.cmbUndCompra.Text = "KG" : tela.cmbUndVenda.Text = "KG"
                   tela.txtGrupo.Text = "TESTE" : tela.txtSubGrupo.Text = "TESTE" : tela.txtPlano1.Text = "DESPESAS" : tela.txtPlano2.Text = "COMPRAS"
                   Chama(tela, "GravaItem", False)
                   Assert.Equal(78D, CDec(Valor("select total_nfe from gw_compras_entrada where id=@p0", tela.txtNumeroControle.Text)))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>An invoice whose only item was removed is refused at finishing and leaves no recipient record behind.</summary>
    <Fact>
    Public Sub NotaSemItensNaoFinalizaNemGuardaODestinatario()
        Executa(Sub()
                   Dim tela = NotaManual("770507")
                   Dim controle = tela.txtNumeroControle.Text
                   tela.grdViewProdutos.FocusedRowHandle = 0
                   Chama(tela, "ExcluirProduto")
                   Chama(tela, "FinalizarNfe")
                   Assert.Contains(Mensagens, Function(m) m.Contains("Não foi possível selecionar os produtos"))
                   Assert.Null(Valor("select id from gw_compras_destinatario where identradanfe=@p0", controle))
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub NotaSoFinalizaComDuplicatasIguaisAoTotal()
        Executa(Sub()
                   Dim tela = NotaManual("770502")
                   Dim controle = tela.txtNumeroControle.Text
                   tela.txtNumeroDupliacata.Text = "1" : tela.dtpVencimento.EditValue = Date.Today.AddDays(30) : tela.txtValorDupliacata.Text = "40"
                   Chama(tela, "GravaDuplicata")
                   Mensagens.Clear()
                   Chama(tela, "FinalizarNfe")
                   Assert.Contains(Mensagens, Function(m) m.Contains("difere do valor da nota fiscal"))
                   Assert.Equal(0, CInt(Valor("select finalizado from gw_compras_entrada where excluido=0 and idloja=1 and id=@p0", controle)))
                   Respostas.Enqueue("Yes")
                   Chama(tela, "ExcluirNfe")
                   Assert.Null(Valor("select id from gw_compras_entrada where excluido=0 and idloja=1 and id=@p0", controle))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>An instalment saved again under its number with another due date moves that instalment, adding none.</summary>
    <Fact>
    Public Sub DuplicataGravadaDeNovoMudaOVencimento()
        Executa(Sub()
                   Dim tela = NotaManual("770504")
                   Dim controle = tela.txtNumeroControle.Text
                   For Each dias In {30, 45}
                       tela.txtNumeroDupliacata.Text = "1" : tela.dtpVencimento.EditValue = Date.Today.AddDays(dias) : tela.txtValorDupliacata.Text = "48"
                       Chama(tela, "GravaDuplicata")
                   Next
                   Assert.Single(Linhas(tela.grdControlDupliacata))
                   Assert.Equal(Date.Today.AddDays(45), CDate(Valor("select dVenc from gw_compras_duplicatas where excluido=0 and idloja=1 and identradanfe=@p0", controle)))
                   Respostas.Enqueue("Yes")
                   Chama(tela, "ExcluirNfe")
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PedidoAtrasadoSoSemEntregaEComPrevisaoVencida()
        Dim pedidos As New DataTable
        pedidos.Columns.Add("entregue") : pedidos.Columns.Add("previsao", GetType(Object))
        Assert.True(frm_compras_entrega.PedidoAtrasado(pedidos.Rows.Add("0", Date.Today.AddDays(-1))))
        Assert.False(frm_compras_entrega.PedidoAtrasado(pedidos.Rows.Add("0", Date.Today)))
        Assert.False(frm_compras_entrega.PedidoAtrasado(pedidos.Rows.Add("1", Date.Today.AddDays(-5))))
        Executa(Sub()
                   Mensagens.Clear()
                   Dim tela As New frm_compras_entrega
                   Assert.False(tela.AlteraPrevisao(770001, Date.Today.AddDays(-1)))
                   Assert.Contains(Mensagens, Function(m) m.Contains("anterior a hoje"))
                   tela.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub InventarioRecusaProdutoSemOperador()
        Executa(Sub()
                   Dim tela = Abre(Of frm_inventario)("BarButtonItem86")
                   tela.txtCodigoSetorEstoque.Text = CodigoSetor(Central)
                   tela.txtCodigoProduto.Text = Produto.ToString
                   Mensagens.Clear()
                   Assert.False(tela.Gravar(False))
                   Assert.Contains(Mensagens, Function(m) m.Contains("operador da contagem"))
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RelatorioDePosicaoMostraOSaldoDasLojasMarcadas()
        Executa(Sub()
                   PoeEstoque(Produto, 15, Bar)
                   Dim tela = Abre(Of frm_relatorio_estoque_posicao)("BarButtonItem34")
                   ' It fills the area the main screen's ribbon and status bar leave free.
                   Dim principal = CType(tela.Parent, frm_principal)
                   Assert.Equal(Rectangle.FromLTRB(0, principal.RibbonControl1.Bottom, principal.ClientSize.Width, principal.RibbonStatusBar2.Top), tela.Bounds)
                   tela.btnGerar.PerformClick()
                   Dim linha = Linhas(tela.grdControlRelatorio).Single(Function(r) CDbl(r("Código")) = Produto AndAlso r("Setor").ToString = Bar)
                   Assert.Equal(15D, CDec(linha("Qtd. Venda")))
                   ' The store unticked with a click, Gerar pressed with the focus still on the stores grid.
                   Dim lojas = tela.grdControlEmpresa.Controls.OfType(Of DataGridView)().Single()
                   Dim marca = lojas.GetCellDisplayRectangle(lojas.Columns.OfType(Of DataGridViewCheckBoxColumn)().First().Index, 0, False)
                   lojas.Focus()
                   For Each evento In {"OnMouseDown", "OnMouseClick", "OnMouseUp"}
                       Chama(lojas, evento, New MouseEventArgs(MouseButtons.Left, 1, marca.X + marca.Width \ 2, marca.Y + marca.Height \ 2, 0))
                   Next
                   tela.btnGerar.PerformClick()
                   Assert.Contains(Mensagens, Function(m) m.Contains("pelo menos 1 empresa"))
                   tela.Close()
                   Dim setores = Abre(Of frm_relatorio_estoque_setor_estoque)("BarButtonItem58")
                   setores.btnGerar.PerformClick()
                   Assert.Contains(Linhas(setores.grdControlRelatorio), Function(r) r.ItemArray.Any(Function(v) v.ToString = Bar))
                   setores.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RequisicaoETransferenciaRecusamMaisQueOEstoque()
        Executa(Sub()
                   PoeEstoque(Insumo, 1)
                   Dim requisicao = Abre(Of frm_requisicao_mercadoria)("BarButtonItem88")
                   requisicao.txtDescricaoEstoqueSaida.Text = Central : requisicao.cboTipoOperacao.Text = "SAIDA" : requisicao.txtDescricaoEstoqueEntrada.Text = Bar
                   requisicao.txtCodigoProduto.Text = Insumo.ToString
                   Chama(requisicao, "PesquisaProduto")
                   requisicao.txtQtdVenda.Text = "5"
                   requisicao.btnGravaProduto.PerformClick()
                   Assert.Contains(Mensagens, Function(m) m.Contains("Quantidade insuficiente no estoque"))
                   Assert.Equal("", requisicao.lblNumeroRequisicao.Text)
                   requisicao.Close()
                   Dim tela = Abre(Of frm_transferencia_estoque)("BarButtonItem90")
                   tela.txtCodigoLojaSaida.Text = "1" : tela.txtDescricaoLojaSaida.Text = NomeFantasia : tela.txtDescricaoEstoqueSaida.Text = Central
                   tela.txtCodigoLojaEntrada.Text = "1" : tela.txtDescricaoLojaEntrada.Text = NomeFantasia : tela.txtDescricaoEstoqueEntrada.Text = Bar
                   tela.txtCodigoEstoqueSaida.Text = CodigoSetor(Central) : tela.txtCodigoEstoqueEntrada.Text = CodigoSetor(Bar)
                   tela.txtCodigoProduto.Text = Insumo.ToString
                   Chama(tela, "PesquisaProduto")
                   tela.txtQtdVenda.Text = "5"
                   tela.btnAdicionarProdutoTranferencia.PerformClick()
                   Dim numero = tela.lblNumeroTranferenciaMercadoria.Text
                   Mensagens.Clear()
                   tela.btnFinalizarTransferencia.PerformClick()
                   Assert.Contains(Mensagens, Function(m) m.Contains("sem quantidade suficiente no estoque"))
                   Assert.Equal(0, CInt(Valor("select finalizado from gw_estoque_transferencia where excluido=0 and numero_transferencia=@p0 and codigo_produto=@p1", numero, Insumo)))
                   Assert.Equal(1.0, Saldo(Insumo))
                   tela.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CotacaoNaoFinalizaSemFornecedorVencedor()
        Executa(Sub()
                   Dim tela = Abre(Of frm_cotacao_compras)("btnComprasCotacao")
                   tela.cboFornecedorProduto.SelectedIndex = 0
                   tela.txtCodigoProdutoFornecedor.Text = Insumo.ToString
                   Chama(tela, "PesquisaProduto")
                   tela.txtQuantidade.Text = "3"
                   Chama(tela, "GravaProdutoFornecedor")
                   Dim numero = tela.txtNumeroCotacao.Text
                   Assert.False(CBool(Chama(tela, "FinalizaCotacao")))
                   Assert.Contains(Mensagens, Function(m) m.Contains("INSUMO ESTOQUE TESTE sem fornecedor vencedor"))
                   Assert.Equal(0, CInt(Valor("select finalizado from gw_compras_cotacao where excluido=0 and idloja=1 and numero_cotacao=@p0 and codigo_produto=@p1", numero, Insumo)))
                   tela.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' The newer quotation screen finishes a pending quotation whose winning supplier's contact holds an apostrophe: the order
    ''' is printed and keeps the contact.
    ''' </summary>
    <Fact>
    Public Sub CotacaoNovaFinalizaComContatoComApostrofo()
        Executa(Sub()
                   Banco("insert into gw_compras_cotacao (idloja,numero_cotacao,codigo_produto,descricao_produto,qtd,und_compra,datahora,finalizado,excluido) values (1,770603,@p0,'PRODUTO ESTOQUE TESTE',2,'CX',now(),0,0)", Produto)
                   Banco("insert into gw_compras_cotacao_fornecedores (idloja,numero_cotacao,codigo_fornecedor,codigo_produto,descricao_produto,fantasia,razao,qtd,unitario,total,und_compra,codigo_fornecedor_vencedor,fantasia_fornecedor_vencedor,razao_fornecedor_vencedor,contato,previsao,datahora,finalizado,excluido) " &
                         "values (1,770603,@p0,@p1,'PRODUTO ESTOQUE TESTE','FORNECEDOR TESTE','FORNECEDOR TESTE LTDA',2,24,48,'CX',@p0,'FORNECEDOR TESTE','FORNECEDOR TESTE LTDA','JOAO D''AVILA',curdate(),now(),0,0)", Fornecedor, Produto)
                   Dim tela As New frm_compras_cotacao_novo
                   tela.Show()
                   tela.grdViewCotacaoPendente.FocusedRowHandle = Linhas(tela.grdControlCotacaoPendente).FindIndex(Function(r) CDbl(r("Nº Cotação")) = 770603)
                   Chama(tela, "CarregaCotacaoPendenteLancamento")
                   Assert.Equal("770603", tela.lblNumeroCotacao.Text)
                   Dim paginas = Previa()
                   Respostas.Enqueue("Yes") : Respostas.Enqueue("No")
                   Mensagens.Clear()
                   tela.btnFinalizarCotacao.PerformClick()
                   Assert.Equal({"Deseja finalizar a cotação Nº 770603 ?", "Cotação finalizada. Deseja enviar os pedidos aos fornecedores por e-mail ?"}, Mensagens)
                   Assert.True(paginas() > 0)
                   Assert.Equal("JOAO D'AVILA", Valor("select contato from gw_compras_pedido where excluido=0 and idloja=1 and numero_cotacao=770603 and codigo_produto=@p0", Produto))
                   tela.Close()
               End Sub)
    End Sub

End Class
