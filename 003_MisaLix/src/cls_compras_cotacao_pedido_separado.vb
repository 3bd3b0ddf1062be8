Imports MySql.Data.MySqlClient

Public Class cls_compras_cotacao_pedido_separado
    Dim utilitarios As New cls_utilitarios
    Dim cotacaoCompra As New cls_compras_pedido

#Region " Definição de Campos / Variáveis"
    Private _id, _idloja, _numero_caixa, _numero_cotacao, _codigo_fornecedor As Double
    Private _fantasia, _razao As String
    Private _codigo_produto As Double
    Private _descricao As String
    Private _qtd As Double
    Private _und_compra As String
    Private _unitario As Double
    Private _total As Double
    Private _excluido As Integer
    Private _idloja_separada As Double
    Private _fantasia_separada, _observacao As String
    Private _previsao As Date
    Private _complemento As String

    Public Property id() As Double
        Get
            Return _id
        End Get
        Set(ByVal value As Double)
            _id = value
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
    Public Property numero_caixa() As Double
        Get
            Return _numero_caixa
        End Get
        Set(ByVal value As Double)
            _numero_caixa = value
        End Set
    End Property
    Public Property numero_cotacao() As Double
        Get
            Return _numero_cotacao
        End Get
        Set(ByVal value As Double)
            _numero_cotacao = value
        End Set
    End Property
    Public Property codigo_fornecedor() As Double
        Get
            Return _codigo_fornecedor
        End Get
        Set(ByVal value As Double)
            _codigo_fornecedor = value
        End Set
    End Property
    Public Property fantasia() As String
        Get
            Return _fantasia
        End Get
        Set(ByVal value As String)
            _fantasia = value
        End Set
    End Property
    Public Property razao() As String
        Get
            Return _razao
        End Get
        Set(ByVal value As String)
            _razao = value
        End Set
    End Property
    Public Property codigo_produto() As Double
        Get
            Return _codigo_produto
        End Get
        Set(ByVal value As Double)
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
    Public Property qtd() As Double
        Get
            Return _qtd
        End Get
        Set(ByVal value As Double)
            _qtd = value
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
    Public Property unitario() As String
        Get
            Return _unitario
        End Get
        Set(ByVal value As String)
            _unitario = value
        End Set
    End Property
    Public Property total() As Double
        Get
            Return _total
        End Get
        Set(ByVal value As Double)
            _total = value
        End Set
    End Property
    Public Property excluido() As Integer
        Get
            Return _excluido
        End Get
        Set(ByVal value As Integer)
            _excluido = value
        End Set
    End Property

    Public Property idloja_separada() As Double
        Get
            Return _idloja_separada
        End Get
        Set(ByVal value As Double)
            _idloja_separada = value
        End Set
    End Property

    Public Property fantasia_separada() As String
        Get
            Return _fantasia_separada
        End Get
        Set(ByVal value As String)
            _fantasia_separada = value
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

    Public Property previsao() As Date
        Get
            Return _previsao
        End Get
        Set(ByVal value As Date)
            _previsao = value
        End Set
    End Property

    Public Property complemento() As String
        Get
            Return _complemento
        End Get
        Set(ByVal value As String)
            _complemento = value
        End Set
    End Property
#End Region

#Region " Métodos Públicos"
    ''' <summary>
    ''' Marks the single row whose id equals the current _id as excluded (excluido=1) instead of
    ''' deleting it. Every read in this class filters on excluido=0, so the row then disappears from
    ''' all lists and sums. Any failure reaches the caller as an ArgumentException that carries only
    ''' the original message.
    ''' </summary>
    Public Sub ExcluirProdutoSeparacao() 'Antes que a loja possa separar, Excluir o item para ele não aparecer para separação de outras lojas
        Try
            RealizaConecaoMysqlDataTable("update gw_compras_separacao set excluido=1 where id='" & _id & "'")
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the observation on every active row that vEmpresa matches in idloja_separada and that
    ''' belongs to the current quotation. vEmpresa is compared with idloja_separada, so callers pass
    ''' the store code as text, not a name. Single quotes are stripped, not escaped, and the text is
    ''' trimmed, so " it's ok " is stored as "its ok".
    ''' </summary>
    Public Sub AlteraObservacaoSeparacaoLoja(vEmpresa As String)
        Try
            RealizaConecaoMysqlDataTable("update gw_compras_separacao set observacao='" & Trim(Replace(_observacao, "'", "")) & "' where excluido=0 and idloja_separada='" & EscapaTextoSql(vEmpresa) & "' and numero_cotacao='" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes every active row whose idloja matches _idloja within the quotation, whichever
    ''' store they were separated for. This is the only bulk exclusion here that also records the
    ''' operator code, operator name and timestamp on the rows it touches.
    ''' </summary>
    Public Sub ExcluirComprasSeparacao() 'Exclui todos os itens referente a loja e cotação
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_separacao SET excluido = 1, codigo_operador = '" & CodigoUsuarioAbertura & "', nome_operador = '" & EscapaTextoSql(NomeUsuarioAbertura) & "', datahora = '" & ObterDataHoraPadraoMysql() & "' WHERE excluido = 0 AND idloja = '" & _idloja & "' AND numero_cotacao = '" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same as ExcluirComprasSeparacao, but only for rows whose codigo_fornecedor matches
    ''' _codigo_fornecedor. No operator or timestamp is written, so those columns keep the values
    ''' from when the row was inserted.
    ''' </summary>
    Public Sub ExcluirComprasSeparacaoFornecedor() 'Exclui todos os itens resultado da cotação entre fornecedores
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_separacao SET excluido = 1 WHERE excluido = 0 AND idloja = '" & _idloja & "' AND numero_cotacao = '" & _numero_cotacao & "'  AND codigo_fornecedor = '" & _codigo_fornecedor & "'")
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Overload that takes the row id as an argument instead of reading _id. Unlike the
    ''' parameterless version, errors are passed to GravaErroGeral and not rethrown, so the caller
    ''' cannot tell whether the update ran.
    ''' </summary>
    Public Sub ExcluirProdutoSeparacao(vId As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_separacao SET excluido=1 WHERE id='" & vId & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Adds vQtdInformada of _codigo_produto to the separation of store _idloja_separada within
    ''' quotation _numero_cotacao. Before calling, set idloja, idloja_separada, numero_cotacao,
    ''' codigo_produto, und_compra and previsao. If an active row already exists, its quantity is
    ''' increased. If not, a new row is built from the winning supplier's quotation line. In both
    ''' cases the observation is then copied to all of that store's rows.
    ''' </summary>
    Public Sub SeparaProdutoLoja(vQtdInformada As Double, vQuantidadeProdutoLancamento As Double, vFantasiaLojaSeparacao As String, vObservacaoCotacaoAutorizada As String) 'Importa um único item
        Try
            Dim TableCotacaoResultado As New DataTable
            Dim TableSeparacaoAtivo As New DataTable

            'Verifica se já existe o item na separação, para apenas somar a quantidade
            TableSeparacaoAtivo = RealizaConecaoMysqlDataTable("SELECT id, qtd, unitario FROM gw_compras_separacao where excluido=0 AND idloja_separada='" & _idloja_separada & "' AND numero_cotacao='" & _numero_cotacao & "' AND codigo_produto='" & _codigo_produto & "'")
            ' Only the first matching row is updated, so at most one active row per store,
            ' quotation and product is maintained through this path.
            If TableSeparacaoAtivo.Rows.Count > 0 Then 'Caso o item já tenha sido separado
                Dim vQuantidadeDataBase As Double = TableSeparacaoAtivo.Rows(0)("Qtd")
                ' The new quantity is cumulative. With 4 already stored and 6 informed, the row
                ' becomes 4 + 6 = 10.
                vQtdInformada = vQtdInformada + vQuantidadeDataBase
                Dim vUnitarioProdutoLancamento As Double = TableSeparacaoAtivo.Rows(0)("unitario")
                ' The price comes from the stored separation row, not from the quotation. With
                ' unitario 2.5 and quantity 10, the total written is 25.
                Dim vValorTotalProdutoLancamento As Double = vQtdInformada * vUnitarioProdutoLancamento

                RealizaConecaoMysqlDataTable("UPDATE gw_compras_separacao SET qtd='" & FormataMoedaMysql(vQtdInformada) & "',total='" & FormataMoedaMysql(vValorTotalProdutoLancamento) & "' WHERE id='" & TableSeparacaoAtivo.Rows(0)("Id") & "'")
            Else
                ' The join on codigo_vencedor keeps only the supplier that won each product. The
                ' WHERE clause also requires the quotation line to be autorizado=1, finalizado=1
                ' and pendente=0, and the supplier row to belong to the same store.
                TableCotacaoResultado = RealizaConecaoMysqlDataTable("SELECT cc.id, cc.codigo_produto, cc.numero_cotacao, cc.descricao_produto, cc.qtd, ccf.unitario, ccf.codigo_fornecedor, ccf.fantasia, ccf.razao " &
                                                                     "FROM gw_compras_cotacao As cc INNER JOIN gw_compras_cotacao_fornecedores As ccf ON(ccf.codigo_fornecedor = cc.codigo_vencedor AND ccf.numero_cotacao = cc.numero_cotacao AND ccf.codigo_produto = cc.codigo_produto) " &
                                                                     "WHERE cc.excluido = 0 AND cc.idloja = '" & _idloja & "' AND cc.autorizado = 1 AND cc.finalizado = 1 AND cc.pendente = 0 AND cc.numero_cotacao = '" & _numero_cotacao & "' AND cc.codigo_produto <> 0 AND cc.codigo_produto='" & _codigo_produto & "' AND ccf.excluido = 0 AND ccf.idloja = '" & idloja & "'")

                ' When no row qualifies (not authorized, not finalized, still pending, or no
                ' winning supplier row), nothing is written.
                If TableCotacaoResultado.Rows.Count > 0 Then 'Caso a finalização tenha ocorrido, o produto esteja liberado e tenha sido autorizado, o GW consegue encontra-lo
                    Dim vUnitarioProdutoLancamento As Double = TableCotacaoResultado.Rows(0)("unitario")
                    ' For a new row the total is the informed quantity times the winning
                    ' supplier's price, for example 3 × 12.40 = 37.20.
                    Dim vValorTotalProdutoLancamento As Double = vQtdInformada * vUnitarioProdutoLancamento
                    ' Supplier, names, product code and description come from the quotation query,
                    ' while the unit comes from _und_compra and the date from _previsao.
                    ' numero_caixa is taken from NumeroCaixa, not from the _numero_caixa field.
                    ' The operator and timestamp are recorded on insert.
                    RealizaConecaoMysqlDataTable("insert into gw_compras_separacao (idloja,numero_caixa,numero_cotacao,codigo_fornecedor,fantasia,razao,codigo_produto,descricao,qtd,und_compra,unitario,total,codigo_operador,nome_operador,datahora,idloja_separada,fantasia_separada,observacao,previsao) values ('" & idloja & "','" & NumeroCaixa & "','" & _numero_cotacao & "','" & EscapaTextoSql(Convert.ToString(TableCotacaoResultado.Rows(0)("codigo_fornecedor"))) & "','" & EscapaTextoSql(Convert.ToString(TableCotacaoResultado.Rows(0)("Fantasia"))) & "','" & EscapaTextoSql(Convert.ToString(TableCotacaoResultado.Rows(0)("razao"))) & "','" & EscapaTextoSql(Convert.ToString(TableCotacaoResultado.Rows(0)("codigo_produto"))) & "','" & EscapaTextoSql(Convert.ToString(TableCotacaoResultado.Rows(0)("descricao_produto"))) & "','" & FormataMoedaMysql(vQtdInformada) & "','" & EscapaTextoSql(_und_compra) & "','" & FormataMoedaMysql(TableCotacaoResultado.Rows(0)("unitario")) & "','" & FormataMoedaMysql(vValorTotalProdutoLancamento) & "','" & CodigoUsuarioAbertura & "','" & EscapaTextoSql(NomeUsuarioAbertura) & "','" & ObterDataHoraPadraoMysql() & "','" & _idloja_separada & "','" & EscapaTextoSql(vFantasiaLojaSeparacao) & "','" & Trim(Replace(vObservacaoCotacaoAutorizada, "'", "")) & "','" & FormataDataMysql(_previsao) & "')")
                Else
                    MsgBox("Não foi possível selecionar o produto informado!", vbCritical, "Gw")
                    ' Leaving here skips the observation update further down, so a failed lookup
                    ' leaves the existing rows untouched.
                    Exit Sub
                End If
                TableCotacaoResultado = Nothing
            End If
            ' Clearing these references only releases the tables. Execution then reaches the
            ' observation update for both the increment branch and the insert branch.
            TableSeparacaoAtivo = Nothing

            'Quando a loja separar um item da cotação, todos os itens da cotação recebem o mesmo campo observação
            RealizaConecaoMysqlDataTable("UPDATE gw_compras_separacao SET observacao='" & Trim(Replace(vObservacaoCotacaoAutorizada, "'", "")) & "' WHERE excluido=0 AND idloja_separada='" & _idloja_separada & "' AND numero_cotacao='" & _numero_cotacao & "'")
        Catch ex As Exception
            ' Any database or conversion error is reported to the caller as an ArgumentException
            ' holding the original message.
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the idloja of the first store whose fantasia equals nomeEmpresa. Returning Nothing
    ''' from a Double function yields 0, so "name not found" and "query failed" both come back as 0.
    ''' The failure case is also logged through GravaErroGeral.
    ''' </summary>
    Public Function CarregaLojaSeparacao(nomeEmpresa As String) As Double
        Try
            Dim tabelaLojaSeparacao As New DataTable
            tabelaLojaSeparacao = RealizaConecaoMysqlDataTable("SELECT idloja FROM gw_empresasatende WHERE fantasia = '" & EscapaTextoSql(nomeEmpresa) & "'")
            If tabelaLojaSeparacao.Rows.Count > 0 Then
                Return tabelaLojaSeparacao.Rows(0)("idloja")
            Else
                Return Nothing
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns True as soon as the quotation has any active separation row for any store. The loop
    ''' returns on its first pass, so the result is the same as checking Rows.Count &gt; 0.
    ''' </summary>
    Public Function VerificaItensSeparados() As Boolean 'Se false, existem itens para separar
        Try
            Dim vTemSeparado As New DataTable
            vTemSeparado = RealizaConecaoMysqlDataTable("SELECT id, idloja, codigo_produto, numero_cotacao, fantasia FROM gw_compras_separacao WHERE excluido = 0 AND numero_cotacao  = '" & _numero_cotacao & "'")
            If vTemSeparado.Rows.Count > 0 Then
                For o = 0 To vTemSeparado.Rows.Count - 1
                    Return True ' Pode separar
                Next

            End If
            Return False
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Column index 1 of each vTable row is used as the product code. Products are queried one by
    ''' one, and the method returns True at the first one that has an active separation row in this
    ''' quotation. It returns False if none has one or if vTable is empty.
    ''' </summary>
    Public Function ItensSeparados(vTable As DataTable) As Boolean 'Se false, existem itens para separar
        Try
            Dim TableSeparando As New DataTable
            For p = 0 To vTable.Rows.Count - 1
                TableSeparando = RealizaConecaoMysqlDataTable("SELECT id, idloja, codigo_produto, numero_cotacao, fantasia FROM gw_compras_separacao WHERE excluido = 0 AND numero_cotacao  = '" & _numero_cotacao & "' AND codigo_produto = '" & vTable.Rows(p)(1) & "'")
                If TableSeparando.Rows.Count > 0 Then
                    For o = 0 To TableSeparando.Rows.Count - 1
                        Return True ' Pode separar
                    Next
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sums the separated quantity of _codigo_produto in the quotation across every store, without
    ''' filtering on idloja. The result is always one row; its qtd is DBNull when nothing matches,
    ''' because SQL SUM over no rows gives NULL.
    ''' </summary>
    Public Function CarregaSomaProdutosCotacao() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT sum(qtd) AS qtd FROM gw_compras_separacao WHERE excluido=0 AND numero_cotacao='" & _numero_cotacao & "' AND codigo_produto='" & _codigo_produto & "'")
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function

    'Carrega lista de todos os produtos separados | Estão empilhados | Data referência são as data no futuro
    Public Function CarregaListaProdutosSeparados(vEmpresa As String) As Data.DataTable
        ' Builds a display table with fixed Portuguese column headers from the active rows of
        ' store _idloja_separada in the quotation, ordered by description. vEmpresa is only tested
        ' for being non-empty and is not used in the query. When it is empty, no Return runs and
        ' the caller receives Nothing rather than an empty table.
        Try
            Dim TableSeparacao, TableSeparacaoExibir As New DataTable
            TableSeparacaoExibir.Columns.Add("Id", GetType(Double))
            TableSeparacaoExibir.Columns.Add("Código", GetType(Double))
            TableSeparacaoExibir.Columns.Add("Descrição", GetType(String))
            TableSeparacaoExibir.Columns.Add("Qtd.", GetType(Double))
            TableSeparacaoExibir.Columns.Add("Unid.", GetType(String))
            TableSeparacaoExibir.Columns.Add("V. Unitario", GetType(Double))
            TableSeparacaoExibir.Columns.Add("Total", GetType(Double))
            TableSeparacaoExibir.Columns.Add("Fornecedor", GetType(String))
            TableSeparacaoExibir.Columns.Add("Previsão", GetType(Date))

            If vEmpresa <> "" Then
                Dim vTotalGeral As Double = 0

                TableSeparacao = RealizaConecaoMysqlDataTable("select * from gw_compras_separacao where excluido=0 and idloja_separada='" & _idloja_separada & "' and numero_cotacao='" & _numero_cotacao & "' order by descricao asc")
                If TableSeparacao.Rows.Count > 0 Then
                    For p = 0 To TableSeparacao.Rows.Count - 1
                        ' Column values are matched by name, so the separation table must keep
                        ' columns named Id, codigo_produto, Descricao, Qtd, Und_Compra, unitario,
                        ' Total, Fantasia and previsao.
                        TableSeparacaoExibir.Rows.Add(TableSeparacao.Rows(p)("Id"), TableSeparacao.Rows(p)("codigo_produto"), TableSeparacao.Rows(p)("Descricao"), TableSeparacao.Rows(p)("Qtd"), TableSeparacao.Rows(p)("Und_Compra"), TableSeparacao.Rows(p)("unitario"), FormataMoedaBrasil2CasasDecimais(TableSeparacao.Rows(p)("Total")), TableSeparacao.Rows(p)("Fantasia"), TableSeparacao.Rows(p)("previsao"))
                        vTotalGeral = vTotalGeral + TableSeparacao.Rows(p)("Total")
                    Next
                End If
                Return TableSeparacaoExibir
            End If
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the observation from the first active row of store _idloja_separada in the
    ''' quotation, or "" when there are none. SeparaProdutoLoja writes the same observation to all
    ''' of those rows, so any one of them represents the whole set.
    ''' </summary>
    Public Function CarregaCampoObservacao() As String
        Try
            Dim TabelaCampoObservacao As New DataTable
            TabelaCampoObservacao = RealizaConecaoMysqlDataTable("select * from gw_compras_separacao where excluido=0 and idloja_separada='" & _idloja_separada & "' and numero_cotacao='" & _numero_cotacao & "' order by descricao asc")
            If TabelaCampoObservacao.Rows.Count > 0 Then
                Return TabelaCampoObservacao.Rows(0)("Observacao")
            End If
            Return ""
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Produces one line per supplier with the sum of its totals for store _idloja_separada in the
    ''' quotation. The first query groups by fantasia only to obtain the list of suppliers. The id
    ''' and codigo_fornecedor shown for each group come from one of that group's rows.
    ''' </summary>
    Public Function CarregaListaTotalFornecedoresSeparacao() As DataTable
        Try
            Dim TableFornecedores As New DataTable
            Dim TableFornecedoresSomaTotal As New DataTable
            Dim TableFornecedoresExibir As New DataTable
            TableFornecedoresExibir.Columns.Add("id", GetType(Double))
            TableFornecedoresExibir.Columns.Add("Fantasia", GetType(String))
            TableFornecedoresExibir.Columns.Add("Total", GetType(Double))

            TableFornecedores = RealizaConecaoMysqlDataTable("SELECT * FROM gw_compras_separacao WHERE excluido = 0 AND idloja_separada = '" & _idloja_separada & "' AND numero_cotacao = '" & _numero_cotacao & "' GROUP BY fantasia ORDER BY fantasia")
            If TableFornecedores.Rows.Count > 0 Then
                For g = 0 To TableFornecedores.Rows.Count - 1
                    Dim vSomatorio As Double = 0
                    ' Totals are gathered by codigo_fornecedor, not by fantasia, with one extra
                    ' query per supplier. The totals are added in the loop below: rows with 10.5
                    ' and 4.5 give 15.
                    TableFornecedoresSomaTotal = RealizaConecaoMysqlDataTable("SELECT * FROM gw_compras_separacao WHERE excluido = 0 AND idloja_separada = '" & _idloja_separada & "' AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_fornecedor = '" & TableFornecedores.Rows(g)("codigo_fornecedor") & "'")
                    For m = 0 To TableFornecedoresSomaTotal.Rows.Count - 1
                        vSomatorio = vSomatorio + TableFornecedoresSomaTotal.Rows(m)("total")
                    Next
                    TableFornecedoresExibir.Rows.Add(TableFornecedores.Rows(g)("id"), TableFornecedores.Rows(g)("fantasia"), vSomatorio)
                Next
            End If
            TableFornecedores = Nothing
            Return TableFornecedoresExibir
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sums the separated quantity for the current product and quotation, restricted to rows whose
    ''' idloja matches _idloja, across every separated store. It returns one row, with qtd DBNull
    ''' when nothing matches. CarregaListaProdutoCotacoesAutorizadas uses it to work out the pending
    ''' quantity.
    ''' </summary>
    Public Function CarregaSomaQuantidade() As Data.DataTable
        Try
            Return RealizaConecaoMysqlDataTable("SELECT sum(qtd) as qtd FROM gw_compras_separacao WHERE excluido=0 AND idloja='" & _idloja & "' AND codigo_produto='" & _codigo_produto & "' AND numero_cotacao='" & _numero_cotacao & "'")
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Gives the same result as CarregaLojaSeparacao: the idloja of the first store named
    ''' vDescricaoEmpresa, or 0 when there is none or the query fails.
    ''' </summary>
    Public Function CarregaCodigoEmpresa(vDescricaoEmpresa As String) As Double
        Try
            Dim TabelaLojasSeparacao As New DataTable
            TabelaLojasSeparacao = RealizaConecaoMysqlDataTable("SELECT idloja FROM gw_empresasatende WHERE fantasia = '" & EscapaTextoSql(vDescricaoEmpresa) & "'")
            Dim vCodigoLojaSeparacao As Double
            If TabelaLojasSeparacao.Rows.Count > 0 Then
                vCodigoLojaSeparacao = TabelaLojasSeparacao.Rows(0)("idloja")
            Else
                vCodigoLojaSeparacao = 0
            End If
            TabelaLojasSeparacao = Nothing
            Return vCodigoLojaSeparacao
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Lists the authorized products of quotation _numero_cotacao for store _idloja, using the
    ''' shared cotacaoCompra instance. Its IdLojaCadastro and numero_cotacao are overwritten on
    ''' every call. For each product it adds how much remains to be separated.
    ''' </summary>
    Public Function CarregaListaProdutoCotacoesAutorizadas() As Data.DataTable
        Try
            Dim vQuantidade, vQuantidadeRestante As Double
            Dim TableCotacaoComprador, TableQuanitdadeCotada, TableCotacaoAutorizadasExibir As New DataTable
            TableCotacaoAutorizadasExibir.Columns.Add("Id", GetType(Double))
            TableCotacaoAutorizadasExibir.Columns.Add("Código", GetType(Double))
            TableCotacaoAutorizadasExibir.Columns.Add("Descrição", GetType(String))
            TableCotacaoAutorizadasExibir.Columns.Add("Qtd. Cotada", GetType(Double))
            TableCotacaoAutorizadasExibir.Columns.Add("Unid.", GetType(String))
            TableCotacaoAutorizadasExibir.Columns.Add("V. Unitario", GetType(Double))
            TableCotacaoAutorizadasExibir.Columns.Add("Total", GetType(Double))
            TableCotacaoAutorizadasExibir.Columns.Add("Qtd. Pendente", GetType(Double))
            TableCotacaoAutorizadasExibir.Columns.Add("Fornecedor", GetType(String))
            TableCotacaoAutorizadasExibir.Columns.Add("Previsão", GetType(Date))
            TableCotacaoAutorizadasExibir.Columns.Add("Setor Estoque", GetType(String))
            cotacaoCompra.IdLojaCadastro = _idloja
            cotacaoCompra.numero_cotacao = _numero_cotacao
            TableCotacaoComprador = cotacaoCompra.CarregaListaProdutosCotacoesPedidosAutorizadas()
            If TableCotacaoComprador.Rows.Count > 0 Then
                For g = 0 To TableCotacaoComprador.Rows.Count - 1
                    vQuantidade = TableCotacaoComprador.Rows(g)("Qtd")
                    ' Assigning the property changes this instance's _codigo_produto, which
                    ' CarregaSomaQuantidade reads on the next line. After the method returns, the
                    ' field still holds the last product listed.
                    codigo_produto = TableCotacaoComprador.Rows(g)("codigo_produto")
                    TableQuanitdadeCotada = CarregaSomaQuantidade()
                    If TableQuanitdadeCotada.Rows.Count > 0 Then
                        If Not IsDBNull(TableQuanitdadeCotada.Rows(0)("Qtd")) Then
                            vQuantidadeRestante = TableQuanitdadeCotada.Rows(0)("Qtd")
                        Else
                            ' A NULL sum means nothing has been separated yet, so the whole quoted
                            ' quantity remains pending.
                            vQuantidadeRestante = 0
                        End If
                    Else
                        vQuantidadeRestante = 0
                    End If
                    ' Pending quantity = quoted minus already separated. With 12 quoted and 5
                    ' separated this gives 7. With nothing separated it stays 12. Separating more
                    ' than was quoted would make it negative.
                    vQuantidade = vQuantidade - vQuantidadeRestante
                    ' The total uses the full quoted quantity, not the pending one. For example,
                    ' 12 × 3.5 = 42.
                    Dim vTotalGeralAutorizado As Double = (TableCotacaoComprador.Rows(g)("qtd") * TableCotacaoComprador.Rows(g)("unitario"))
                    TableCotacaoAutorizadasExibir.Rows.Add(TableCotacaoComprador.Rows(g)("id"), TableCotacaoComprador.Rows(g)("codigo_produto"), TableCotacaoComprador.Rows(g)("descricao_produto"), TableCotacaoComprador.Rows(g)("qtd"), TableCotacaoComprador.Rows(g)("und_compra"), TableCotacaoComprador.Rows(g)("unitario"), vTotalGeralAutorizado, vQuantidade, TableCotacaoComprador.Rows(g)("fantasia_vencedor"), TableCotacaoComprador.Rows(g)("previsao"), TableCotacaoComprador.Rows(g)("setor_estoque"))
                Next
            End If
            TableCotacaoComprador = Nothing
            TableQuanitdadeCotada = Nothing
            Return TableCotacaoAutorizadasExibir
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Expects a table with a "Código" column, such as the one returned by
    ''' CarregaListaProdutoCotacoesAutorizadas. For each product it lists the purchase requests of
    ''' this quotation that are not excluded and have finalizado=1 and cotato=1. Each request costs
    ''' one more query to resolve its store name. A product code repeated in the input produces
    ''' repeated request lines.
    ''' </summary>
    Public Function CarregaListaSolicitacoesCotacao(vTableProdutosCotacoesAutorizadas As DataTable) As DataTable
        Try
            Dim vNomeEmpresa As String
            Dim TableSolicitacao, TableSolicitacaoExibir As New DataTable
            TableSolicitacaoExibir.Columns.Add("Nº da Solicitação", GetType(Double))
            TableSolicitacaoExibir.Columns.Add("Código", GetType(Double))
            TableSolicitacaoExibir.Columns.Add("Descrição", GetType(String))
            TableSolicitacaoExibir.Columns.Add("Qtd", GetType(Double))
            TableSolicitacaoExibir.Columns.Add("Unid.", GetType(String))
            TableSolicitacaoExibir.Columns.Add("Requisitante", GetType(String))
            TableSolicitacaoExibir.Columns.Add("Data", GetType(Date))
            TableSolicitacaoExibir.Columns.Add("Código Loja", GetType(Double))
            TableSolicitacaoExibir.Columns.Add("Loja", GetType(String))
            TableSolicitacaoExibir.Columns.Add("Setor de Estoque", GetType(String))
            TableSolicitacaoExibir.Columns.Add("Observação", GetType(String))

            For o = 0 To vTableProdutosCotacoesAutorizadas.Rows.Count - 1
                TableSolicitacao = RealizaConecaoMysqlDataTable("SELECT numero_solicitacao, idloja, setor_estoque, codigo_produto, descricao_produto, qtd, und, datahora,  Observacao, nome_operador FROM gw_compras_solicitacao  WHERE excluido = 0 AND finalizado = 1 AND cotato = 1 AND numero_cotacao = '" & _numero_cotacao & "' AND codigo_produto = '" & vTableProdutosCotacoesAutorizadas.Rows(o)("Código") & "'")
                If TableSolicitacao.Rows.Count > 0 Then
                    For p = 0 To TableSolicitacao.Rows.Count - 1
                        vNomeEmpresa = CarregaEmpresaPeloCodigo(TableSolicitacao.Rows(p)("idloja"))
                        TableSolicitacaoExibir.Rows.Add(TableSolicitacao.Rows(p)("numero_solicitacao"), TableSolicitacao.Rows(p)("codigo_produto"), TableSolicitacao.Rows(p)("descricao_produto"), FormataMoedaBrasil4CasasDecimais(TableSolicitacao.Rows(p)("Qtd")), TableSolicitacao.Rows(p)("und"), TableSolicitacao.Rows(p)("nome_operador"), TableSolicitacao.Rows(p)("datahora"), TableSolicitacao.Rows(p)("idloja"), vNomeEmpresa, TableSolicitacao.Rows(p)("setor_estoque"), TableSolicitacao.Rows(p)("Observacao"))
                    Next
                End If
            Next
            Return TableSolicitacaoExibir
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the fantasia of the store with that idloja, or "" when none exists. On error the
    ''' failure is logged and the function ends without a Return, so the caller gets Nothing.
    ''' </summary>
    Private Function CarregaEmpresaPeloCodigo(codigoEmpresa As Double) As String
        Try
            Dim TableEmpresas As New DataTable
            TableEmpresas = RealizaConecaoMysqlDataTable("SELECT * FROM gw_empresasatende WHERE idloja = '" & codigoEmpresa & "'")
            If TableEmpresas.Rows.Count > 0 Then
                Return TableEmpresas.Rows(0)("fantasia")
            End If
            Return ""
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Returns all active rows of the quotation with _complemento appended to the WHERE clause as
    ''' it stands. The value must therefore start with a space and contain SQL that is valid at that
    ''' position, or be empty.
    ''' </summary>
    Public Function CarregaProdutosSeparados() As Data.DataTable
        Try
            Dim TableProdutosSeparados As New DataTable
            TableProdutosSeparados = RealizaConecaoMysqlDataTable("SELECT * " &
                                                                "FROM gw_compras_separacao " &
                                                                "where excluido = 0 AND numero_cotacao  = '" & _numero_cotacao & "'" & _complemento)
            Return TableProdutosSeparados
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns the fantasia and razao of the store given by idloja, with no row when the store does
    ''' not exist.
    ''' </summary>
    Public Function ConsultaEmpresa() As Data.DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select fantasia, razao from gw_empresasatende where idloja='" & idloja & "'")
        Catch ex As Exception
            Throw New System.ArgumentException(ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Converts Nothing to "" and otherwise applies MySqlHelper.EscapeString, which escapes quotes
    ''' and backslashes. Callers still wrap the result in single quotes inside the SQL text.
    ''' </summary>
    Private Shared Function EscapaTextoSql(valor As String) As String
        If valor Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Has no logic of its own. Each new instance gets its own cls_utilitarios and
    ''' cls_compras_pedido from the field initializers, and all property fields start at their
    ''' default values.
    ''' </summary>
    Public Sub New()
    End Sub

End Class
