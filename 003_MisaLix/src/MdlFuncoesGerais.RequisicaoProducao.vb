' Records store-scoped stock documents in MySQL: removal of ingredients from a technical sheet,
' goods requisitions between sectors, and production entries. Every query is filtered by the
' current store (Idloja), and deletions are soft: they set excluido to 1, so queries that filter
' on excluido = 0 skip those rows. Requisition and production saves follow the same sequence: get
' or reuse a document number, retire any active line for the same product, insert a skeleton row,
' then fill in its details with an UPDATE keyed on number, product and store. New numbers come
' from small counter tables keyed by cash register (NumeroCaixa). Exceptions are passed to
' GravaErroGeral instead of being rethrown.
Imports MisaLix.Funcoes
Imports MisaLix.GwBancoDados
Imports System
Imports System.Data
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

Partial Module MdlFuncoesGerais

#Region "Fichatecnica"
    ''' <summary>
    ''' Marks as deleted every active technical-sheet row that links this master product to this
    ''' ingredient in the current store. It stamps the time and the logged-in operator, and the
    ''' excluido = 0 filter leaves rows that are already deleted untouched.
    ''' </summary>
    Public Sub FichaTecnicaExcluirInsumo(ByVal codigo As Double, ByVal codigoInsumo As Double)
        Try
            Call RealizaConecaoMysqlDataTable("UPDATE gw_estoque_fichatecnica SET excluido=1," &
                                              "datahora='" & ObterDataHoraPadraoMysql() & "'," &
                                              "codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "'," &
                                              "nome_operador='" & TextoSql(NomeUsuarioAbertura) & "' " &
                                              "WHERE codigo_produtomaster='" & codigo & "' AND " &
                                              "codigo_insumo = '" & codigoInsumo & "' AND excluido = 0 AND idloja = '" & Idloja & "'")
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region

#Region "Requisição de mercadorias"
    ''' <summary>
    ''' Saves one product line of a requisition and returns its number, or an empty string when
    ''' numbering or saving fails. A non-numeric number, such as an empty string, starts a new
    ''' requisition, while a numeric one such as "12" adds a line to requisition 12 or replaces one
    ''' in it.
    ''' </summary>
    Public Function RequisicaoMercadoriaCadastro(ByVal vNumerorequisicao As String, ByVal vIdsetororigem As Double, ByVal vSetororigem As String, vIdsetordestino As Double, ByVal vSetordestino As String, ByVal vCodigooperadorsolicitante As Double, ByVal vNomeoperadorsolicitante As String, ByVal vObservacao As String, ByVal vTipooperacao As String, ByVal vCodigoproduto As Double, ByVal vDescricaoproduto As String, ByVal vUnidade As String, ByVal vFator As Double, ByVal vQtdestoquevenda As Double, ByVal vQtdestoquecompras As Double, ByVal vQtdinformada As Double, ByVal vQtddifestoquevenda As Double, ByVal vQtddifstoquecompra As Double, vUnidadeselecionada As Integer) As String
        Dim TabelaGenerica As New DataTable
        Try
            If Not IsNumeric(vNumerorequisicao) Then
                vNumerorequisicao = GeraNumeroRequisicao()
                If String.IsNullOrEmpty(vNumerorequisicao) Then Return ""
            End If
            ' The active line for the same requisition and product is retired before the insert,
            ' so each product has at most one active line. For example, saving product 500 twice
            ' in requisition 12 leaves only the second entry active.
            TabelaGenerica = RealizaConecaoMysqlDataTable("SELECT id FROM gw_requisicaolancamento WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_requisicao = '" & vNumerorequisicao & "' AND codigo_produto = '" & vCodigoproduto & "'")
            If TabelaGenerica.Rows.Count > 0 Then
                Call RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET excluido = 1 WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_requisicao = '" & vNumerorequisicao & "' AND codigo_produto = '" & vCodigoproduto & "'")
            End If


            ' The insert carries only the key columns, and the update below writes the remaining
            ' fields by finding this row through its number, product and store.
            Call RealizaConecaoMysqlDataTable("INSERT INTO gw_requisicaolancamento (idLoja, datahora, nome_operador, codigo_operador, numero_requisicao, codigo_produto,numero_caixa) VALUES ('" & idLoja & "', '" & ObterDataHoraPadraoMysql() & "', '" & TextoSql(NomeUsuarioAbertura) & "', '" & TextoSql(CodigoUsuarioAbertura) & "', '" & vNumerorequisicao & "', '" & vCodigoproduto & "','" & NumeroCaixa & "')")

            ' Checks that an active row now exists for this store and cash register before the
            ' details are filled in. If none is found, the user is warned and the save returns an
            ' empty string.
            TabelaGenerica = RealizaConecaoMysqlDataTable("SELECT id FROM gw_requisicaolancamento WHERE excluido = 0 AND idloja = '" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' ORDER BY id desc limit 0,1")
            If TabelaGenerica.Rows.Count <= 0 Then
                MsgBox("Não foi possível encontrar o id do inventário na função de gravação de inventário!", MsgBoxStyle.Critical, "Gw")
                Return ""
            End If

            ' Stamps data_base with today's date rather than a date from the caller. The
            ' quantities and the factor pass through FormataMoedaMysql so their decimals are
            ' written in the form MySQL expects.
            Call RealizaConecaoMysqlDataTable("update gw_requisicaolancamento set numero_caixa='" & NumeroCaixa & "', codigo_operador = '" & TextoSql(CodigoUsuarioAbertura) & "', nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & ObterDataAtualPadraoMysql() & "', id_setororigem='" & vIdsetororigem & "', setor_origem='" & TextoSql(vSetororigem) & "', id_setordestino='" & vIdsetordestino & "', setor_destino='" & TextoSql(vSetordestino) & "', codigo_operadorsolicitante='" & vCodigooperadorsolicitante & "', nome_operadorsolicitante='" & TextoSql(vNomeoperadorsolicitante) & "', tipo_operacao='" & TextoSql(vTipooperacao) & "', codigo_produto='" & vCodigoproduto & "', descricao_produto='" & TextoSql(vDescricaoproduto) & "', unidade='" & TextoSql(vUnidade) & "', fator='" & FormataMoedaMysql(vFator) & "', qtd_estoquevenda='" & FormataMoedaMysql(vQtdestoquevenda) & "', qtd_estoquecompras='" & FormataMoedaMysql(vQtdestoquecompras) & "', qtd_informada='" & FormataMoedaMysql(vQtdinformada) & "', qtd_difestoquevenda='" & FormataMoedaMysql(vQtddifestoquevenda) & "', qtd_difestoquecompra='" & FormataMoedaMysql(vQtddifstoquecompra) & "', unidade_selecionada='" & vUnidadeselecionada & "' where codigo_produto='" & vCodigoproduto & "' and excluido=0 and idloja='" & idloja & "' and numero_requisicao = '" & vNumerorequisicao & "'")
            ' The observation is written to every active line of the requisition, not only this
            ' product, so the text from the latest save applies to the whole requisition. The text
            ' is trimmed, upper-cased and stripped of accents.
            Call RealizaConecaoMysqlDataTable("update gw_requisicaolancamento set observacao = '" & TextoSql(Trim(RemoveAcentos(UCase(vObservacao)))) & "' where excluido = 0 and idloja = '" & idLoja & "' and numero_requisicao = '" & vNumerorequisicao & "'")

            TabelaGenerica = Nothing
            Return vNumerorequisicao
        Catch ex As Exception
            ' Any exception is logged and reported as an empty string, the same value callers get
            ' when numbering fails.
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Produces a new requisition number for the current cash register by inserting a row in
    ''' gw_requisicaonumero and taking the newest id recorded for that register. Rows with lower ids
    ''' for that register are then deleted, leaving only the newest one. For example, if register 3
    ''' holds id 40 and the insert adds id 41, row 40 is removed and "41" is returned. The function
    ''' has no declared return type, and after an exception it returns Nothing, which
    ''' RequisicaoMercadoriaCadastro treats as empty.
    ''' </summary>
    Public Function GeraNumeroRequisicao()
        Dim Tabela As New DataTable
        Dim vMaximo As String
        Try
            Tabela = New DataTable
            Call RealizaConecaoMysqlDataTable("insert into gw_requisicaonumero (numero_caixa) values ('" & NumeroCaixa & "')")

            Tabela = RealizaConecaoMysqlDataTable("select id from gw_requisicaonumero where numero_caixa='" & NumeroCaixa & "' order by id desc limit 1")
            If Tabela.Rows.Count > 0 Then
                ' The query is limited to one row, so the loop assigns vMaximo at most once.
                For i = 0 To Tabela.Rows.Count - 1
                    vMaximo = Tabela.Rows(i)("Id")
                Next
            End If
            Call RealizaConecaoMysqlDataTable("DELETE FROM gw_requisicaonumero WHERE numero_caixa='" & NumeroCaixa & "' and  id < '" & vMaximo & "'")
            Tabela = Nothing
            Return vMaximo
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Soft-deletes every active line of the given requisition in the current store and records the
    ''' operator, time and cash register of the deletion.
    ''' </summary>
    Public Sub RequisicaoMercadoriaExcluir(ByVal vNumeroRequisicao As Double)
        Try
            Call RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & TextoSql(CodigoUsuarioAbertura) & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & NumeroCaixa & "' WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_requisicao = '" & vNumeroRequisicao & "'")
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes a single requisition line identified by its row id, whereas
    ''' RequisicaoMercadoriaExcluir removes a whole requisition by its number.
    ''' </summary>
    Public Sub RequisicaoMercadoriaProdutoExcluir(ByVal vCodigoRequisicao As Double)
        Try
            Call RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET excluido = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & TextoSql(CodigoUsuarioAbertura) & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', numero_caixa = '" & NumeroCaixa & "'" &
                                              " WHERE excluido = 0 AND idloja = '" & Idloja & "' AND id = '" & vCodigoRequisicao & "'")
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Marks all active lines of a requisition as finalized and overwrites their observation. The
    ''' value passed is compared with numero_requisicao, and zero or negative values return without
    ''' touching the database.
    ''' </summary>
    Public Sub FinalizaRequisicaoCadastro(ByVal vCodigoRequisicao As Double, ByVal vObservacao As String)
        Try
            If vCodigoRequisicao <= 0 Then Exit Sub

            RealizaConecaoMysqlDataTable("UPDATE gw_requisicaolancamento SET finalizado = 1, datahora = '" & ObterDataHoraPadraoMysql() & "', codigo_operador = '" & TextoSql(CodigoUsuarioAbertura) & "', nome_operador = '" & TextoSql(NomeUsuarioAbertura) & "', observacao = '" & TextoSql(Trim(UCase(RemoveAcentos(vObservacao)))) & "', numero_caixa = '" & NumeroCaixa & "' WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_requisicao = '" & vCodigoRequisicao & "'")
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region

#Region "Produção"
    ''' <summary>
    ''' Saves one product of a production entry with the same retire, insert and update sequence as
    ''' RequisicaoMercadoriaCadastro, returning the production number or an empty string. Here only
    ''' an empty number triggers a new one; any other text, numeric or not, is used as the number.
    ''' </summary>
    Public Function ProducaoCadastro(ByVal vNumeroProducao As String, ByVal vCodigoProduto As Double, ByVal vDescricaoProduto As String, ByVal vDescricaoSetorSaida As String, ByVal vDescricaoSetorEntrada As String, ByVal vUnid As String, ByVal vDataProducao As Date, ByVal vQtd As Double, ByVal vVencimento As String) As String
        Dim TabelaGenerica As New DataTable
        Try
            If vNumeroProducao = "" Then
                vNumeroProducao = GeraNumeroProducao()
                If String.IsNullOrEmpty(vNumeroProducao) Then Return ""
            End If
            ' Any active row with the same production number and product is soft-deleted first, so
            ' saving a product again replaces its previous quantity instead of adding a second
            ' line.
            TabelaGenerica = RealizaConecaoMysqlDataTable("select id from gw_estoque_producao where codigo_produto='" & vCodigoProduto & "' and excluido=0 and idloja='" & Idloja & "' and numero_producao = '" & TextoSql(vNumeroProducao) & "'")
            If TabelaGenerica.Rows.Count > 0 Then
                Call RealizaConecaoMysqlDataTable("UPDATE gw_estoque_producao SET excluido = 1 WHERE excluido = 0 AND idloja = '" & Idloja & "' AND numero_producao = '" & TextoSql(vNumeroProducao) & "' AND codigo_produto = '" & vCodigoProduto & "'")
            End If


            Call RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_producao (idLoja, datahora, nome_operador, codigo_operador, numero_producao, codigo_produto,numero_caixa) VALUES ('" & idLoja & "', '" & ObterDataHoraPadraoMysql() & "', '" & TextoSql(NomeUsuarioAbertura) & "', '" & TextoSql(CodigoUsuarioAbertura) & "', '" & TextoSql(vNumeroProducao) & "', '" & vCodigoProduto & "','" & NumeroCaixa & "')")

            TabelaGenerica = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_producao WHERE excluido = 0 AND idloja = '" & Idloja & "' and numero_caixa='" & NumeroCaixa & "' ORDER BY id desc limit 0,1")
            If TabelaGenerica.Rows.Count <= 0 Then
                MsgBox("Não foi possível encontrar o id do inventário na função de gravação de invenatário!", MsgBoxStyle.Critical, "Gw")
                Return ""
            End If

            ' Unlike requisitions, data_base takes the production date given by the caller. The
            ' product description is upper-cased and stripped of accents, and validade is stored
            ' as the text given.
            Call RealizaConecaoMysqlDataTable("update gw_estoque_producao set numero_caixa='" & NumeroCaixa & "', idloja = '" & Idloja & "', setor_origem='" & TextoSql(vDescricaoSetorSaida) & "', setor_destino='" & TextoSql(vDescricaoSetorEntrada) & "', codigo_operador = '" & TextoSql(CodigoUsuarioAbertura) & "', nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(vDataProducao) & "', codigo_produto='" & vCodigoProduto & "', descricao_produto='" & TextoSql(Trim(RemoveAcentos(UCase(vDescricaoProduto)))) & "', und='" & TextoSql(vUnid) & "', qtd='" & FormataMoedaMysql(vQtd) & "',validade='" & TextoSql(vVencimento) & "' where codigo_produto='" & vCodigoProduto & "' and excluido=0 and idloja='" & idLoja & "' and numero_producao = '" & TextoSql(vNumeroProducao) & "'")
            Return vNumeroProducao
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Uses the same counter scheme as GeraNumeroRequisicao but with gw_estoque_numeroproducao, so
    ''' production and requisition numbers advance separately for each cash register.
    ''' </summary>
    Public Function GeraNumeroProducao() As String
        Dim Tabela As New DataTable
        Dim vMaximo As String
        Try
            Tabela = New DataTable

            Call RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_numeroproducao (numero_caixa) VALUES ('" & NumeroCaixa & "')")

            Tabela = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_numeroproducao WHERE numero_caixa='" & NumeroCaixa & "' ORDER BY id DESC LIMIT 1")
            If Tabela.Rows.Count > 0 Then
                For i = 0 To Tabela.Rows.Count - 1
                    vMaximo = Tabela.Rows(i)("Id")
                Next
            End If
            Call RealizaConecaoMysqlDataTable("DELETE FROM gw_estoque_numeroproducao WHERE numero_caixa='" & NumeroCaixa & "' and  id < '" & vMaximo & "'")
            Tabela = Nothing
            Return vMaximo
        Catch ex As Exception
            Call GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function
#End Region

End Module
