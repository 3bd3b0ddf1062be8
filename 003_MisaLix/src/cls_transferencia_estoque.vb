Imports DevExpress.XtraReports.UI
Imports MySql.Data.MySqlClient

Public Class cls_transferencia_estoque
    ''' <summary>
    ''' Both are created lazily by ImprimirTransferenciaFinalizada and set back to Nothing at its
    ''' end. Gravar, GravaAlteracaoQtdGrid and VerificaPendenciaProduto replace them with fresh
    ''' instances on every call. Each method sets the store id it needs on them before use.
    ''' </summary>
    Dim historicoEstoque As cls_historico_estoque
    Dim produto As cls_produto_venda
    ''' <summary>
    ''' Starts as a new instance. VerificaPendenciaProduto replaces it for each product that has a
    ''' technical sheet, setting the store and master product code before querying.
    ''' </summary>
    Dim fichaTecnica As New cls_ficha_tecnica
    Private _id As Double
    Private _numero_transferencia As Double
    ''' <summary>
    ''' Register number that Gravar stamps on the inserted row and then uses to find it again;
    ''' ExcluirProduto and Retornar also write it. Excluir and FinalizaTransferencia stamp
    ''' mdllicenca.NumeroCaixa instead.
    ''' </summary>
    Private _numero_caixa As Double
    Private _idloja_saida As Double
    Private _fantasia_saida As String
    Private _setor_saida As String
    Private _idloja_entrada As Double
    Private _fantasia_entrada As String
    Private _setor_entrada As String
    ''' <summary>
    ''' Gravar passes this through FormataDataMysql when saving. VerificaPendenciaProduto later
    ''' reads the stored data_base back from the row as the date for its stock query.
    ''' </summary>
    Private _data_base As String
    Private _observacao As String
    Private _plano_conta1 As String
    Private _plano_conta2 As String
    Private _plano_conta3 As String
    Private _plano_conta4 As String
    Private _grupo As String
    Private _subgrupo As String
    Private _codigo_produto As Double
    Private _descricao As String
    ''' <summary>
    ''' Gravar and GravaAlteracaoQtdGrid overwrite this with PrecoCompra / FatorProduto. After
    ''' either call it holds the cost per sale unit, whatever the caller set before.
    ''' </summary>
    Private _preco_compra As Double
    Private _preco_venda As Double
    Private _und_venda As String
    Private _und_compra As String
    Private _fator_venda As Double
    Private _fator_compra As Double
    ''' <summary>
    ''' The anterior/atual/qtdinformada fields hold stock and quantity in both the venda and the
    ''' compra unit. Gravar writes all of them to the row, and CarregaListaProdutoTransferencia
    ''' reads them back for the grid.
    ''' </summary>
    Private _estoque_fator_venda_anterior As Double
    Private _estoque_fator_compra_anterior As Double
    Private _qtdinformada_fator_venda As Double
    Private _qtdinformada_fator_compra As Double
    Private _estoque_fator_venda_atual As Double
    Private _estoque_fator_compra_atual As Double
    Private _finalizado As Integer
    Private _nfe As Integer
    ''' <summary>
    ''' A value of 1 selects the 'COMPRA' branch in the listing and value methods; any other value
    ''' takes the 'VENDA' branch.
    ''' </summary>
    Private _und_selecionado As Integer
    ''' <summary>
    ''' _idloja filters idloja_saida in Excluir, the listing, report, finalize, reopen and NFe
    ''' queries. Gravar, ExcluiProdutoSemQtd, GravaAlteracaoQtdGrid and VerificaPendenciaProduto use
    ''' _idloja_saida instead. The two groups see the same transfer only when both fields hold the
    ''' same store.
    ''' </summary>
    Private _idloja As Double
    ''' <summary>
    ''' Stock counters for the receiving side. ImprimirTransferenciaFinalizada reads the venda pair
    ''' back from the row for the entry sub-report, and
    ''' AlterarValorAnteriorVendaCompraTransferenciaEntrada rewrites the anterior pair.
    ''' </summary>
    Private _estoque_entrada_venda_atual As Double
    Private _estoque_entrada_venda_anterior As Double
    Private _estoque_entrada_compra_anterior As Double
    Private _estoque_entrada_compra_atual As Double
    Private _utilitariosBarra As cls_utilitarios
    ''' <summary>
    ''' Gravar writes this value into qtd_geral before replacing it with the quantity it computes.
    ''' The caller's value is therefore what gets stored. After Gravar or GravaAlteracaoQtdGrid it
    ''' holds the computed total in sale units.
    ''' </summary>
    Private _qtdTotal As Decimal
    Private _valorTotal As Decimal
    Private _ocorrencia As String
    ''' <summary>
    ''' VerificaPendenciaProduto resets this to empty and then appends one line per problem found.
    ''' If it is still empty after that call, the transfer passed every check.
    ''' </summary>
    Public Property Ocorrencia() As String
        Get
            Return _ocorrencia
        End Get
        Set(ByVal value As String)
            _ocorrencia = value
        End Set
    End Property

    Public Property ValorTotal() As Decimal
        Get
            Return _valorTotal
        End Get
        Set(ByVal value As Decimal)
            _valorTotal = value
        End Set
    End Property

    Public Property QtdTotal() As Decimal
        Get
            Return _qtdTotal
        End Get
        Set(ByVal value As Decimal)
            _qtdTotal = value
        End Set
    End Property

    Public Property id() As Double
        Get
            Return _id
        End Get
        Set(ByVal value As Double)
            _id = value
        End Set
    End Property

    Public Property numero_transferencia() As Double
        Get
            Return _numero_transferencia
        End Get
        Set(ByVal value As Double)
            _numero_transferencia = value
        End Set
    End Property

    Public Property numero_caixa() As Double
        Get
            Return _numero_caixa
        End Get
        Set(ByVal value As Double)
            _numero_caixa = value
        End Set
    End Property

    Public Property idloja_saida() As Double
        Get
            Return _idloja_saida
        End Get
        Set(ByVal value As Double)
            _idloja_saida = value
        End Set
    End Property

    Public Property fantasia_saida() As String
        Get
            Return _fantasia_saida
        End Get
        Set(ByVal value As String)
            _fantasia_saida = value
        End Set
    End Property

    Public Property setor_saida() As String
        Get
            Return _setor_saida
        End Get
        Set(ByVal value As String)
            _setor_saida = value
        End Set
    End Property

    ''' <summary>
    ''' The backing field is Double, so Get turns the number into a String and Set converts the
    ''' incoming text back. A value that is not numeric makes Set throw InvalidCastException.
    ''' </summary>
    Public Property idloja_entrada() As String
        Get
            Return _idloja_entrada
        End Get
        Set(ByVal value As String)
            _idloja_entrada = value
        End Set
    End Property

    Public Property fantasia_entrada() As String
        Get
            Return _fantasia_entrada
        End Get
        Set(ByVal value As String)
            _fantasia_entrada = value
        End Set
    End Property

    Public Property setor_entrada() As String
        Get
            Return _setor_entrada
        End Get
        Set(ByVal value As String)
            _setor_entrada = value
        End Set
    End Property

    Public Property data_base() As String
        Get
            Return _data_base
        End Get
        Set(ByVal value As String)
            _data_base = value
        End Set
    End Property

    Public Property observacao() As String
        Get
            Return _observacao
        End Get
        Set(ByVal value As String)
            _observacao = value
        End Set
    End Property

    Public Property plano_conta1() As String
        Get
            Return _plano_conta1
        End Get
        Set(ByVal value As String)
            _plano_conta1 = value
        End Set
    End Property

    Public Property plano_conta2() As String
        Get
            Return _plano_conta2
        End Get
        Set(ByVal value As String)
            _plano_conta2 = value
        End Set
    End Property

    Public Property plano_conta3() As String
        Get
            Return _plano_conta3
        End Get
        Set(ByVal value As String)
            _plano_conta3 = value
        End Set
    End Property

    Public Property plano_conta4() As String
        Get
            Return _plano_conta4
        End Get
        Set(ByVal value As String)
            _plano_conta4 = value
        End Set
    End Property

    Public Property grupo() As String
        Get
            Return _grupo
        End Get
        Set(ByVal value As String)
            _grupo = value
        End Set
    End Property

    Public Property subgrupo() As String
        Get
            Return _subgrupo
        End Get
        Set(ByVal value As String)
            _subgrupo = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same String-over-Double conversion as idloja_entrada. A typed code like "007" is
    ''' stored as 7 and read back as "7", and a non-numeric code makes Set throw.
    ''' </summary>
    Public Property codigo_produto() As String
        Get
            Return _codigo_produto
        End Get
        Set(ByVal value As String)
            _codigo_produto = value
        End Set
    End Property

    Public Property descricao() As String
        Get
            Return _descricao
        End Get
        Set(ByVal value As String)
            _descricao = value
        End Set
    End Property

    Public Property preco_compra() As Double
        Get
            Return _preco_compra
        End Get
        Set(ByVal value As Double)
            _preco_compra = value
        End Set
    End Property

    Public Property preco_venda() As Double
        Get
            Return _preco_venda
        End Get
        Set(ByVal value As Double)
            _preco_venda = value
        End Set
    End Property

    Public Property und_venda() As String
        Get
            Return _und_venda
        End Get
        Set(ByVal value As String)
            _und_venda = value
        End Set
    End Property

    Public Property und_compra() As String
        Get
            Return _und_compra
        End Get
        Set(ByVal value As String)
            _und_compra = value
        End Set
    End Property

    Public Property fator_venda() As Double
        Get
            Return _fator_venda
        End Get
        Set(ByVal value As Double)
            _fator_venda = value
        End Set
    End Property

    Public Property fator_compra() As Double
        Get
            Return _fator_compra
        End Get
        Set(ByVal value As Double)
            _fator_compra = value
        End Set
    End Property

    Public Property estoque_fator_venda_anterior() As Double
        Get
            Return _estoque_fator_venda_anterior
        End Get
        Set(ByVal value As Double)
            _estoque_fator_venda_anterior = value
        End Set
    End Property

    Public Property estoque_fator_compra_anterior() As Double
        Get
            Return _estoque_fator_compra_anterior
        End Get
        Set(ByVal value As Double)
            _estoque_fator_compra_anterior = value
        End Set
    End Property

    Public Property qtdinformada_fator_venda() As Double
        Get
            Return _qtdinformada_fator_venda
        End Get
        Set(ByVal value As Double)
            _qtdinformada_fator_venda = value
        End Set
    End Property

    Public Property qtdinformada_fator_compra() As Double
        Get
            Return _qtdinformada_fator_compra
        End Get
        Set(ByVal value As Double)
            _qtdinformada_fator_compra = value
        End Set
    End Property

    Public Property estoque_fator_venda_atual() As Double
        Get
            Return _estoque_fator_venda_atual
        End Get
        Set(ByVal value As Double)
            _estoque_fator_venda_atual = value
        End Set
    End Property

    Public Property estoque_fator_compra_atual() As Double
        Get
            Return _estoque_fator_compra_atual
        End Get
        Set(ByVal value As Double)
            _estoque_fator_compra_atual = value
        End Set
    End Property

    Public Property finalizado() As Integer
        Get
            Return _finalizado
        End Get
        Set(ByVal value As Integer)
            _finalizado = value
        End Set
    End Property

    Public Property nfe() As Integer
        Get
            Return _nfe
        End Get
        Set(ByVal value As Integer)
            _nfe = value
        End Set
    End Property

    Public Property und_selecionado() As Integer
        Get
            Return _und_selecionado
        End Get
        Set(ByVal value As Integer)
            _und_selecionado = value
        End Set
    End Property

    Public Property idloja() As Double
        Get
            Return _idloja
        End Get
        Set(ByVal value As Double)
            _idloja = value
        End Set
    End Property

    Public Property estoque_entrada_venda_atual() As Double
        Get
            Return _estoque_entrada_venda_atual
        End Get
        Set(ByVal value As Double)
            _estoque_entrada_venda_atual = value
        End Set
    End Property

    Public Property estoque_entrada_venda_anterior() As Double
        Get
            Return _estoque_entrada_venda_anterior
        End Get
        Set(ByVal value As Double)
            _estoque_entrada_venda_anterior = value
        End Set
    End Property

    Public Property estoque_entrada_compra_anterior() As Double
        Get
            Return _estoque_entrada_compra_anterior
        End Get
        Set(ByVal value As Double)
            _estoque_entrada_compra_anterior = value
        End Set
    End Property

    Public Property estoque_entrada_compra_atual() As Double
        Get
            Return _estoque_entrada_compra_atual
        End Get
        Set(ByVal value As Double)
            _estoque_entrada_compra_atual = value
        End Set
    End Property

    ''' <summary>
    ''' ImprimirTransferenciaFinalizada calls BarraProgressoEditaValor on this object for every line
    ''' of the transfer, so it must be assigned before printing. If it is Nothing and the transfer
    ''' has rows, the first call throws and the error surfaces as an ArgumentException.
    ''' </summary>
    Public Property utilitariosBarra() As cls_utilitarios
        Get
            Return _utilitariosBarra
        End Get
        Set(ByVal value As cls_utilitarios)
            _utilitariosBarra = value
        End Set
    End Property
    ''' <summary>
    ''' Soft-deletes every live line of the transfer in one statement by setting excluido = 1 and
    ''' stamping operator, time and register. It needs _idloja and _numero_transferencia. Lines
    ''' already excluded are not matched, so a second call changes nothing.
    ''' </summary>
    Public Sub Excluir()
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & mdllicenca.NumeroCaixa & "' WHERE excluido = 0 AND idloja_saida = '" & _idloja & "' AND numero_transferencia = '" & _numero_transferencia & "'")
        Catch ex As Exception
            ' Only the original message is carried into the new ArgumentException; its type and
            ' stack trace are lost. Most methods below follow the same pattern.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes a single line chosen by its row id, the value shown in the Id column of the
    ''' grids, and also stamps _numero_caixa and _idloja on it. Because of the idloja_saida filter,
    ''' the id only matches a row belonging to the current store.
    ''' </summary>
    Public Sub ExcluirProduto(vIdTransferencia As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & _numero_caixa & "', idloja = '" & _idloja & "' WHERE excluido = 0 AND idloja_saida = '" & _idloja & "' AND id = '" & vIdTransferencia & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds and previews the printed report of one transfer. PesquisaTransferenciaRelatorio loads
    ''' its live lines. A first pass fills tabeleaValores for the exit side of the main report, and
    ''' a second pass over the same lines fills table_produto_entrada for the entry sub-report. It
    ''' needs _idloja and numero_transferencia for the query, _idloja_saida for product prices, and
    ''' utilitariosBarra for progress.
    ''' </summary>
    Public Sub ImprimirTransferenciaFinalizada(vTableEstoqueEntrada As DataTable)
        Try
            ' Several locals here share names with properties of the class: codigo_produto,
            ' und_venda, numero_transferencia, data_base, setor_saida and setor_entrada. Inside
            ' this method they shadow those properties, so assigning them leaves the object's
            ' state unchanged.
            Dim codigo_produto As Double
            Dim ProdutoEntrada As String
            Dim und_venda As String
            Dim fator_conversao As Double
            Dim ValorUnitarioCompra As Double
            Dim ValorUnitarioVenda As Double
            Dim ValorEstoque As Double
            Dim estoqueAnterior As Double
            Dim estoqueAtual As Double
            Dim qtd_geral As Double
            Dim table_historico_estoque As DataTable
            Dim table As DataTable
            Dim table_saida As DataTable
            Dim table_entrada As DataTable
            Dim table_qtd As DataTable
            Dim insumos As DataTable
            Dim i As Double
            Dim rel As New relatorio_estoque_transferencia_finalizada
            Dim relEntrada As New relatorio_estoque_transferencia_entrada_finalizada
            Dim relatorio As DevExpress.XtraReports.UI.ReportPrintTool
            Dim table_produto As DataTable
            Dim numero_transferencia As String
            Dim nome_operador As String
            Dim FantasiaLoja As String
            Dim FantasiaLoja_entrada As String
            Dim setor_saida As String
            Dim setor_entrada As String
            Dim data_base As String
            Dim SomaEstoqueAtual As Double
            Dim SomaEstoqueAnterior As Double
            Dim SomaQtdGeral As Double
            Dim ObservacaoTransferencia As String
            Dim table_produto_entrada As DataTable
            Dim RequisicaoSaidaPerca As String
            Dim SomaTotalvalorEstoqueInformado As Double
            Dim SomaTotalvalorEstoque As Double
            Dim SomaTotalvalorEstoqueAnterior As Double
            Dim SomaTotalQtdGeral As Double
            Dim tabeleaValores As DataTable

            rel.DataSource = Nothing
            i = 0
            table_historico_estoque = New DataTable
            table_produto = New DataTable
            table = New DataTable
            table_saida = New DataTable
            table_qtd = New DataTable
            insumos = New DataTable
            table_entrada = New DataTable
            ' The entry sub-report is attached before any data exists. Its DataSource is set only
            ' near the end, once table_produto_entrada is filled.
            rel.XrSubreport1.ReportSource = relEntrada
            rel.XrSubreport1.Visible = True
            RequisicaoSaidaPerca = ""
            SomaTotalvalorEstoqueAnterior = 0
            SomaTotalQtdGeral = 0
            SomaTotalvalorEstoque = 0
            SomaTotalvalorEstoqueInformado = 0
            SomaEstoqueAnterior = 0
            SomaEstoqueAtual = 0
            SomaQtdGeral = 0
            tabeleaValores = New DataTable
            ' Feeds the main report. Rows.Add fills columns by position, not by name, so the
            ' argument order in the first loop must follow this column list. For example,
            ' qtd_geral lands in qtdinformada_fator_venda, and the three running quantity sums
            ' land in the three ...Historico columns.
            tabeleaValores.Columns.Add("numero_transferencia", GetType(String))
            tabeleaValores.Columns.Add("fantasia_saida", GetType(String))
            tabeleaValores.Columns.Add("setor_saida", GetType(String))
            tabeleaValores.Columns.Add("codigo_produto", GetType(Double))
            tabeleaValores.Columns.Add("descricao", GetType(String))
            tabeleaValores.Columns.Add("preco_compra", GetType(Decimal))
            tabeleaValores.Columns.Add("fator_compra", GetType(Double))
            tabeleaValores.Columns.Add("ValorUnitarioVenda", GetType(Decimal))
            tabeleaValores.Columns.Add("estoque_fator_venda_anterior", GetType(Decimal))
            tabeleaValores.Columns.Add("estoque_fator_venda_atual", GetType(Decimal))
            tabeleaValores.Columns.Add("qtdinformada_fator_venda", GetType(Decimal))
            tabeleaValores.Columns.Add("Und_Venda", GetType(String))
            tabeleaValores.Columns.Add("ValorEstoque", GetType(Decimal))
            tabeleaValores.Columns.Add("nome_operador", GetType(String))
            tabeleaValores.Columns.Add("data_base", GetType(String))
            tabeleaValores.Columns.Add("SomaValorEstoqueAnterior", GetType(Decimal))
            tabeleaValores.Columns.Add("SomaValorEstoqueAtual", GetType(Decimal))
            tabeleaValores.Columns.Add("SomaValorDiferenca", GetType(Decimal))
            tabeleaValores.Columns.Add("SomaValorEstoque", GetType(Decimal))
            tabeleaValores.Columns.Add("SomaValorEstoqueAnteriorHistorico", GetType(Decimal))
            tabeleaValores.Columns.Add("SomaValorEstoqueAtualHistorico", GetType(Decimal))
            tabeleaValores.Columns.Add("SomaValorEstoqueInformadoHistorico", GetType(Decimal))
            tabeleaValores.Columns.Add("Observacao", GetType(String))
            table_produto_entrada = New DataTable
            ' Source for the entry sub-report. The second loop adds 16 values in exactly this
            ' order; the last four are the running total of value and the running totals of the
            ' three quantities.
            table_produto_entrada.Columns.Add("fantasia_entrada", GetType(String))
            table_produto_entrada.Columns.Add("setor_entrada", GetType(String))
            table_produto_entrada.Columns.Add("codigo_produto", GetType(Double))
            table_produto_entrada.Columns.Add("descricao", GetType(String))
            table_produto_entrada.Columns.Add("preco_compra", GetType(Decimal))
            table_produto_entrada.Columns.Add("fator_compra", GetType(Double))
            table_produto_entrada.Columns.Add("ValorUnitarioVenda", GetType(Decimal))
            table_produto_entrada.Columns.Add("estoque_fator_venda_anterior", GetType(Decimal))
            table_produto_entrada.Columns.Add("estoque_fator_venda_atual", GetType(Decimal))
            table_produto_entrada.Columns.Add("qtdinformada_fator_venda", GetType(Decimal))
            table_produto_entrada.Columns.Add("Und_Venda", GetType(String))
            table_produto_entrada.Columns.Add("ValorEstoque", GetType(Decimal))
            table_produto_entrada.Columns.Add("SomaValorEstoque", GetType(Decimal))
            table_produto_entrada.Columns.Add("SomaValorEstoqueAnteriorHistorico", GetType(Decimal))
            table_produto_entrada.Columns.Add("SomaValorEstoqueAtualHistorico", GetType(Decimal))
            table_produto_entrada.Columns.Add("SomaValorEstoqueInformadoHistorico", GetType(Decimal))
            If IsNothing(historicoEstoque) Then
                historicoEstoque = New cls_historico_estoque
            End If
            If IsNothing(produto) Then
                produto = New cls_produto_venda
            End If
            table_produto = PesquisaTransferenciaRelatorio()
            ' With no live lines, both loops are skipped and the report still opens, showing empty
            ' tables.
            If table_produto.Rows.Count > 0 Then
                ' Header fields come from the first line only. Gravar writes them on each product
                ' line from the same object fields, so lines saved from one object carry matching
                ' values.
                numero_transferencia = table_produto.Rows(0)("numero_transferencia")
                data_base = table_produto.Rows(0)("data_base")
                nome_operador = table_produto.Rows(0)("nome_operador")
                FantasiaLoja = table_produto.Rows(0)("fantasia_saida")
                setor_saida = table_produto.Rows(0)("setor_saida")
                FantasiaLoja_entrada = table_produto.Rows(0)("fantasia_entrada")
                setor_entrada = table_produto.Rows(0)("setor_entrada")
                For i = 0 To table_produto.Rows.Count - 1
                    utilitariosBarra.BarraProgressoEditaValor(table_produto.Rows.Count, i + 1, "Carrega produtos do estoque de saída da transferência (" & i + 1 & " de " & table_produto.Rows.Count & ")")
                    codigo_produto = table_produto.Rows(i)("codigo_produto")
                    ProdutoEntrada = table_produto.Rows(i)("descricao")
                    produto.IdLojaCadastro = _idloja_saida
                    ' Prices and unit come from PesquisaProduto for the exit store at print time,
                    ' not from the stored transfer line. When no product is found, the cost,
                    ' factor and unit cost fall back to 0 and the unit to an empty string.
                    table_saida = produto.PesquisaProduto(table_produto.Rows(i)("codigo_produto"), False)
                    If table_saida.Rows.Count > 0 Then
                        ValorUnitarioCompra = table_saida.Rows(0)("preco_compra")
                        fator_conversao = table_saida.Rows(0)("fator_conversao")
                        ' Cost per sale unit, truncated (not rounded) to five decimals. For
                        ' preco_compra 10 and fator_conversao 3: 3.3333333… × 100000 = 333333.33,
                        ' truncated to 333333, divided back to 3.33333. The division is on Double,
                        ' so a zero factor yields Infinity or NaN instead of throwing.
                        ValorUnitarioVenda = Math.Truncate((CDbl(table_saida.Rows(0)("preco_compra")) / CDbl(table_saida.Rows(0)("fator_conversao"))) * 100000) / 100000
                    Else
                        ValorUnitarioCompra = 0
                        fator_conversao = 0
                        ValorUnitarioVenda = 0
                    End If
                    estoqueAnterior = table_produto.Rows(i)("estoque_fator_venda_anterior")
                    estoqueAtual = table_produto.Rows(i)("estoque_fator_venda_atual")
                    qtd_geral = table_produto.Rows(i)("qtd_geral")
                    If table_saida.Rows.Count > 0 Then
                        und_venda = table_saida.Rows(0)("Und_Venda")
                    Else
                        und_venda = ""
                    End If
                    ' Value of the transferred quantity at that unit cost, e.g. 3.33333 × 6 =
                    ' 19.99998, before it passes through FormataMoedaBrasil2CasasDecimais.
                    ValorEstoque = FormataMoedaBrasil2CasasDecimais(ValorUnitarioVenda * CDbl(table_produto.Rows(i)("qtd_geral")))
                    ' These three totals weigh each quantity by ValorUnitarioCompra, the registry
                    ' preco_compra, rather than by ValorUnitarioVenda as ValorEstoque does.
                    SomaTotalvalorEstoqueAnterior += FormataMoedaBrasil2CasasDecimais(table_produto.Rows(i)("estoque_fator_venda_anterior")) * ValorUnitarioCompra
                    SomaTotalQtdGeral += FormataMoedaBrasil2CasasDecimais(table_produto.Rows(i)("qtd_geral")) * ValorUnitarioCompra
                    SomaTotalvalorEstoque += FormataMoedaBrasil2CasasDecimais(table_produto.Rows(i)("estoque_fator_venda_atual")) * ValorUnitarioCompra
                    SomaTotalvalorEstoqueInformado += ValorEstoque

                    ' Running totals, not per-product values. Each row added below carries the
                    ' sums up to and including itself, so the last row holds the grand totals.
                    SomaEstoqueAnterior += estoqueAnterior
                    SomaEstoqueAtual += estoqueAtual
                    SomaQtdGeral += qtd_geral

                    ' Always read from the first line, so every report row carries the same
                    ' observation text.
                    ObservacaoTransferencia = table_produto.Rows(0)("observacao")


                    tabeleaValores.Rows.Add(numero_transferencia, FantasiaLoja, setor_saida, codigo_produto,
                                            ProdutoEntrada, ValorUnitarioCompra, fator_conversao, ValorUnitarioVenda,
                                            estoqueAnterior, estoqueAtual, qtd_geral, und_venda, ValorEstoque, nome_operador, data_base, SomaTotalvalorEstoqueAnterior,
                                            SomaTotalQtdGeral, SomaTotalvalorEstoque, SomaTotalvalorEstoqueInformado,
                                            SomaEstoqueAnterior, SomaEstoqueAtual, SomaQtdGeral, ObservacaoTransferencia)
                Next
                ' The quantity sums and the informed-value total restart at zero for the entry
                ' pass. The other three value totals keep their exit-pass values; the entry table
                ' does not use them.
                table = Nothing
                SomaEstoqueAnterior = 0
                SomaEstoqueAtual = 0
                SomaQtdGeral = 0
                SomaTotalvalorEstoqueInformado = 0


                'ENTRADA
                For i = 0 To table_produto.Rows.Count - 1
                    utilitariosBarra.BarraProgressoEditaValor(table_produto.Rows.Count, i + 1, "Carrega produtos do estoque de entrada da transferência (" & i + 1 & " de " & table_produto.Rows.Count & ")")
                    codigo_produto = table_produto.Rows(i)("codigo_produto")
                    ProdutoEntrada = table_produto.Rows(i)("descricao")
                    ' Entry lines are priced from the same store as the exit lines. Only the stock
                    ' figures differ, taken from the estoque_entrada_* columns of the transfer
                    ' line.
                    produto.IdLojaCadastro = _idloja_saida
                    table_entrada = produto.PesquisaProduto(table_produto.Rows(i)("codigo_produto"), False)
                    If table_entrada.Rows.Count > 0 Then
                        ValorUnitarioCompra = table_entrada.Rows(0)("preco_compra")
                        fator_conversao = table_entrada.Rows(0)("fator_conversao")
                        ValorUnitarioVenda = Math.Truncate((CDbl(table_entrada.Rows(0)("preco_compra")) / CDbl(table_entrada.Rows(0)("fator_conversao"))) * 100000) / 100000
                    Else
                        ValorUnitarioCompra = 0
                        fator_conversao = 0
                        ValorUnitarioVenda = 0
                    End If

                    estoqueAnterior = table_produto.Rows(i)("estoque_entrada_venda_anterior")
                    estoqueAtual = table_produto.Rows(i)("estoque_entrada_venda_atual")
                    qtd_geral = table_produto.Rows(i)("qtd_geral")
                    If table_entrada.Rows.Count > 0 Then
                        und_venda = table_entrada.Rows(0)("Und_Venda")
                    Else
                        und_venda = ""
                    End If
                    ValorEstoque = FormataMoedaBrasil2CasasDecimais(ValorUnitarioVenda * CDbl(table_produto.Rows(i)("qtd_geral")))
                    SomaTotalvalorEstoqueInformado += ValorEstoque

                    SomaEstoqueAnterior += estoqueAnterior
                    SomaEstoqueAtual += estoqueAtual
                    SomaQtdGeral += qtd_geral

                    ' Positional add into the 16 entry columns, with the same running-total
                    ' pattern as the exit pass, so the last row carries the totals.
                    table_produto_entrada.Rows.Add(FantasiaLoja_entrada, setor_entrada, codigo_produto,
                                                   ProdutoEntrada, ValorUnitarioCompra, fator_conversao, ValorUnitarioVenda,
                                                   estoqueAnterior, estoqueAtual, qtd_geral, und_venda, ValorEstoque,
                                                   SomaTotalvalorEstoqueInformado, SomaEstoqueAnterior, SomaEstoqueAtual, SomaQtdGeral)
                Next
                table_qtd = Nothing
            End If
            ' The tool is used only to switch off the parameters panel; the preview itself is
            ' opened directly from rel. With RequestParameters off, it opens without prompting for
            ' parameter values.
            relatorio = New DevExpress.XtraReports.UI.ReportPrintTool(rel)
            rel.DataSource = tabeleaValores
            rel.Empresa.Value = mdllicenca.NomeFantasia
            rel.RequisicaoSaidaPerca.Value = RequisicaoSaidaPerca
            relatorio.AutoShowParametersPanel = False
            rel.RequestParameters = False
            ' Setting the DataSource through XrSubreport1.ReportSource reaches relEntrada, the
            ' instance attached at the start.
            rel.XrSubreport1.ReportSource.DataSource = table_produto_entrada
            rel.txtVersao.Text = NomeVersaoGw
            ' The logo is cached as TempImg\<idloja>.jpg under the program folder. When that file
            ' is missing, it is downloaded once from the database server's web port through
            ' BaixaArquivoWeb. If the download returns False, the bundled logo_gestor.png is used
            ' instead. The file name uses idloja, not idloja_saida.
            If Not System.IO.File.Exists(Application.StartupPath & "\TempImg\" & idloja & ".jpg") Then
                If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & idloja & ".jpg", "\" & idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                    rel.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & idloja & ".jpg"
                Else
                    rel.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                rel.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & idloja & ".jpg"
            End If

            rel.ShowRibbonPreviewDialog()
            ' Runs after the preview dialog closes. Releasing the helpers means the next print
            ' creates them again.
            historicoEstoque = Nothing
            produto = Nothing
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' Soft-deletes the transfer's lines whose qtd_geral is zero or negative. These are the same
    ''' lines VerificaPendenciaProduto reports as having an invalid quantity. Unlike Excluir, it
    ''' filters on _idloja_saida and leaves numero_caixa unchanged.
    ''' </summary>
    Public Sub ExcluiProdutoSemQtd()
        Try
            RealizaConecaoMysqlDataTable("update gw_estoque_transferencia set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja_saida='" & _idloja_saida & "' and numero_transferencia='" & _numero_transferencia & "' and qtd_geral<=0")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves one product line of a transfer and returns the transfer number used. It picks or
    ''' generates the number, retires any live line for the same product, inserts a bare row and
    ''' confirms it exists. It then fills every column with one UPDATE keyed by product, store and
    ''' number, and finally copies the observation to all lines. Store ids, names, quantities, stock
    ''' snapshots and QtdTotal must be set beforehand.
    ''' </summary>
    Public Function Gravar(vNumeroTransferencia As String) As String
        Try
            Dim table As New DataTable
            Dim pQuantidadeFatorcompra, PQuantidadeInformadaFatorVenda, ValorTotal As Decimal
            ' A missing or non-numeric number starts a new transfer. If 41 is the highest number
            ' in the table, the new transfer is 42; on an empty table it is 1.
            If Not IsNumeric(vNumeroTransferencia) Then
                'Numero da Transferência Caso não tenha sido passado
                vNumeroTransferencia = GeraNumeroTransferenciaEstoque()
            End If

            table = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_transferencia WHERE excluido = 0 AND idloja_saida = '" & _idloja_saida & "'AND numero_transferencia = '" & vNumeroTransferencia & "' AND codigo_produto = '" & _codigo_produto & "'")
            ' Saving the same product twice in a transfer replaces the earlier line instead of
            ' adding a second one. The old row is soft-deleted and a new row with a new id is
            ' inserted below.
            If table.Rows.Count > 0 Then 'Se já existir na transferência.

                'Excluindo produto que já exista na transferência.
                RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia SET excluido = 1 WHERE excluido = 0 AND idloja_saida = '" & _idloja_saida & "'AND numero_transferencia = '" & vNumeroTransferencia & "' AND codigo_produto = '" & _codigo_produto & "'")
            End If
            'Inserindo produto na transferência.
            RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_transferencia (datahora, nome_operador, codigo_operador, idloja, numero_transferencia, codigo_produto,numero_caixa) VALUES ('" & ObterDataHoraPadraoMysql() & "', '" & TextoSql(NomeUsuarioAbertura) & "', '" & CodigoUsuarioAbertura & "', '" & _idloja_saida & "', '" & vNumeroTransferencia & "', '" & _codigo_produto & "','" & _numero_caixa & "')")

            'Pesquisando id que acabou de se inserido no mysql para inserir de um só update o resto das informações.
            table = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_transferencia WHERE excluido = 0 AND idloja = '" & _idloja_saida & "' AND numero_caixa='" & _numero_caixa & "' " &
                                                 "ORDER BY id desc limit 0,1")
            ' The newest live row for this store and register is taken as the one just inserted.
            ' If none is found, a critical message box is shown and an empty string is returned
            ' instead of an exception, so callers have to handle "" as well as catch errors.
            If Not table.Rows.Count > 0 Then
                MsgBox("Não foi possível encontrar o id da transferência na função de gravação de transferência!", MsgBoxStyle.Critical, "Gw")
                Return ""
            End If

            'UPDATE GERAL
            produto = New cls_produto_venda
            ' Product data is loaded from the exit store. If CarregaVariaveisProdutoSelecionado
            ' returns False, the method throws and the bare row inserted above stays in the table.
            produto.IdLojaCadastro = _idloja_saida
            If produto.CarregaVariaveisProdutoSelecionado(_codigo_produto, "") Then
                ValorTotal = 0
                ' Here the purchase-unit quantity passes through FormataMoedaBrasil2CasasDecimais;
                ' GravaAlteracaoQtdGrid uses the raw value.
                pQuantidadeFatorcompra = FormataMoedaBrasil2CasasDecimais(_qtdinformada_fator_compra)
                PQuantidadeInformadaFatorVenda = _qtdinformada_fator_venda
                'CALCULO do Preço de custo à Preço de venda
                _preco_compra = produto.PrecoCompra / produto.FatorProduto
                ' Total in sale units is the sale-unit quantity plus the purchase-unit quantity
                ' times the product factor. For quantities 2 and 1 with FatorProduto 12: 2 + 1 ×
                ' 12 = 14. With PrecoCompra 24, _preco_compra is 24 / 12 = 2 and ValorTotal is 14
                ' × 2 = 28, ignoring the formatting calls.
                PQuantidadeInformadaFatorVenda = FormataMoedaBrasil2CasasDecimais((PQuantidadeInformadaFatorVenda + (pQuantidadeFatorcompra * produto.FatorProduto)))
                ValorTotal = PQuantidadeInformadaFatorVenda * _preco_compra
                ' Matches on codigo_produto, on idloja (set from _idloja_saida by the INSERT) and
                ' on the number among live rows; after the soft-delete above, that is normally
                ' just the new row. qtd_geral comes from _qtdTotal as it was on entry, while
                ' valor_total uses the freshly computed ValorTotal.
                RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia SET codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) &
                                             "', datahora = '" & ObterDataHoraPadraoMysql() & "', data_base = '" & FormataDataMysql(_data_base) & "', idloja_saida = '" & _idloja_saida & "', fantasia_saida = '" & TextoSql(_fantasia_saida) & "', setor_saida = '" & TextoSql(_setor_saida) & "', " &
                                             "idloja_entrada = '" & _idloja_entrada & "', fantasia_entrada = '" & TextoSql(_fantasia_entrada) & "', setor_entrada = '" & TextoSql(_setor_entrada) & "', " &
                                             "plano_conta1 = '" & TextoSql(_plano_conta1) & "', plano_conta2 = '" & TextoSql(_plano_conta2) & "', plano_conta3 = '" & TextoSql(_plano_conta3) & "', " &
                                             "plano_conta4 = '" & TextoSql(_plano_conta4) & "', grupo = '" & TextoSql(_grupo) & "', subgrupo = '" & TextoSql(_subgrupo) & "', codigo_produto = '" & _codigo_produto &
                                             "', descricao = '" & TextoSql(_descricao) & "', preco_compra = '" & FormataMoedaMysql(_preco_compra) & "', preco_venda = '" & FormataMoedaMysql(_preco_venda) & "', und_venda = '" &
                                             TextoSql(_und_venda) & "', und_compra = '" & TextoSql(_und_compra) & "', fator_venda = '" & FormataMoedaMysql(_fator_venda) & "', fator_compra = '" & FormataMoedaMysql(_fator_compra) &
                                             "', estoque_fator_venda_anterior = '" & FormataMoedaMysql3CasasDecimais(_estoque_fator_venda_anterior) &
                                             "', estoque_fator_compra_anterior = '" &
                                             FormataMoedaMysql3CasasDecimais(_estoque_fator_compra_anterior) & "'," &
                                             "qtdinformada_fator_venda = '" & FormataMoedaMysql3CasasDecimais(_qtdinformada_fator_venda) & "', qtdinformada_fator_compra = '" &
                                             FormataMoedaMysql3CasasDecimais(_qtdinformada_fator_compra) & "', estoque_fator_venda_atual = '" &
                                             FormataMoedaMysql3CasasDecimais(_estoque_fator_venda_atual) & "', estoque_fator_compra_atual = '" &
                                             FormataMoedaMysql3CasasDecimais(_estoque_fator_compra_atual) & "', und_selecionado = '" & _und_selecionado & "'," &
                                             "estoque_entrada_venda_atual = '" & FormataMoedaMysql3CasasDecimais(_estoque_entrada_venda_atual) &
                                             "', estoque_entrada_venda_anterior = '" &
                                             FormataMoedaMysql3CasasDecimais(_estoque_entrada_venda_anterior) & "', estoque_entrada_compra_anterior = '" &
                                             FormataMoedaMysql3CasasDecimais(_estoque_entrada_compra_anterior) &
                                             "', estoque_entrada_compra_atual = '" & FormataMoedaMysql3CasasDecimais(_estoque_entrada_compra_atual) & "'," &
                                             "qtd_geral='" & FormataMoedaMysql4CasasDecimais(_qtdTotal) & "',valor_total='" & FormataMoedaMysql(ValorTotal) & "'" &
                                             " WHERE codigo_produto='" & _codigo_produto & "' AND excluido = 0 AND idloja ='" & _idloja_saida & "' AND numero_transferencia = '" & vNumeroTransferencia & "'")

                'Atualizando Observação
                RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia SET observacao = '" & MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(_observacao)))) & "' WHERE excluido = 0 AND idloja = '" & _idloja_saida & "' AND numero_transferencia = '" & vNumeroTransferencia & "'")
                'Atualizar totais

                _qtdTotal = PQuantidadeInformadaFatorVenda
                ' The computed quantity and value are handed back through QtdTotal and ValorTotal.
                ' The observation UPDATE above rewrites every line of the transfer, not only this
                ' product.
                _valorTotal = ValorTotal
                Return vNumeroTransferencia
            Else
                Throw New Exception("Não foi possível selecionar o produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists open transfers of the store in idloja, one row per transfer via GROUP BY
    ''' numero_transferencia, ordered by id. The date, operator and company columns come from
    ''' whichever line MySQL picks to represent each group.
    ''' </summary>
    Public Function CarregaListaTransferenciaEmpresaPendente() As DataTable
        Dim tablePendentes, table As DataTable
        Dim i As Integer
        Try
            tablePendentes = New DataTable
            table = New DataTable
            table.Columns.Add("Nº de Transferência", GetType(Double))
            table.Columns.Add("Data", GetType(Date))
            table.Columns.Add("Operador", GetType(String))
            table.Columns.Add("Empresa de Saída", GetType(String))
            table.Columns.Add("Setor de Saída", GetType(String))
            table.Columns.Add("Empresa de Entrada", GetType(String))
            table.Columns.Add("Setor de Entrada", GetType(String))
            tablePendentes = RealizaConecaoMysqlDataTable("SELECT  numero_transferencia, datahora, nome_operador, fantasia_saida, setor_saida, fantasia_entrada, setor_entrada FROM gw_estoque_transferencia WHERE excluido = 0 AND idloja_saida = '" & idloja & "' AND finalizado = 0 GROUP BY numero_transferencia ORDER BY id")
            If tablePendentes.Rows.Count > 0 Then

                For i = 0 To tablePendentes.Rows.Count - 1
                    table.Rows.Add(tablePendentes.Rows(i)("numero_transferencia"), FormatDateTime(tablePendentes.Rows(i)("datahora")), tablePendentes.Rows(i)("nome_operador"), tablePendentes.Rows(i)("fantasia_saida"), tablePendentes.Rows(i)("setor_saida"), tablePendentes.Rows(i)("fantasia_entrada"), tablePendentes.Rows(i)("setor_entrada"))
                Next
            End If
            Return table

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns every live line of one transfer with all columns, in id order. It needs _idloja and
    ''' numero_transferencia.
    ''' </summary>
    Public Function PesquisaTransferencia() As DataTable
        Dim table As DataTable
        Try
            table = New DataTable
            table = RealizaConecaoMysqlDataTable("SELECT * FROM gw_estoque_transferencia " & _
                                                  " WHERE excluido=0 AND idloja_saida = '" & _idloja & "' AND numero_transferencia = '" & numero_transferencia & "' order by id")
            Return table

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same query as PesquisaTransferencia. ImprimirTransferenciaFinalizada reads this one, so the
    ''' report sees the same lines as that search.
    ''' </summary>
    Public Function PesquisaTransferenciaRelatorio() As DataTable
        Dim table As DataTable
        Try
            table = New DataTable
            table = RealizaConecaoMysqlDataTable("SELECT * FROM gw_estoque_transferencia " & _
                                                  " WHERE excluido=0 AND idloja_saida = '" & _idloja & "' AND numero_transferencia = '" & numero_transferencia & "' order by id")
            Return table

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the pending-product grid for one transfer. The query filters only on number and
    ''' excluido, not on store or finalizado. Both und_selecionado branches add the same values, so
    ''' the grid shows qtd_geral with Und_Venda whichever unit was chosen.
    ''' </summary>
    Public Function CarregaListaProdutoTransferenciaPendente(vCodigoTransferencia As Double) As DataTable
        Dim tableProdutosPendentes, table As DataTable
        Dim i As Integer
        Try
            tableProdutosPendentes = New DataTable
            table = New DataTable
            table.Columns.Add("Código", GetType(Double))
            table.Columns.Add("Descrição", GetType(String))
            table.Columns.Add("Qtd. Transferência", GetType(Double))
            table.Columns.Add("Tipo Qtd.", GetType(String))
            table.Columns.Add("Empresa de Saída", GetType(String))
            table.Columns.Add("Empresa de Entrada", GetType(String))
            tableProdutosPendentes = RealizaConecaoMysqlDataTable("SELECT codigo_produto, descricao, qtdinformada_fator_venda, qtdinformada_fator_compra, Und_compra, Und_Venda, fantasia_saida, fantasia_entrada, und_selecionado,qtd_geral FROM gw_estoque_transferencia WHERE excluido=0 AND numero_transferencia = '" & vCodigoTransferencia & "' ORDER BY id")
            If tableProdutosPendentes.Rows.Count > 0 Then

                For i = 0 To tableProdutosPendentes.Rows.Count - 1
                    If tableProdutosPendentes.Rows(i)("und_selecionado") = 1 Then 'COMPRA
                        table.Rows.Add(tableProdutosPendentes.Rows(i)("codigo_produto"), tableProdutosPendentes.Rows(i)("descricao"), tableProdutosPendentes.Rows(i)("qtd_geral"), tableProdutosPendentes.Rows(i)("Und_Venda"), tableProdutosPendentes.Rows(i)("fantasia_saida"), tableProdutosPendentes.Rows(i)("fantasia_entrada"))
                    Else 'VENDA
                        table.Rows.Add(tableProdutosPendentes.Rows(i)("codigo_produto"), tableProdutosPendentes.Rows(i)("descricao"), tableProdutosPendentes.Rows(i)("qtd_geral"), tableProdutosPendentes.Rows(i)("Und_Venda"), tableProdutosPendentes.Rows(i)("fantasia_saida"), tableProdutosPendentes.Rows(i)("fantasia_entrada"))
                    End If
                Next
            End If
            tableProdutosPendentes = Nothing
            Return table

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists finished transfers of the store, one row per number via GROUP BY, highest number
    ''' first. 'Data da Transferência' comes from data_base and 'Data da Operação' from datahora.
    ''' The id is that of whichever line represents the group.
    ''' </summary>
    Public Function CarregaListaTransferenciasRealizadas() As DataTable
        Dim tableTransferenciasNFinalizada, table As DataTable
        Dim i As Integer
        Try
            tableTransferenciasNFinalizada = New DataTable
            table = New DataTable
            table.Columns.Add("id", GetType(Double))
            table.Columns.Add("Nº de Transferência", GetType(Double))
            table.Columns.Add("Data da Transferência", GetType(Date))
            table.Columns.Add("Data da Operação", GetType(Date))
            table.Columns.Add("Operador", GetType(String))
            table.Columns.Add("Codigo Empresa Saida", GetType(Double))
            table.Columns.Add("Empresa de Saída", GetType(String))
            table.Columns.Add("Setor de Saída", GetType(String))
            table.Columns.Add("Codigo Empresa Entrada", GetType(Double))
            table.Columns.Add("Empresa de Entrada", GetType(String))
            table.Columns.Add("Setor de Entrada", GetType(String))
            tableTransferenciasNFinalizada = RealizaConecaoMysqlDataTable("SELECT id, numero_transferencia, data_base, nome_operador, fantasia_saida, setor_saida, fantasia_entrada, setor_entrada, idloja_saida, idloja_entrada, datahora FROM gw_estoque_transferencia WHERE excluido = 0 AND idloja_saida = '" & _idloja & "' AND finalizado = 1 GROUP BY numero_transferencia ORDER BY numero_transferencia DESC")
            If tableTransferenciasNFinalizada.Rows.Count > 0 Then

                For i = 0 To tableTransferenciasNFinalizada.Rows.Count - 1

                    table.Rows.Add(tableTransferenciasNFinalizada.Rows(i)("id"), tableTransferenciasNFinalizada.Rows(i)("numero_transferencia"), tableTransferenciasNFinalizada.Rows(i)("data_base"), FormatDateTime(tableTransferenciasNFinalizada.Rows(i)("datahora")), tableTransferenciasNFinalizada.Rows(i)("nome_operador"), tableTransferenciasNFinalizada.Rows(i)("idloja_saida"), tableTransferenciasNFinalizada.Rows(i)("fantasia_saida"), tableTransferenciasNFinalizada.Rows(i)("setor_saida"), tableTransferenciasNFinalizada.Rows(i)("idloja_entrada"), tableTransferenciasNFinalizada.Rows(i)("fantasia_entrada"), tableTransferenciasNFinalizada.Rows(i)("setor_entrada"))
                Next
            End If
            tableTransferenciasNFinalizada = Nothing
            Return table
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Product lines of one finished transfer; vCodigoTransferencia has no declared type and is
    ''' concatenated into the query as text. An empty result returns the column-only table early. As
    ''' in the pending list, both unit branches show qtd_geral with und_venda.
    ''' </summary>
    Public Function CarregaListaProdutosTransferenciasRealizadas(vCodigoTransferencia) As DataTable
        Dim tabletableTransferenciasProdutoNFinalizada, table As DataTable
        Dim i As Integer
        Try
            tabletableTransferenciasProdutoNFinalizada = New DataTable
            table = New DataTable
            table.Columns.Add("Id", GetType(Double))
            table.Columns.Add("Código", GetType(Double))
            table.Columns.Add("Descrição", GetType(String))
            table.Columns.Add("Qtd. Transferência", GetType(Double))
            table.Columns.Add("Tipo Qtd.", GetType(String))
            table.Columns.Add("Empresa de Saída", GetType(String))
            table.Columns.Add("Empresa de Entrada", GetType(String))
            tabletableTransferenciasProdutoNFinalizada = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao, und_venda, und_compra, data_base, nome_operador, fantasia_saida, fantasia_entrada, und_selecionado, " &
                                                                                      " qtdinformada_fator_venda, qtdinformada_fator_compra,qtd_geral FROM gw_estoque_transferencia WHERE excluido = 0 " &
                                                                                      " AND idloja_saida = '" & _idloja & "' AND numero_transferencia = '" & vCodigoTransferencia & "' AND finalizado = 1")
            If tabletableTransferenciasProdutoNFinalizada.Rows.Count = 0 Then
                Return table
            End If
            For i = 0 To tabletableTransferenciasProdutoNFinalizada.Rows.Count - 1
                If tabletableTransferenciasProdutoNFinalizada.Rows(i)("und_selecionado") = 1 Then 'COMPRA
                    table.Rows.Add(tabletableTransferenciasProdutoNFinalizada.Rows(i)("id"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("codigo_produto"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("descricao"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("qtd_geral"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("und_venda"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("fantasia_saida"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("fantasia_entrada"))
                Else 'VENDA
                    table.Rows.Add(tabletableTransferenciasProdutoNFinalizada.Rows(i)("id"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("codigo_produto"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("descricao"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("qtd_geral"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("und_venda"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("fantasia_saida"), tabletableTransferenciasProdutoNFinalizada.Rows(i)("fantasia_entrada"))
                End If
            Next
            Return table
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when any live line of the transfer is finished. If the query throws, the empty
    ''' Catch swallows the error and the function ends with its default value, False.
    ''' </summary>
    Public Function VerificaTransferenciaFinalizada() As Boolean
        Dim table As DataTable
        Try
            table = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_transferencia " & _
                                                  " WHERE excluido = 0 AND idloja_saida = '" & _idloja & "' AND numero_transferencia = '" & _numero_transferencia & "' and finalizado = 1")
            If table.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Marks all live lines of the transfer as finished and sets nova_transferencia = 1, which both
    ''' NFe queries require. It also stamps operator, time, register and the cleaned observation on
    ''' every line. A number of zero or less returns False without touching the database. Errors are
    ''' logged through GravaErroGeral, and the function then returns False instead of throwing.
    ''' </summary>
    Public Function FinalizaTransferencia(vCodigoTransferencia As Double, vObservacao As String) As Boolean
        Try
            If vCodigoTransferencia <= 0 Then
                Return False
            End If

            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia SET finalizado = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', observacao = '" & MySqlHelper.EscapeString(Trim(UCase(RemoveAcentos(vObservacao)))) & "', numero_caixa = '" & mdllicenca.NumeroCaixa & "',nova_transferencia=1 WHERE excluido = 0 AND idloja_saida = '" & idloja & "' AND numero_transferencia = '" & vCodigoTransferencia & "'")
            Return True

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    Public Function CarregaListaProdutoTransferencia() As DataTable
        Dim table As DataTable
        Dim i As Integer
        Try
            table = New DataTable
            Dim tableGrid As New DataTable
            'ID 0
            tableGrid.Columns.Add("Id", GetType(Double))
            'CÓDIGO 1
            tableGrid.Columns.Add("Código", GetType(Double))
            'DESCRIÇÃO 2
            tableGrid.Columns.Add("Descrição", GetType(String))
            'FATOR 3
            tableGrid.Columns.Add("Fator", GetType(Double))
            'ESTOQUE ANTERIOR COMPRA
            tableGrid.Columns.Add("Est. Ant. Compra", GetType(Double))
            'QTD COMPRA
            tableGrid.Columns.Add("Qtd. Compra", GetType(Double))
            'UND COMPRA
            tableGrid.Columns.Add("Und. Compra", GetType(String))
            'ESTOQUE ANTERIOR VENDA
            tableGrid.Columns.Add("Est. Ant. Venda", GetType(Double))
            'QTD VENDA
            tableGrid.Columns.Add("Qtd. Venda", GetType(Double))
            'UND VENDA
            tableGrid.Columns.Add("Und. Venda", GetType(String))
            'QTD INFORMADA
            tableGrid.Columns.Add("Qtd. Transferência", GetType(Double))
            'V. UNITÁRIO
            tableGrid.Columns.Add("V.Unitário", GetType(Double))
            'TOTAL
            tableGrid.Columns.Add("Total", GetType(Double))
            'EMPRESA DE SAÍDA
            tableGrid.Columns.Add("Empresa de Saída", GetType(String))
            'EMPRESA DE ENTRADA
            tableGrid.Columns.Add("Empresa de Entrada", GetType(String))
            'GRUPO
            tableGrid.Columns.Add("Grupo", GetType(String))
            'Subgrupo
            tableGrid.Columns.Add("SubGrupo", GetType(String))

            ' Reads all columns of the current transfer's live lines in id order. An empty result
            ' leaves the grid table with its columns but no rows.
            table = RealizaConecaoMysqlDataTable("SELECT * FROM gw_estoque_transferencia WHERE excluido=0 " &
                                                  " AND idloja_saida = '" & _idloja &
                                                  "' AND numero_transferencia = '" & _numero_transferencia & "' ORDER BY id")
            If table.Rows.Count > 0 Then


                For i = 0 To table.Rows.Count - 1
                    ' V.Unitário shows preco_compra, which Gravar stores as cost per sale unit;
                    ' Total shows valor_total as saved by Gravar or GravaAlteracaoQtdGrid.
                    tableGrid.Rows.Add(table.Rows(i)("id"), table.Rows(i)("codigo_produto"),
                                       table.Rows(i)("descricao"), table.Rows(i)("fator_compra"),
                                       table.Rows(i)("estoque_fator_compra_anterior"),
                                       table.Rows(i)("qtdinformada_fator_compra"), table.Rows(i)("und_compra"),
                                       table.Rows(i)("estoque_fator_venda_anterior"),
                                       table.Rows(i)("qtdinformada_fator_venda"), table.Rows(i)("und_venda"),
                                       table.Rows(i)("qtd_geral"), table.Rows(i)("preco_compra"),
                                       table.Rows(i)("valor_total"),
                                       table.Rows(i)("fantasia_saida"), table.Rows(i)("fantasia_entrada"),
                                       table.Rows(i)("grupo"), table.Rows(i)("subgrupo"))
                Next
            End If

            table = Nothing
            Return tableGrid

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when gw_produto has a row for _codigo_produto whose idloja_saida equals the
    ''' entry store. Errors are logged and reported as False, so a failed query looks the same as a
    ''' missing product.
    ''' </summary>
    Private Function ConsultaProdutoLojaDestino() As Boolean
        Dim table As DataTable
        Try
            table = New DataTable
            table = RealizaConecaoMysqlDataTable("select * from gw_produto where idloja_saida ='" & _idloja_entrada &
                                                     "' and codigo='" & _codigo_produto & "' order by id desc limit 1")
            If table.Rows.Count > 0 Then
                table = Nothing
                Return True
            Else
                table = Nothing
                Return False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sums the value of every live line of the transfer. For und_selecionado 1, preco_compra is
    ''' first divided by fator_compra, e.g. 24 / 12 = 2, then multiplied by
    ''' qtdinformada_fator_venda, say 5, giving 10. Otherwise preco_compra is used as is. Each
    ''' line's value passes through FormataMoedaBrasil2CasasDecimais before being added, and a
    ''' transfer with no lines gives 0.
    ''' </summary>
    Public Function CalculaValorTransferencia() As Double
        Dim table As DataTable
        Dim valor, resposta As Double
        Dim i As Integer
        Try
            resposta = 0
            table = New DataTable
            table = RealizaConecaoMysqlDataTable("SELECT preco_compra, fator_compra, und_selecionado, qtdinformada_fator_venda, qtdinformada_fator_compra FROM gw_estoque_transferencia WHERE excluido = 0 AND idloja_saida = '" & _idloja & "' AND numero_transferencia = '" & _numero_transferencia & "'")
            If table.Rows.Count > 0 Then
                For i = 0 To table.Rows.Count - 1
                    If table.Rows(i)("und_selecionado") = 1 Then 'COMPRA
                        valor = CDbl(FormataMoedaBrasil2CasasDecimais((table.Rows(i)("preco_compra") / table.Rows(i)("fator_compra")))) * CDbl(table.Rows(i)("qtdinformada_fator_venda"))
                    Else 'VENDA
                        valor = CDbl(FormataMoedaBrasil2CasasDecimais((table.Rows(i)("preco_compra")))) * CDbl(table.Rows(i)("qtdinformada_fator_venda"))
                    End If
                    resposta += CDbl(FormataMoedaBrasil2CasasDecimais(valor))
                Next
            End If
            table = Nothing
            Return resposta
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reopens a finished transfer by setting finalizado back to 0 on its live finished lines and
    ''' stamping operator, time and _numero_caixa. It returns True whenever no exception occurs,
    ''' even if no line matched.
    ''' </summary>
    Public Function Retornar() As Boolean

        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia SET finalizado = 0, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & _numero_caixa & "' WHERE excluido = 0 AND finalizado = 1 AND idloja_saida = '" & _idloja & "' AND numero_transferencia = '" & _numero_transferencia & "'")
            Return True
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Rewrites the exit-side stock snapshots of one product line, and only while the transfer is
    ''' still open. Values go through FormataMoedaMysql here, whereas Gravar writes the same columns
    ''' with FormataMoedaMysql3CasasDecimais.
    ''' </summary>
    Public Function AlterarValorAnteriorVendaCompraTransferencia() As Boolean
        Try
            'ESTOQUE ANTERIOR NO MOMENTO DA TRANSFERÊNCIA. SERVE PARA FICAR HISTÓRICO CASO O ESTOQUE SEJA VENDIDO ANTES DA TRANSFÊRENCIA SER IMPRESSA OU RECEBIDA NA LOJA DESTINO A QUANTIDADE SER SUBTRAÍDA PELA QUANTIDADE ALTERADA NA TRNASFÊRENCIA
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia SET estoque_fator_compra_anterior = '" & _
                                         FormataMoedaMysql(_estoque_fator_compra_anterior) & "', " & "estoque_fator_venda_anterior = '" & _
                                         FormataMoedaMysql(_estoque_fator_venda_anterior) & "' " & _
                                         "WHERE excluido = 0 AND finalizado = 0 " & " AND idloja_saida = '" & _idloja & "' AND numero_transferencia = '" & _numero_transferencia &
                                         "' AND codigo_produto = '" & _codigo_produto & "'")
            Return True
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Entry-side counterpart with the same filters and formatting. It updates the
    ''' estoque_entrada_* anterior columns that the entry sub-report reads.
    ''' </summary>
    Public Function AlterarValorAnteriorVendaCompraTransferenciaEntrada() As Boolean
        Try
            'ESTOQUE ANTERIOR NO MOMENTO DA TRANSFERÊNCIA. SERVE PARA FICAR HISTÓRICO CASO O ESTOQUE SEJA VENDIDO ANTES DA TRANSFÊRENCIA SER IMPRESSA OU RECEBIDA NA LOJA DESTINO A QUANTIDADE SER SUBTRAÍDA PELA QUANTIDADE ALTERADA NA TRNASFÊRENCIA
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia SET estoque_entrada_compra_anterior = '" & _
                                         FormataMoedaMysql(_estoque_entrada_compra_anterior) & "', " & "estoque_entrada_venda_anterior = '" & _
                                         FormataMoedaMysql(_estoque_entrada_venda_anterior) & "' " & _
                                         "WHERE excluido = 0 AND finalizado = 0 " & " AND idloja_saida = '" & _idloja & "' AND numero_transferencia = '" & _numero_transferencia &
                                         "' AND codigo_produto = '" & _codigo_produto & "'")
            Return True
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Updates the observation on every live line of the transfer, open or finished. The text goes
    ''' through UCase, RemoveAcentos and Trim before escaping, so the stored value can differ from
    ''' what was typed.
    ''' </summary>
    Public Function AlteraObservacaoTransferencia(vObservacao As String) As Boolean
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_transferencia SET observacao = '" &
                                               MySqlHelper.EscapeString(Trim(RemoveAcentos(UCase(vObservacao)))) & "' WHERE excluido = 0 AND idloja_saida = '" &
                                               _idloja & "' AND numero_transferencia = '" & _numero_transferencia & "'")

            Return True

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    Public Function VerificarQtdSolicitacaoEstoqueAtual()
    End Function

    ''' <summary>
    ''' Recomputes one line after its quantities are edited in the grid. Unlike Gravar, the purchase
    ''' quantity is used unformatted, the raw qtdinformada values are stored, and qtd_geral is
    ''' written from the computed total, so QtdTotal need not be set first.
    ''' </summary>
    Public Function GravaAlteracaoQtdGrid() As Boolean
        Try
            produto = New cls_produto_venda
            produto.IdLojaCadastro = _idloja_saida

            If produto.CarregaVariaveisProdutoSelecionado(_codigo_produto, "") Then
                Dim pQuantidadeFatorcompra, PQuantidadeInformadaFatorVenda, ValorTotal As Decimal

                ' Assigning Nothing to a Decimal gives 0.
                ValorTotal = Nothing
                pQuantidadeFatorcompra = _qtdinformada_fator_compra
                PQuantidadeInformadaFatorVenda = _qtdinformada_fator_venda


                'CALCULO do Preço de custo à Preço de venda
                _preco_compra = produto.PrecoCompra / produto.FatorProduto
                ' With quantities 3 and 2, FatorProduto 6 and PrecoCompra 30: the unit cost is 30
                ' / 6 = 5, the total is 3 + 2 × 6 = 15 sale units, and ValorTotal is 15 × 5 = 75.
                PQuantidadeInformadaFatorVenda = PQuantidadeInformadaFatorVenda + (pQuantidadeFatorcompra * produto.FatorProduto)
                ValorTotal = PQuantidadeInformadaFatorVenda * _preco_compra

                ' The line is found by product, idloja, number and excluido = 0. All numbers use
                ' FormataMoedaMysql4CasasDecimais. preco_compra is not written here, although
                ' _preco_compra was recalculated.
                RealizaConecaoMysqlDataTable("update gw_estoque_transferencia set qtdinformada_fator_venda='" & FormataMoedaMysql4CasasDecimais(_qtdinformada_fator_venda) &
                                             "',qtdinformada_fator_compra='" & FormataMoedaMysql4CasasDecimais(_qtdinformada_fator_compra) & "',qtd_geral='" & FormataMoedaMysql4CasasDecimais(PQuantidadeInformadaFatorVenda) & "',valor_total='" & FormataMoedaMysql4CasasDecimais(ValorTotal) & "' where excluido=0 and idloja='" & _idloja_saida & "' and numero_transferencia='" & _numero_transferencia & "' and codigo_produto='" & _codigo_produto & "'")
                _qtdTotal = PQuantidadeInformadaFatorVenda
                _valorTotal = ValorTotal
                Return True
            Else
                Throw New Exception("Não foi possível selecionar o produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks a transfer and gathers every problem into Ocorrencia instead of stopping at the
    ''' first. It flags lines with qtd_geral of zero or less, and products whose exit-sector stock
    ''' is below what the line needs. It returns True only when nothing was flagged. It throws when
    ''' the transfer has no live lines, a product is missing, or stock cannot be read.
    ''' </summary>
    Public Function VerificaPendenciaProduto() As Boolean
        Dim table As DataTable
        Dim SaldoEstoqueTotal, resp As Double
        Dim i As Integer
        Try

            Ocorrencia = ""
            historicoEstoque = New cls_historico_estoque
            produto = New cls_produto_venda

            table = New DataTable
            SaldoEstoqueTotal = 0
            table = RealizaConecaoMysqlDataTable("select * from gw_estoque_transferencia where excluido=0 and idloja_saida='" & _idloja_saida & "' and numero_transferencia='" & _numero_transferencia & "'")
            If table.Rows.Count > 0 Then
                For i = 0 To table.Rows.Count - 1
                    'VERIFICANDO SE EXISTE QUANTIDADE VÁLIDA
                    If CDec(table.Rows(i)("qtd_geral")) <= 0 Then
                        ' The first message starts the text; later ones are joined with vbNewLine.
                        If Ocorrencia = "" Then
                            Ocorrencia = "Produto " & table.Rows(i)("descricao") & " com a quantidade inválida!"
                        Else
                            Ocorrencia &= vbNewLine & "Produto " & table.Rows(i)("descricao") & " com a quantidade inválida!"
                        End If
                    End If
                    'FIM VERIFICANDO SE EXISTE QUANTIDADE VÁLIDA
                    'SE NÃO FOR PRODUÇÃO FAZ O PROCESSO NORMAL DE VERIFICAÇÃO DE ESTOQUE
                    produto.IdLojaCadastro = _idloja_saida
                    ' A line flagged for invalid quantity still gets its stock check below, so one
                    ' product can produce two messages.
                    produto.CodigoProduto = table.Rows(i)("codigo_produto")
                    If Not produto.CarregaVariaveisProdutoSelecionado(table.Rows(i)("codigo_produto"), "") Then
                        Throw New Exception("Produto não encontrado codigo: " & table.Rows(i)("codigo_produto"))
                    End If

                    ' Products with a technical sheet that are not Producao are checked through
                    ' their ingredients instead of their own stock. If VerificaFichaTecnicaExiste
                    ' then returns False, that line gets no stock check at all.
                    If produto.VerificaProdutoComFichaTecnica And Not produto.Producao Then
                        'INSUMO
                        fichaTecnica = New cls_ficha_tecnica
                        fichaTecnica.idLojaCadastro = _idloja_saida
                        fichaTecnica.Codigoprodutomaster = table.Rows(i)("codigo_produto")

                        If fichaTecnica.VerificaFichaTecnicaExiste(table.Rows(i)("codigo_produto")) Then
                            Dim table_fichatecnica As DataTable = fichaTecnica.CarregaInformacoesListaInsumoProdutoFichaTecnica
                            For ii = 0 To table_fichatecnica.Rows.Count - 1
                                ' The stock query uses the ingredient's code but the sector, date
                                ' and store of the transfer line.
                                historicoEstoque.DadosEstoque.setorEstoque = table.Rows(i)("setor_saida")
                                historicoEstoque.Data.DataEstoque = table.Rows(i)("data_base")
                                historicoEstoque.Produto.CodigoProduto = table_fichatecnica.Rows(ii)("Código")
                                historicoEstoque.Produto.IdLojaCadastro = table.Rows(i)("idloja_saida")
                                historicoEstoque.Produto.SetorEstoque = table.Rows(i)("setor_saida")
                                If historicoEstoque.ObterQuantidadeProduto(True) Then
                                    ' The required amount is the ingredient's Qtd. Bruta times the
                                    ' line's qtd_geral. For example, 0.25 per unit for 8 units
                                    ' needs 2, and the check flags the ingredient when QtdUndVenda
                                    ' is below 2.
                                    resp = CDbl(table_fichatecnica.Rows(ii)("Qtd. Bruta")) * CDec(table.Rows(i)("qtd_geral"))
                                    If CDec(historicoEstoque.Produto.QtdUndVenda) < resp Then
                                        If Ocorrencia = "" Then
                                            Ocorrencia = "Produto " & table_fichatecnica.Rows(ii)("Descrição") & " sem quantidade suficiente no estoque"
                                        Else
                                            Ocorrencia &= vbNewLine & "Produto " & table_fichatecnica.Rows(ii)("Descrição") & " sem quantidade suficiente no estoque"
                                        End If
                                    End If

                                Else
                                    Throw New Exception("Não foi possível obter o estoque do produto: " & table.Rows(i)("descricao"))
                                End If
                            Next

                        End If

                    Else
                        'VERIFICANDO QTD NO ESTOQUE
                        historicoEstoque.DadosEstoque.setorEstoque = table.Rows(i)("setor_saida")
                        historicoEstoque.Data.DataEstoque = table.Rows(i)("data_base")
                        historicoEstoque.Produto.CodigoProduto = table.Rows(i)("codigo_produto")
                        historicoEstoque.Produto.IdLojaCadastro = table.Rows(i)("idloja_saida")
                        historicoEstoque.Produto.SetorEstoque = table.Rows(i)("setor_saida")
                        If historicoEstoque.ObterQuantidadeProduto(True) Then
                            ' Plain products compare QtdUndVenda directly with qtd_geral. For
                            ' example, 5 in stock against 6 requested adds a message.
                            If CDec(historicoEstoque.Produto.QtdUndVenda) < CDec(table.Rows(i)("qtd_geral")) Then
                                If Ocorrencia = "" Then
                                    Ocorrencia = "Produto " & table.Rows(i)("descricao") & " sem quantidade suficiente no estoque"
                                Else
                                    Ocorrencia &= vbNewLine & "Produto " & table.Rows(i)("descricao") & " sem quantidade suficiente no estoque"
                                End If
                            End If
                        Else
                            Throw New Exception("Não foi possível obter o estoque do produto: " & table.Rows(i)("descricao"))
                        End If
                        'FIM VERIFICANDO QTD NO ESTOQUE
                    End If

                Next
                If Ocorrencia = "" Then
                    Return True
                Else

                    Return False
                End If

            Else
                ' A transfer with no live lines is treated as an error, not as passing.
                Throw New Exception("Não foi possível selecionar a transferência,operação cancelada!")
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Private Shared Function TextoSql(valor As String) As String
        ' Nothing is turned into an empty string before escaping, so unset text fields are written
        ' as ''.
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    Public Function CarregaTransferenciasRealizadasNFe() As DataTable
        Try
            ' Finished transfers of the store with nfe = 0 and nova_transferencia = 1, the flag
            ' FinalizaTransferencia sets. Rows are not grouped, so each product line comes back
            ' separately, highest number first.
            Return RealizaConecaoMysqlDataTable("select * from gw_estoque_transferencia where excluido=0 and idloja_saida='" & _idloja & "' and finalizado=1 and nfe=0 and nova_transferencia=1 order by numero_transferencia desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    Public Function CarregaProdutoTransferenciasRealizadasNFe() As DataTable
        Try
            ' Same filters, narrowed to _numero_transferencia and ordered by description.
            Return RealizaConecaoMysqlDataTable("select * from gw_estoque_transferencia where excluido=0 and idloja_saida='" & _idloja & "' and finalizado=1 and nfe=0 and nova_transferencia=1 and numero_transferencia='" & _numero_transferencia & "' order by descricao asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The next transfer number: one past the highest ever used.
    ''' </summary>
    Private Function GeraNumeroTransferenciaEstoque() As Double
        ' There is no excluido filter, so numbers of soft-deleted transfers stay counted. On an
        ' empty table, coalesce gives 0 and the result is 1.
        Return ConsultaMysqlParametros("select coalesce(max(numero_transferencia),0)+1 as numero from gw_estoque_transferencia").Rows(0)("numero")
    End Function

End Class
