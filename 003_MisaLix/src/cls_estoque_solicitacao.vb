Imports MySql.Data.MySqlClient

''' <summary>
''' Holds one line of a stock request (store, request number, product, quantities, units, operator)
''' in its properties and persists it to the gw_estoque_solicitacao table. Several lines share one
''' numero_solicitacao, and together they make up a request. Nearly every method reads the current
''' property values rather than taking parameters, so callers set IdLojaCadastro, NumeroSolicitacao
''' and codigo_produto first. Rows are never deleted here: excluido = 1 hides a row, and every
''' select on this table filters excluido = 0.
''' </summary>
Public Class cls_estoque_solicitacao

    ''' <summary>
    ''' Product helper used to look up unit, factor, group and subgroup. The list methods create it
    ''' lazily, Gravar always replaces it, and CarrageListaProdutoSolicitacaoPendentes clears it to
    ''' Nothing at the end, so the next user recreates it.
    ''' </summary>
    Dim produto As cls_produto_venda

    ''' <summary>
    ''' Store filter used by most queries here. Some methods (ExcluirProduto, ExcluirSolicitacao,
    ''' CarregaListaSolicitacoesPendentes, CarregaListaSolicitacao and the inserts in Gravar) use
    ''' the global Idloja instead, so both must point at the same store for a request to be found
    ''' consistently.
    ''' </summary>
    Private _idLojaCadastro As String
    Public Property IdLojaCadastro() As String
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal Value As String)
            _idLojaCadastro = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept as a String and concatenated inside quotes into WHERE clauses, so it is matched
    ''' textually against numero_solicitacao.
    ''' </summary>
    Private _numeroSolicitacao As String
    Public Property NumeroSolicitacao() As String
        Get
            Return _numeroSolicitacao
        End Get
        Set(ByVal Value As String)
            _numeroSolicitacao = Value
        End Set
    End Property

    Private _id As Double
    Public Property id() As Double
        Get
            Return _id
        End Get
        Set(ByVal Value As Double)
            _id = Value
        End Set
    End Property

    Private _codigo_operador As Double
    Public Property codigo_operador() As Double
        Get
            Return _codigo_operador
        End Get
        Set(ByVal Value As Double)
            _codigo_operador = Value
        End Set
    End Property

    Private _nome_operador As String
    Public Property nome_operador() As String
        Get
            Return _nome_operador
        End Get
        Set(ByVal Value As String)
            _nome_operador = Value
        End Set
    End Property

    Private _datahora As DateTime
    Public Property datahora() As DateTime
        Get
            Return _datahora
        End Get
        Set(ByVal Value As DateTime)
            _datahora = Value
        End Set
    End Property

    Private _data_base As DateTime
    Public Property data_base() As DateTime
        Get
            Return _data_base
        End Get
        Set(ByVal Value As DateTime)
            _data_base = Value
        End Set
    End Property

    ''' <summary>
    ''' Mirrors the finalizado column. In the queries here, 0 marks a request still being built
    ''' (pending lists) and 1 marks one that is closed and ready to be processed
    ''' (FinalizaSolicitacao and Retorna toggle it).
    ''' </summary>
    Private _finalizado As Integer
    Public Property finalizado() As Integer
        Get
            Return _finalizado
        End Get
        Set(ByVal Value As Integer)
            _finalizado = Value
        End Set
    End Property


    Private _codigo_produto As Double
    Public Property codigo_produto() As Double
        Get
            Return _codigo_produto
        End Get
        Set(ByVal Value As Double)
            _codigo_produto = Value
        End Set
    End Property

    Private _descricao_produto As String
    Public Property descricao_produto() As String
        Get
            Return _descricao_produto
        End Get
        Set(ByVal Value As String)
            _descricao_produto = Value
        End Set
    End Property

    Private _und As String
    Public Property und() As String
        Get
            Return _und
        End Get
        Set(ByVal Value As String)
            _und = Value
        End Set
    End Property

    Private _qtd As Double
    Public Property qtd() As Double
        Get
            Return _qtd
        End Get
        Set(ByVal Value As Double)
            _qtd = Value
        End Set
    End Property

    ''' <summary>
    ''' Mirrors the excluido column. 1 hides a row from every query in this class, and only 0 rows
    ''' are updated or read.
    ''' </summary>
    Private _excluido As Integer
    Public Property excluido() As Integer
        Get
            Return _excluido
        End Get
        Set(ByVal Value As Integer)
            _excluido = Value
        End Set
    End Property

    Private _observacao As String
    Public Property observacao() As String
        Get
            Return _observacao
        End Get
        Set(ByVal Value As String)
            _observacao = Value
        End Set
    End Property


    ''' <summary>
    ''' Mirrors the gerado column. The Baixa* methods set it from 0 to 1 on finalized rows, and
    ''' VoltaSolicitacao and BaixaSolicitacaoOrcamento(0) set it back. FinalizaSolicitacao and
    ''' Retorna only touch rows still at 0.
    ''' </summary>
    Private _gerado As Integer
    Public Property gerado() As Integer
        Get
            Return _gerado
        End Get
        Set(ByVal Value As Integer)
            _gerado = Value
        End Set
    End Property

    ''' <summary>
    ''' Persisted by Gravar. The list methods test this instance value, not each row's stored value:
    ''' 0 means the compra quantity is multiplied by the product factor, and anything else means it
    ''' is used as is.
    ''' </summary>
    Private _und_selecionado As Integer
    Public Property und_selecionado() As Integer
        Get
            Return _und_selecionado
        End Get
        Set(ByVal Value As Integer)
            _und_selecionado = Value
        End Set
    End Property

    Private _setor_estoque As String
    Public Property setor_estoque() As String
        Get
            Return _setor_estoque
        End Get
        Set(ByVal Value As String)
            _setor_estoque = Value
        End Set
    End Property

    Private _und_venda As String
    Public Property und_venda() As String
        Get
            Return _und_venda
        End Get
        Set(ByVal Value As String)
            _und_venda = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as String although it is used in arithmetic. GravaDadosGrid converts it to Decimal,
    ''' and verificaQuantidadesProdutos assigns numbers that become their string form.
    ''' </summary>
    Private _qtd_venda As String
    Public Property qtd_venda() As String
        Get
            Return _qtd_venda
        End Get
        Set(ByVal Value As String)
            _qtd_venda = Value
        End Set
    End Property

    ''' <summary>
    ''' Running total for the line, also a String. GravaDadosGrid overwrites it with qtd_venda + qtd
    ''' × FatorProduto before saving it to total_geral.
    ''' </summary>
    Private _total As String
    Public Property total() As String
        Get
            Return _total
        End Get
        Set(ByVal Value As String)
            _total = Value
        End Set
    End Property

    Private _titulo As String
    Public Property titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal Value As String)
            _titulo = Value
        End Set
    End Property

    Private _codigo_produto_favorito As Double
    Public Property codigo_produto_favorito() As String
        Get
            Return _codigo_produto_favorito
        End Get
        Set(ByVal Value As String)
            _codigo_produto_favorito = Value
        End Set
    End Property

    Private _descricao_produto_favorito As String
    Public Property descricao_produto_favorito() As String
        Get
            Return _descricao_produto_favorito
        End Get
        Set(ByVal Value As String)
            _descricao_produto_favorito = Value
        End Set
    End Property

    Private _und_compra_favorito As String
    Public Property und_compra_favorito() As String
        Get
            Return _und_compra_favorito
        End Get
        Set(ByVal Value As String)
            _und_compra_favorito = Value
        End Set
    End Property

    Private _qtd_compra_favorito As Double
    Public Property qtd_compra_favorito() As String
        Get
            Return _qtd_compra_favorito
        End Get
        Set(ByVal Value As String)
            _qtd_compra_favorito = Value
        End Set
    End Property

    Private _und_venda_favorito As String
    Public Property und_venda_favorito() As String
        Get
            Return _und_venda_favorito
        End Get
        Set(ByVal Value As String)
            _und_venda_favorito = Value
        End Set
    End Property

    Private _qtd_venda_favorito As Double
    Public Property qtd_venda_favorito() As String
        Get
            Return _qtd_venda_favorito
        End Get
        Set(ByVal Value As String)
            _qtd_venda_favorito = Value
        End Set
    End Property

    ''' <summary>
    ''' Conversion factor multiplied by qtd in GravaDadosGrid. Nothing in this class sets it, so the
    ''' caller must load it first; at 0 the compra quantity contributes nothing to the total.
    ''' </summary>
    Private _fatorProduto As Decimal
    Public Property FatorProduto() As Decimal
        Get
            Return _fatorProduto
        End Get
        Set(ByVal Value As Decimal)
            _fatorProduto = Value
        End Set
    End Property

#Region "TRANSFERENCIA"

    ''' <summary>
    ''' Prepares text for embedding between single quotes. Nothing becomes an empty string, and
    ''' anything else goes through MySqlHelper.EscapeString. Numeric values and the global store,
    ''' operator code and register values are concatenated without it.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Soft-deletes a single line by its id, stamping the current operator, time and register. The
    ''' excluido = 0 filter makes a repeat call on the same id change nothing.
    ''' </summary>
    Public Sub ExcluirProduto(ByVal vId As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_solicitacao SET " +
                                         "excluido = 1, " +
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " +
                                         "codigo_operador = '" & CodigoUsuarioAbertura & "', " +
                                         "nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', " +
                                         "numero_caixa = '" & NumeroCaixa & "', " +
                                         "idloja = '" & Idloja & "' " +
                                         "WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & vId & "'")

        Catch ex As Exception
            ' Like every method here, rethrows with only the original message, so callers see an
            ' ArgumentException or Exception, never the underlying MySQL exception type.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes every line sharing the request number within the global store. The Double
    ''' argument is concatenated as text, so a number such as 15 is compared as '15'.
    ''' </summary>
    Public Sub ExcluirSolicitacao(ByVal vNumeroSolicitacao As Double)
        Try
            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_solicitacao SET " +
                                        "excluido = 1, " +
                                        "datahora = '" & ObterDataHoraPadraoMysql() & "', " +
                                        "codigo_operador = '" & CodigoUsuarioAbertura & "', " +
                                        "nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', " +
                                        "numero_caixa = '" & NumeroCaixa & "' " +
                                        "WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_solicitacao = '" & vNumeroSolicitacao & "'")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves qtd and the current total for the line identified by store, request number and
    ''' product. Call verificaQuantidadesProdutos or set the properties first, because whatever the
    ''' fields hold is written.
    ''' </summary>
    Public Sub AlterarQuantidadeCompra()
        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_solicitacao SET " +
                                        "qtd = '" & FormataMoedaMysql4CasasDecimais(_qtd) & "', " +
                                        "total_geral = '" & FormataMoedaMysql4CasasDecimais(_total) & "', " +
                                        "datahora = '" & ObterDataHoraPadraoMysql() & "', " +
                                        "codigo_operador = '" & CodigoUsuarioAbertura & "', " +
                                        "nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', " +
                                        "numero_caixa = '" & NumeroCaixa & "' " +
                                        "WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_solicitacao = '" & _numeroSolicitacao & "' AND codigo_produto = '" & _codigo_produto & "'")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Same targeting as AlterarQuantidadeCompra but writes qtd_venda instead of qtd. total_geral
    ''' is written from the current total as well, so the caller must have recomputed it first.
    ''' </summary>
    Public Sub AlterarQuantidadeVenda()

        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_solicitacao SET " +
                                         "qtd_venda = '" & FormataMoedaMysql4CasasDecimais(_qtd_venda) & "', " +
                                         "total_geral = '" & FormataMoedaMysql4CasasDecimais(_total) & "', " +
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " +
                                         "codigo_operador = '" & CodigoUsuarioAbertura & "', " +
                                         "nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', " +
                                         "numero_caixa = '" & NumeroCaixa & "' " +
                                         "WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_solicitacao = '" & _numeroSolicitacao & "' AND codigo_produto = '" & _codigo_produto & "'")

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads qtd, qtd_venda and total_geral of the matching live line into the fields, taking the
    ''' first row if there are several. With no match all three become 0, so a later save writes
    ''' zeros rather than stale values.
    ''' </summary>
    Public Sub verificaQuantidadesProdutos()
        Try
            Dim vDt As New DataTable

            vDt = RealizaConecaoMysqlDataTable("SELECT * FROM gw_estoque_solicitacao WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_solicitacao = '" & _numeroSolicitacao & "' AND codigo_produto = '" & _codigo_produto & "'")

            If vDt.Rows.Count > 0 Then
                _qtd = vDt.Rows(0).Item("qtd")
                _qtd_venda = vDt.Rows(0).Item("qtd_venda")
                _total = vDt.Rows(0).Item("total_geral")

            Else
                _qtd = 0
                _qtd_venda = 0
                _total = 0

            End If


        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the line total from the current fields and saves qtd, qtd_venda and total_geral
    ''' in one update. It returns True on success, and any failure surfaces as an exception rather
    ''' than False.
    ''' </summary>
    Public Function GravaDadosGrid() As Boolean
        Try
            Dim vQtd As Decimal
            Dim vQtdVenda As Decimal
            Dim vTotal As Decimal = 0

            vQtd = _qtd
            vQtdVenda = _qtd_venda


            ' Total in sale units: the sale quantity plus the compra quantity converted by the
            ' factor. Example: qtd = 2, qtd_venda = "3", FatorProduto = 12 gives 3 + 2 × 12 = 27,
            ' stored in total as "27".
            vQtdVenda = vQtdVenda + (vQtd * _fatorProduto)
            _total = vQtdVenda


            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_solicitacao SET " +
                                         "qtd_venda = '" & FormataMoedaMysql4CasasDecimais(_qtd_venda) & "'," +
                                         "qtd='" & FormataMoedaMysql4CasasDecimais(_qtd) & "', " +
                                         "total_geral = '" & FormataMoedaMysql4CasasDecimais(_total) & "', " +
                                         "datahora = '" & ObterDataHoraPadraoMysql() & "', " +
                                         "codigo_operador = '" & CodigoUsuarioAbertura & "', " +
                                         "nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', " +
                                         "numero_caixa = '" & NumeroCaixa & "' " +
                                         "WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_solicitacao = '" & _numeroSolicitacao & "' AND codigo_produto = '" & _codigo_produto & "'")

            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Builds a display table with one row per request that is finalized and not yet gerado in the
    ''' current store, newest number first. Date, operator, sector and note come from the row the
    ''' server keeps for each group.
    ''' </summary>
    Public Function CarregaInformacoesGridSolicitacaoAgrupadas() As DataTable
        Try
            Dim vDt As New DataTable
            Dim vDtFinal As New DataTable
            Dim i As Integer
            vDtFinal.Columns.Add("Nº de Solicitação", GetType(Double))
            vDtFinal.Columns.Add("Data", GetType(String))
            vDtFinal.Columns.Add("Operador", GetType(String))
            vDtFinal.Columns.Add("Setor de Estoque", GetType(String))
            vDtFinal.Columns.Add("Observação", GetType(String))

            ' GROUP BY numero_solicitacao with SELECT * collapses each request to one row. Columns
            ' outside the group come from whichever row of the group MySQL returns, so all lines
            ' of a request are expected to share those values.
            vDt = RealizaConecaoMysqlDataTable("select * from gw_estoque_solicitacao where excluido=0 and idloja = '" & _idLojaCadastro & "' AND gerado=0 and finalizado=1 group by numero_solicitacao order by numero_solicitacao desc")


            If vDt.Rows.Count > 0 Then

                For i = 0 To vDt.Rows.Count - 1

                    vDtFinal.Rows.Add(vDt.Rows(i).Item("numero_solicitacao"), vDt.Rows(i).Item("datahora"), vDt.Rows(i).Item("nome_operador"), vDt.Rows(i).Item("setor_estoque"), vDt.Rows(i).Item("observacao"))

                Next

            End If

            Return vDtFinal

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Same finalized, not gerado listing as CarregaInformacoesGridSolicitacaoAgrupadas, returned
    ''' as the raw query result. This query has no store filter, so requests from every store
    ''' appear.
    ''' </summary>
    Public Function CarregaListaSolicitacoesPendentesTabela() As DataTable
        Try

            Return RealizaConecaoMysqlDataTable("SELECT id, numero_solicitacao, datahora, nome_operador, setor_estoque,observacao FROM gw_estoque_solicitacao WHERE excluido = 0 AND finalizado = 1 and gerado=0 GROUP BY numero_solicitacao ORDER BY numero_solicitacao desc")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Raw product lines of the current request number, filtered only by excluido. Neither store
    ''' nor finalized state is checked.
    ''' </summary>
    Public Function CarregaListaProdutosSolicitacoesRealizadasTabela()
        Try
            Return RealizaConecaoMysqlDataTable("SELECT codigo_produto, descricao_produto, qtd, und, setor_estoque, qtd_venda, und_venda, total_geral FROM gw_estoque_solicitacao WHERE excluido = 0 AND numero_solicitacao = '" & _numeroSolicitacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists requests still open (finalizado = 0) in the global store, one row per number. They are
    ''' ordered by the id of the row the server keeps, and the date is passed through FormatDateTime
    ''' before it goes into the DateTime column.
    ''' </summary>
    Public Function CarregaListaSolicitacoesPendentes() As DataTable
        Try
            Dim vDt As New DataTable
            Dim vDtFinal As New DataTable
            Dim i As Integer
            vDtFinal.Columns.Add("Nº de Solicitação", GetType(Double))
            vDtFinal.Columns.Add("Data", GetType(DateTime))
            vDtFinal.Columns.Add("Operador", GetType(String))
            vDtFinal.Columns.Add("Setor de Estoque", GetType(String))

            vDt = RealizaConecaoMysqlDataTable("SELECT id, numero_solicitacao, datahora, nome_operador, setor_estoque FROM gw_estoque_solicitacao WHERE excluido = 0 AND idloja ='" & Idloja & "' AND finalizado = 0 GROUP BY numero_solicitacao ORDER BY id")

            If vDt.Rows.Count > 0 Then

                For i = 0 To vDt.Rows.Count - 1

                    vDtFinal.Rows.Add(vDt.Rows(i).Item("numero_solicitacao"), FormatDateTime(vDt.Rows(i).Item("datahora")), vDt.Rows(i).Item("nome_operador"), vDt.Rows(i).Item("setor_estoque"))

                Next
            End If

            vDt = Nothing

            Return vDtFinal
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the lines of one finalized, not yet gerado request, newest line first, with the row id
    ''' kept so the grid can target a single line.
    ''' </summary>
    Public Function CarregaInformacoesGridProduto() As DataTable
        Try
            Dim vDt As New DataTable
            Dim vDtFinal As New DataTable
            Dim i As Integer
            vDtFinal.Columns.Add("id", GetType(Double))
            vDtFinal.Columns.Add("Código", GetType(Double))
            vDtFinal.Columns.Add("Descrição", GetType(String))
            vDtFinal.Columns.Add("Qtd", GetType(Double))
            vDtFinal.Columns.Add("Und Venda", GetType(String))
            vDtFinal.Columns.Add("Obs", GetType(String))


            vDt = RealizaConecaoMysqlDataTable("select * from gw_estoque_solicitacao where excluido=0 and idloja = '" & _idLojaCadastro & "' and numero_solicitacao='" & _numeroSolicitacao & "' and gerado=0 and finalizado=1 order by id desc")


            If vDt.Rows.Count > 0 Then

                For i = 0 To vDt.Rows.Count - 1

                    ' The "Qtd" column is filled from total_geral, the combined sale-unit total,
                    ' not from the qtd column.
                    vDtFinal.Rows.Add(vDt.Rows(i).Item("id"), vDt.Rows(i).Item("codigo_produto"), vDt.Rows(i).Item("descricao_produto"), vDt.Rows(i).Item("total_geral"), vDt.Rows(i).Item("und_venda"), vDt.Rows(i).Item("observacao"))

                Next

            End If


            Return vDtFinal

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Returns the header fields of an open request (finalizado = 0) in the global store, one row
    ''' per live line.
    ''' </summary>
    Public Function CarregaListaSolicitacao(ByVal vNumeroSolicitacao As Double) As DataTable

        Try

            Return RealizaConecaoMysqlDataTable("SELECT numero_solicitacao, setor_estoque, observacao FROM gw_estoque_solicitacao WHERE excluido = 0 AND idloja ='" & Idloja & "' AND finalizado = 0 and numero_solicitacao = '" & vNumeroSolicitacao & "'")
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Full rows of the current request that are finalized and not yet gerado, for the processing
    ''' step.
    ''' </summary>
    Public Function CarregaDadosSolicitacaoCompleto() As DataTable
        Try

            Return RealizaConecaoMysqlDataTable("select * from gw_estoque_solicitacao where excluido=0 and gerado=0 and finalizado=1 and idloja = '" & _idLojaCadastro & "' and numero_solicitacao='" & _numeroSolicitacao & "'")

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try
    End Function


    ''' <summary>
    ''' Flags a finalized request as gerado (1), or with an argument of 0 reverts gerado back to 0.
    ''' Unlike BaixaSolicitacao, the WHERE clause has no store filter, so it matches the number in
    ''' any store. It returns True even when no row matched.
    ''' </summary>
    Public Function BaixaSolicitacaoOrcamento(Optional ByVal baixaSolicitacao As Integer = 1) As Boolean
        Try
            If baixaSolicitacao = 0 Then
                RealizaConecaoMysqlDataTable("update gw_estoque_solicitacao set gerado=0," +
                                        "codigo_operador='" & CodigoUsuarioAbertura & "'," +
                                        "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," +
                                        "datahora='" & ObterDataHoraPadraoMysql() & "' " +
                                        "where excluido=0 and gerado=1 AND finalizado=1 and numero_solicitacao='" & _numeroSolicitacao & "'")
            Else
                RealizaConecaoMysqlDataTable("update gw_estoque_solicitacao set gerado=1," +
                                        "codigo_operador='" & CodigoUsuarioAbertura & "'," +
                                        "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," +
                                        "datahora='" & ObterDataHoraPadraoMysql() & "' " +
                                        "where excluido=0 and gerado=0 AND finalizado=1 and numero_solicitacao='" & _numeroSolicitacao & "'")
            End If

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Marks all finalized, not yet gerado lines of the current request in the current store as
    ''' gerado = 1. It returns True whether or not any row changed.
    ''' </summary>
    Public Function BaixaSolicitacao() As Boolean
        Try

            RealizaConecaoMysqlDataTable("update gw_estoque_solicitacao set gerado=1," +
                                        "codigo_operador='" & CodigoUsuarioAbertura & "'," +
                                        "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," +
                                        "datahora='" & ObterDataHoraPadraoMysql() & "' " +
                                        "where excluido=0 and gerado=0 and idloja = '" & _idLojaCadastro & "' AND finalizado=1 and numero_solicitacao='" & _numeroSolicitacao & "'")

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes the request by setting finalizado = 1 on every line not yet gerado. After this, the
    ''' request leaves the pending lists (finalizado = 0) and appears in the finalized ones.
    ''' </summary>
    Public Function FinalizaSolicitacao() As Boolean
        Try

            RealizaConecaoMysqlDataTable("update gw_estoque_solicitacao set finalizado = 1, " +
                                        "codigo_operador='" & CodigoUsuarioAbertura & "'," +
                                        "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," +
                                        "datahora='" & ObterDataHoraPadraoMysql() & "' " +
                                        "where excluido=0 and gerado=0 and idloja = '" & _idLojaCadastro & "' AND numero_solicitacao='" & _numeroSolicitacao & "'")

            Return True

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reverse of FinalizaSolicitacao: reopens not yet gerado lines by setting finalizado = 0.
    ''' Gerado lines are left untouched, so a processed request cannot be reopened this way.
    ''' </summary>
    Public Function Retorna() As Boolean
        Try
            RealizaConecaoMysqlDataTable("update gw_estoque_solicitacao set finalizado = 0, " +
                                        "codigo_operador='" & CodigoUsuarioAbertura & "'," +
                                        "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," +
                                        "datahora='" & ObterDataHoraPadraoMysql() & "' " +
                                        "where excluido=0 and gerado=0 and idloja = '" & _idLojaCadastro & "' AND numero_solicitacao='" & _numeroSolicitacao & "'")

            Return True

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Undoes BaixaSolicitacao for the current store, setting gerado back to 0 on finalized lines.
    ''' The request then shows again in the not yet gerado lists.
    ''' </summary>
    Public Function VoltaSolicitacao() As Boolean
        Try
            RealizaConecaoMysqlDataTable("update gw_estoque_solicitacao set gerado=0," +
                                        "codigo_operador='" & CodigoUsuarioAbertura & "'," +
                                        "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "'," +
                                        "datahora='" & ObterDataHoraPadraoMysql() & "' " +
                                        "where excluido=0 and gerado=1 AND idloja = '" & _idLojaCadastro & "' and finalizado=1 and numero_solicitacao='" & _numeroSolicitacao & "'")

            Return True

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when at least one live line of the request in the current store is still not gerado,
    ''' meaning Retorna would change something.
    ''' </summary>
    Public Function VerificaRetorno() As Boolean
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_solicitacao where excluido=0 and gerado=0 and idloja = '" & _idLojaCadastro & "' AND numero_solicitacao='" & _numeroSolicitacao & "'")
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists every finalized request of the current store, gerado or not, one row per number in
    ''' ascending order. The Id column holds the id of the row the server keeps for each group.
    ''' </summary>
    Public Function CarregaListaSolicitacoesRealizadas()
        Try
            Dim vDt As New DataTable
            Dim vDtFinal As New DataTable
            Dim i As Integer
            vDtFinal.Columns.Add("Id", GetType(Double))
            vDtFinal.Columns.Add("Nº Solicitação", GetType(Double))
            vDtFinal.Columns.Add("Data Solicitação", GetType(DateTime))
            vDtFinal.Columns.Add("Operador", GetType(String))
            vDtFinal.Columns.Add("Observação", GetType(String))

            vDt = RealizaConecaoMysqlDataTable("SELECT id, numero_solicitacao, datahora, nome_operador, observacao FROM gw_estoque_solicitacao WHERE  excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND finalizado = 1 GROUP BY numero_solicitacao ORDER BY numero_solicitacao ASC")


            If vDt.Rows.Count > 0 Then

                For i = 0 To vDt.Rows.Count - 1

                    vDtFinal.Rows.Add(vDt.Rows(i).Item("id"), vDt.Rows(i).Item("numero_solicitacao"), FormatDateTime(vDt.Rows(i).Item("datahora")), vDt.Rows(i).Item("nome_operador"), vDt.Rows(i).Item("observacao"))

                Next
            End If

            vDt = Nothing

            Return vDtFinal
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the lines of the current request with a computed sale unit and total. Lines already
    ''' converted keep their stored values, and the others are derived from the product record.
    ''' </summary>
    Public Function CarregaListaProdutosSolicitacoesRealizadas()

        Try
            Dim vDt As New DataTable
            Dim vDtFinal As New DataTable
            Dim i As Integer
            Dim vUnidadeVenda As String
            Dim vQtdeVenda As Double
            vDtFinal.Columns.Add("Código", GetType(Double))
            vDtFinal.Columns.Add("Descrição", GetType(String))
            vDtFinal.Columns.Add("Qtd. Compra", GetType(Double))
            vDtFinal.Columns.Add("Unid.", GetType(String))
            vDtFinal.Columns.Add("Qtd. Venda", GetType(Double))
            vDtFinal.Columns.Add("Unid. Venda", GetType(String))
            vDtFinal.Columns.Add("Total", GetType(Double))
            vDtFinal.Columns.Add("Setor de Estoque", GetType(String))

            If IsNothing(produto) Then
                produto = New cls_produto_venda
            End If

            vDt = RealizaConecaoMysqlDataTable("SELECT codigo_produto, descricao_produto, qtd, und, setor_estoque, qtd_venda, und_venda, total_geral FROM gw_estoque_solicitacao WHERE excluido = 0 AND idloja = '" & _idLojaCadastro & "' AND numero_solicitacao = '" & _numeroSolicitacao & "'")

            If vDt.Rows.Count > 0 Then

                For i = 0 To vDt.Rows.Count - 1

                    ' A line with qtd_venda 0 and an empty und_venda is treated as not yet
                    ' converted, so its sale unit and quantity are computed instead of read from
                    ' the row.
                    If vDt.Rows(i).Item("qtd_venda") = 0 And vDt.Rows(i).Item("und_venda") = "" Then

                        produto.IdLojaCadastro = Idloja
                        If produto.CarregaVariaveisProdutoSelecionado(vDt.Rows(i).Item("codigo_produto"), "") = True Then

                        ' Uses this object's und_selecionado, the same for every row. Example: qtd
                        ' 5 with product factor 6 gives 30 when it is 0, and 5 otherwise. If the
                        ' product lookup fails, the line shows an empty unit and 0.
                        If und_selecionado = 0 Then
                            vUnidadeVenda = produto.UnidadeVenda
                            vQtdeVenda = vDt.Rows(i).Item("qtd") * produto.FatorProduto
                        Else

                            vUnidadeVenda = produto.UnidadeVenda
                            vQtdeVenda = vDt.Rows(i).Item("qtd")
                        End If

                        Else
                            vUnidadeVenda = ""
                            vQtdeVenda = 0
                        End If

                    Else

                        ' Already converted lines show the stored sale unit and total_geral as the
                        ' Total value.
                        vUnidadeVenda = vDt.Rows(i).Item("und_venda")
                        vQtdeVenda = vDt.Rows(i).Item("total_geral")

                    End If

                    ' "Qtd. Venda" receives the raw stored qtd_venda, while the computed quantity
                    ' goes into "Total".
                    vDtFinal.Rows.Add(vDt.Rows(i).Item("codigo_produto"), vDt.Rows(i).Item("descricao_produto"), vDt.Rows(i).Item("qtd"), vDt.Rows(i).Item("und"), vDt.Rows(i).Item("qtd_venda"), vUnidadeVenda, vQtdeVenda, vDt.Rows(i).Item("setor_estoque"))

                Next
            End If

            vDt = Nothing

            Return vDtFinal
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds or replaces the line for codigo_produto in a request and returns the request number
    ''' used. A missing or non-positive number starts a new request. The sequence is: product check,
    ''' dedupe, minimal insert, fetch the new id, fill in the details, then apply the note to every
    ''' line.
    ''' </summary>
    Public Function Gravar(ByVal vNumeroSolicitacao As String) As String
        Dim dt As New DataTable

        Try
            produto = New cls_produto_venda
            produto.IdLojaCadastro = _idLojaCadastro

            ' The product must load for the current store, because its group and subgroup are
            ' copied into the line later. Otherwise the whole save is aborted before anything is
            ' written.
            If produto.CarregaVariaveisProdutoSelecionado(_codigo_produto, "") = False Then
                Throw New Exception("Não foi possível selecionar o produto,operação cancelada!")
            End If

            ' Any non-numeric text, including an empty string, gets a fresh number from
            ' GeraNumeroSolicitacao.
            If IsNumeric(vNumeroSolicitacao) = False Then
                vNumeroSolicitacao = GeraNumeroSolicitacao()
            End If

            ' CInt is used only for this check; the string itself is what gets stored. A value of
            ' "0" or "-4" also triggers a new number.
            If CInt(vNumeroSolicitacao) <= 0 Then
                vNumeroSolicitacao = GeraNumeroSolicitacao()
            End If

            ' At most one live line per product per request: an existing one is soft-deleted here,
            ' and the insert below takes its place with a new id.
            dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_solicitacao WHERE excluido = 0 AND idloja = '" & Idloja & "'AND numero_solicitacao = '" & vNumeroSolicitacao & "' AND codigo_produto = '" & _codigo_produto & "'")

            If dt.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("UPDATE gw_estoque_solicitacao SET " +
                                             "excluido = 1 " +
                                             "WHERE excluido = 0 AND idloja = '" & Idloja & "'AND numero_solicitacao = '" & vNumeroSolicitacao & "' AND codigo_produto = '" & _codigo_produto & "'")
            End If

            ' Inserts only the keys, operator and register. Every other field is written by the
            ' follow-up update once the new row's id is known.
            RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_solicitacao " +
                                         "(datahora, " +
                                         "nome_operador, " +
                                         "codigo_operador, " +
                                         "idloja, " +
                                         "numero_solicitacao, " +
                                         "codigo_produto," +
                                         "numero_caixa) " +
                                         "VALUES " +
                                         "('" & ObterDataHoraPadraoMysql() & "', " +
                                         "'" & TextoSql(NomeUsuarioAbertura) & "', " +
                                         "'" & CodigoUsuarioAbertura & "', " +
                                         "'" & Idloja & "', " +
                                         "'" & vNumeroSolicitacao & "', " +
                                         "'" & _codigo_produto & "','" & NumeroCaixa & "')")

            ' Takes the highest live id for store, register and number, without a product filter.
            ' That is the row just inserted only while no other insert for the same store,
            ' register and number runs between these two statements.
            dt = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_solicitacao WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_caixa='" & NumeroCaixa & "' AND numero_solicitacao = '" & vNumeroSolicitacao & "' ORDER BY id desc limit 0,1")

            ' On failure this shows a dialog and returns an empty string rather than throwing, so
            ' callers must treat "" as a failed save.
            If dt.Rows.Count <= 0 Then
                MsgBox("Não foi possível encontrar o id da solicitação na função de gravação de solicitação!", vbCritical, "Gw")
                Return ""
            Else

                Dim vId As Double = dt.Rows(0).Item("id")

                ' Fills the new line from the current properties. Quantities are formatted with
                ' FormataMoedaMysql3CasasDecimais, a different helper from the 4CasasDecimais one
                ' the Alterar methods use. Group and subgroup come from the product loaded at the
                ' start.
                RealizaConecaoMysqlDataTable("update gw_estoque_solicitacao set " +
                                     "codigo_operador = '" & CodigoUsuarioAbertura & "', " +
                                     "nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', " +
                                     "datahora = '" & ObterDataHoraPadraoMysql() & "', " +
                                     "data_base = '" & FormataDataMysql(DateTime.Now.Date) & "', " +
                                     "setor_estoque = '" & TextoSql(_setor_estoque) & "', " +
                                     "codigo_produto = '" & codigo_produto & "', " +
                                     "descricao_produto = '" & TextoSql(_descricao_produto) & "', " +
                                     "und = '" & TextoSql(_und) & "', " +
                                     "qtd = '" & FormataMoedaMysql3CasasDecimais(_qtd) & "', " +
                                     "und_selecionado = '" & _und_selecionado & "', " +
                                     "und_venda = '" & TextoSql(_und_venda) & "', " +
                                     "qtd_venda = '" & FormataMoedaMysql3CasasDecimais(_qtd_venda) & "', " +
                                     "total_geral = '" & FormataMoedaMysql3CasasDecimais(_total) & "'," +
                                     "grupo='" & TextoSql(produto.Grupo) & "'," +
                                     "subgrupo='" & TextoSql(produto.SubGrupo) & "' " +
                                     "where id = '" & vId & "'")

                ' The note is shared by the request, so it is rewritten on every live line of the
                ' number. It is uppercased, stripped of accents, trimmed and escaped, and the last
                ' save wins.
                RealizaConecaoMysqlDataTable("update gw_estoque_solicitacao set " +
                                             "observacao = '" & TextoSql(Trim(RemoveAcentos(UCase(_observacao)))) & "' " +
                                             "where excluido = 0 and idloja = '" & Idloja & "' and numero_solicitacao = '" & vNumeroSolicitacao & "'")

                dt = Nothing

                Return vNumeroSolicitacao

            End If

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Produces a new request number from the auto-increment id of gw_estoque_solicitacao_numero,
    ''' scoped to this register, and keeps only that latest row.
    ''' </summary>
    Public Function GeraNumeroSolicitacao()
        Dim vId As Double
        Dim vDt As New DataTable
        Dim i As Integer

        Try

            ' Inserting a row is what makes the database assign the next id. The select below
            ' reads it back by register.
            RealizaConecaoMysqlDataTable("insert into gw_estoque_solicitacao_numero (numero_caixa) values ('" & mdllicenca.NumeroCaixa & "')")

            ' Reads the newest id for this register. With limit 1, the loop below runs at most
            ' once, and if nothing is found vId stays 0 and 0 is returned.
            vDt = RealizaConecaoMysqlDataTable("select id from gw_estoque_solicitacao_numero where numero_caixa='" & mdllicenca.NumeroCaixa & "' order by id desc limit 1")

            If vDt.Rows.Count > 0 Then

                For i = 0 To vDt.Rows.Count - 1
                    vId = vDt.Rows(i).Item("Id")
                Next
            End If

            ' Removes this register's older rows so the table does not grow. Example: existing ids
            ' 7 and 9 and a new id 12 leave only 12, and 12 is returned.
            RealizaConecaoMysqlDataTable("DELETE FROM gw_estoque_solicitacao_numero WHERE numero_caixa='" & mdllicenca.NumeroCaixa & "' and  id < '" & vId & "'")

            vDt = Nothing

            Return vId

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Lists the open lines (finalizado = 0) of a request with each product's conversion factor.
    ''' "Tipo" carries the stored und_selecionado so the grid can tell how each line was entered.
    ''' </summary>
    Public Function CarregaListaProdutoSolicitacao(ByVal vNumeroSolicitacao As Double) As DataTable

        Try
            Dim vDt As New DataTable
            Dim vDtProduto As New DataTable
            Dim vDtFinal As New DataTable
            Dim vFator As Double
            Dim i As Integer
            vDtFinal.Columns.Add("Id", GetType(Double))
            vDtFinal.Columns.Add("Código", GetType(Double))
            vDtFinal.Columns.Add("Descrição", GetType(String))
            vDtFinal.Columns.Add("Fator", GetType(Double))
            vDtFinal.Columns.Add("Qtd. Compra", GetType(Double))
            vDtFinal.Columns.Add("Unid. Compra", GetType(String))
            vDtFinal.Columns.Add("Qtd. Venda", GetType(Double))
            vDtFinal.Columns.Add("Unid. Venda", GetType(String))
            vDtFinal.Columns.Add("Total", GetType(Double))
            vDtFinal.Columns.Add("Tipo", GetType(Integer))
            vDtFinal.Columns.Add("Setor de Estoque", GetType(String))
            vDtFinal.Columns.Add("Grupo", GetType(String))
            vDtFinal.Columns.Add("SubGrupo", GetType(String))

            vDt = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, qtd, und, setor_estoque, und_selecionado, qtd_venda, und_venda, total_geral,grupo,subgrupo FROM gw_estoque_solicitacao WHERE excluido = 0 AND idloja ='" & _idLojaCadastro & "' AND finalizado = 0 and numero_solicitacao = '" & vNumeroSolicitacao & "'")

            If vDt.Rows.Count > 0 Then

                For i = 0 To vDt.Rows.Count - 1


                    If IsNothing(produto) Then
                        produto = New cls_produto_venda
                    End If

                    ' Looks up each product to read fator_conversao. The lookup runs once per
                    ' line, so large requests cost one extra query per product.
                    vDtProduto = produto.PesquisaProduto(vDt.Rows(i).Item("codigo_produto"), False)

                    If vDtProduto.Rows.Count > 0 Then
                        vFator = vDtProduto.Rows(0).Item("fator_conversao")
                    Else
                        ' A product that is not found gets factor 1, so quantities display
                        ' unconverted rather than zero.
                        vFator = 1
                    End If

                    vDtFinal.Rows.Add(vDt.Rows(i).Item("id"), vDt.Rows(i).Item("codigo_produto"), vDt.Rows(i).Item("descricao_produto"), vFator, vDt.Rows(i).Item("qtd"), vDt.Rows(i).Item("und"), vDt.Rows(i).Item("qtd_venda"), vDt.Rows(i).Item("und_venda"), vDt.Rows(i).Item("total_geral"), vDt.Rows(i).Item("und_selecionado"), vDt.Rows(i).Item("setor_estoque"), vDt.Rows(i).Item("grupo"), vDt.Rows(i).Item("subgrupo"))

                Next
            End If

            vDt = Nothing

            Return vDtFinal
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same derivation as CarregaListaProdutosSolicitacoesRealizadas but for open lines (finalizado
    ''' = 0) of the given number, with the line id included for editing.
    ''' </summary>
    Public Function CarrageListaProdutoSolicitacaoPendentes(ByVal vNumeroSolicitacao As Double) As DataTable

        Try
            Dim vDt As New DataTable
            Dim vDtFinal As New DataTable
            Dim vUnidadeVenda As String
            Dim vQtdeVenda As Double
            Dim i As Integer
            vDtFinal.Columns.Add("Id", GetType(Double))
            vDtFinal.Columns.Add("Código", GetType(Double))
            vDtFinal.Columns.Add("Descrição", GetType(String))
            vDtFinal.Columns.Add("Qtd. Compra", GetType(Double))
            vDtFinal.Columns.Add("Unid.", GetType(String))
            vDtFinal.Columns.Add("Qtd. Venda", GetType(Double))
            vDtFinal.Columns.Add("Unid. Venda", GetType(String))
            vDtFinal.Columns.Add("Total", GetType(Double))
            vDtFinal.Columns.Add("Setor de Estoque", GetType(String))

            If IsNothing(produto) Then
                produto = New cls_produto_venda
            End If

            vDt = RealizaConecaoMysqlDataTable("SELECT id, codigo_produto, descricao_produto, qtd, und, setor_estoque, qtd_venda, und_venda, total_geral FROM gw_estoque_solicitacao WHERE excluido = 0 AND idloja ='" & _idLojaCadastro & "' AND finalizado = 0 and numero_solicitacao = '" & vNumeroSolicitacao & "'")

            If vDt.Rows.Count > 0 Then

                For i = 0 To vDt.Rows.Count - 1

                    ' Unconverted lines (sale quantity 0 and empty unit) take the product's sale
                    ' unit. Their quantity is qtd × FatorProduto when this object's
                    ' und_selecionado is 0, and qtd unchanged otherwise.
                    If vDt.Rows(i).Item("qtd_venda") = 0 And vDt.Rows(i).Item("und_venda") = "" Then

                        produto.IdLojaCadastro = Idloja

                        If produto.CarregaVariaveisProdutoSelecionado(vDt.Rows(i).Item("codigo_produto"), "") = True Then

                            If und_selecionado = 0 Then
                                vUnidadeVenda = produto.UnidadeVenda
                                vQtdeVenda = vDt.Rows(i).Item("qtd") * produto.FatorProduto
                            Else
                                vUnidadeVenda = produto.UnidadeVenda
                                vQtdeVenda = vDt.Rows(i).Item("qtd")
                            End If

                        Else

                            vUnidadeVenda = ""
                            vQtdeVenda = 0

                        End If

                    Else

                        vUnidadeVenda = vDt.Rows(i).Item("und_venda")
                        vQtdeVenda = vDt.Rows(i).Item("total_geral")

                    End If

                    vDtFinal.Rows.Add(vDt.Rows(i).Item("id"), vDt.Rows(i).Item("codigo_produto"), vDt.Rows(i).Item("descricao_produto"), vDt.Rows(i).Item("qtd"), vDt.Rows(i).Item("und"), vDt.Rows(i).Item("qtd_venda"), vUnidadeVenda, vQtdeVenda, vDt.Rows(i).Item("setor_estoque"))

                Next

            End If

            vDt = Nothing
            ' Drops the cached product, so the next method that needs one creates a new instance.
            produto = Nothing

            Return vDtFinal

        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same formula as GravaDadosGrid, returned without saving. Example: vCompra 2, vVenda 3,
    ''' vFator 12 gives 2 × 12 + 3 = 27.
    ''' </summary>
    Public Function calculaValorTotal(ByVal vCompra As Double, ByVal vVenda As Double, ByVal vFator As Double) As Double

        Try
            vCompra = vCompra * vFator
            calculaValorTotal = vCompra + vVenda
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    Public Function CarregaListaProdutosFavoritos() As Integer

        Try


        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks gw_estoque_transferencia_solicitacao, not this class's table, matching on
    ''' idloja_lancamento, the request number and the product. It is True when any live row exists
    ''' there.
    ''' </summary>
    Public Function verificaProdutoExiste() As Boolean
        Try
            Dim vDt As New DataTable
            vDt = RealizaConecaoMysqlDataTable("SELECT numero_solicitacao, finalizado FROM gw_estoque_transferencia_solicitacao WHERE excluido = 0 AND idloja_lancamento = '" & _idLojaCadastro & "' AND numero_solicitacao = '" & _numeroSolicitacao & "' AND codigo_produto = '" & _codigo_produto & "'")
            If vDt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when any live line of the current request has total_geral at or below zero, meaning at
    ''' least one product has no quantity yet.
    ''' </summary>
    Public Function VerificaQtdPendente() As Boolean
        Try
            Dim dt As New DataTable

            dt = RealizaConecaoMysqlDataTable("select * from gw_estoque_solicitacao where excluido=0 and idloja = '" & _idLojaCadastro & "' and numero_solicitacao='" & _numeroSolicitacao & "' and total_geral<=0")

            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

#End Region

End Class
