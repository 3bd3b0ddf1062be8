' Keeps one technical-sheet line, a master product paired with one ingredient plus its gross
' quantity, loss and net yield, and reads and writes it in MySQL through
' RealizaConecaoMysqlDataTable. Every query filters by store id and by excluido = 0, and deletion
' only sets excluido = 1. Cost methods take an ingredient's unit cost as purchase price divided by
' conversion factor, multiply it by gross quantity and sum it per master; the results feed grids,
' a DevExpress report and the master's purchase price. Callers set idLojaCadastro and
' Codigoprodutomaster first, since most methods read those fields instead of parameters. A
' cls_produto_venda instance is created on first use, reused, and reloaded for each product looked
' up.
Imports DevExpress.XtraReports.UI

Public Class cls_ficha_tecnica
#Region "Variaveis Da Class"
    ''' <summary>
    ''' Product lookup helper, created on first use by the methods that need it and then reused.
    ''' Each CarregaVariaveisProdutoSelecionado call replaces the values it exposes (PrecoCompra,
    ''' FatorProduto, PrecoVenda, UnidadeVenda). Read them right after the load that produced them
    ''' and before the next product is loaded.
    ''' </summary>
    Dim produto As cls_produto_venda
    ''' <summary>
    ''' Store id placed in the idloja filter of almost every query and insert. Set it through
    ''' idLojaCadastro before calling any method, because only that setter assigns it. A few list
    ''' methods filter by mdllicenca.Idloja instead.
    ''' </summary>
    Dim _idLojaCadastro As String
#End Region
#Region "Propriedades Do Sistema"
    ''' <summary>
    ''' Backing fields mirror columns of gw_estoque_fichatecnica. Product and ingredient codes are
    ''' Doubles concatenated straight into SQL text, so they reach the query in the default string
    ''' form of a Double.
    ''' </summary>
    Private _Codigoprodutomaster As System.Double
    Private _Descricaoprodutomaster As System.String
    Private _Grupomaster As System.String
    Private _Subgrupomaster As System.String
    Private _Undmaster As System.String
    Private _Codigoinsumo As System.Double
    Private _Descricaoinsumo As System.String
    Private _Grupoinsumo As System.String
    Private _Subgrupoinsumo As System.String
    Private _UndinsumoCompra As System.String
    ''' <summary>
    ''' Held as Double but exposed through the String property Precocompr. Gravar writes it to
    ''' preco_compra with two decimals.
    ''' </summary>
    Private _Precocompra As Double
    Private _PrecoVenda As Double
    Private _PrecoVendaMaster As Double
    ''' <summary>
    ''' Gravar writes _Qtd, _Fator, the yields and the loss value with four decimals, and
    ''' _Valorcusto and _Valorbruto with two.
    ''' </summary>
    Private _Qtd As System.Double
    Private _Valorcusto As System.Double
    Private _Valorbruto As System.Double
    Private _Fator As System.Double
    Private _Undvendainsumo As System.String
    Private _RendimentoBruto As System.Double
    Private _RendimentoLiquido As Double
    ''' <summary>
    ''' Loss mode is stored as a String but read and written through an Integer property. Mode 0
    ''' means the loss is a percentage of the gross quantity, and mode 1 means it is an absolute
    ''' quantity; CalculaRendimentoLiquido and the ingredient report branch on these two values.
    ''' </summary>
    Private _OpcaoPerda As System.String
    Private _ValorPerda As Double
    Private _PrecoCusto As Double
    ''' <summary>
    ''' Recipe yield, the number of units a whole sheet produces. AlteraValorCompraProdutoPrincipal
    ''' divides the sheet's total cost by it, and Gravar copies it to every live row of the master
    ''' so the rows agree.
    ''' </summary>
    Private _rendimentoReceita As Double


    Public Property idLojaCadastro As String
        Get
            Return _idLojaCadastro
        End Get
        Set(value As String)
            _idLojaCadastro = value
        End Set
    End Property


    ''' <summary>
    ''' Key of the master product. Most query methods read this field rather than taking a code, so
    ''' set it before calling them. CarregaListaRelatorioFichaTecnica replaces it with its argument
    ''' when it is zero or less.
    ''' </summary>
    Public Property Codigoprodutomaster As Double
        Get
            Return _Codigoprodutomaster
        End Get
        Set(value As Double)
            _Codigoprodutomaster = value
        End Set
    End Property
    Public Property Descricaoprodutomaster As String
        Get
            Return _Descricaoprodutomaster
        End Get
        Set(value As String)
            _Descricaoprodutomaster = value
        End Set
    End Property
    Public Property Grupomaster As String
        Get
            Return _Grupomaster
        End Get
        Set(value As String)
            _Grupomaster = value
        End Set
    End Property
    Public Property Subgrupomaster As String
        Get
            Return _Subgrupomaster
        End Get
        Set(value As String)
            _Subgrupomaster = value
        End Set
    End Property
    Public Property Undmaster As String
        Get
            Return _Undmaster
        End Get
        Set(value As String)
            _Undmaster = value
        End Set
    End Property
    ''' <summary>
    ''' Together with the master code, identifies the row that Gravar looks up, inserts or updates.
    ''' A value of zero skips that lookup.
    ''' </summary>
    Public Property Codigoinsumo As Double
        Get
            Return _Codigoinsumo
        End Get
        Set(value As Double)
            _Codigoinsumo = value
        End Set
    End Property
    Public Property Descricaoinsumo As String
        Get
            Return _Descricaoinsumo
        End Get
        Set(value As String)
            _Descricaoinsumo = value
        End Set
    End Property
    Public Property Grupoinsumo As String
        Get
            Return _Grupoinsumo
        End Get
        Set(value As String)
            _Grupoinsumo = value
        End Set
    End Property
    Public Property Subgrupoinsumo As String
        Get
            Return _Subgrupoinsumo
        End Get
        Set(value As String)
            _Subgrupoinsumo = value
        End Set
    End Property
    Public Property UndinsumoCompra As String
        Get
            Return _UndinsumoCompra
        End Get
        Set(value As String)
            _UndinsumoCompra = value
        End Set
    End Property
    ''' <summary>
    ''' On set, the String value is converted implicitly to the Double field, and on get it is
    ''' converted back to String. The setter therefore accepts any text VB can convert to a number
    ''' and throws InvalidCastException otherwise.
    ''' </summary>
    Public Property Precocompr As String
        Get
            Return _Precocompra
        End Get
        Set(value As String)
            _Precocompra = value
        End Set
    End Property
    Public Property Qtd As Double
        Get
            Return _Qtd
        End Get
        Set(value As Double)
            _Qtd = value
        End Set
    End Property
    Public Property Valorcusto As Double
        Get
            Return _Valorcusto
        End Get
        Set(value As Double)
            _Valorcusto = value
        End Set
    End Property
    Public Property Valorbruto As Double
        Get
            Return _Valorbruto
        End Get
        Set(value As Double)
            _Valorbruto = value
        End Set
    End Property
    Public Property Fator As Double
        Get
            Return _Fator
        End Get
        Set(value As Double)
            _Fator = value
        End Set
    End Property
    Public Property Undvendainsumo As String
        Get
            Return _Undvendainsumo
        End Get
        Set(value As String)
            _Undvendainsumo = value
        End Set
    End Property
    ''' <summary>
    ''' Propriedade para guardar o preço de venda do produto relacionado
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PrecoVenda As Double
        Get
            Return _PrecoVenda
        End Get
        Set(value As Double)
            _PrecoVenda = value
        End Set
    End Property
    ''' <summary>
    ''' Propriedade para guardar o preço de venda do produto master
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PrecoVendaMaster As Double
        Get
            Return _PrecoVendaMaster
        End Get
        Set(value As Double)
            _PrecoVendaMaster = value
        End Set
    End Property
    ''' <summary>
    ''' Propriedade para guardar o Rendimento bruto
    ''' para o sistema
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property RendimentoBruto As Double
        Get
            Return _RendimentoBruto
        End Get
        Set(value As Double)
            _RendimentoBruto = value
        End Set
    End Property
    Public Property RendimentoLiquido As Double
        Get
            Return _RendimentoLiquido
        End Get
        Set(value As Double)
            _RendimentoLiquido = value
        End Set
    End Property
    ''' <summary>
    ''' Integer view of the String field _OpcaoPerda. Values pass through implicit conversion in
    ''' both directions, so a stored loss mode that is not numeric throws on get.
    ''' </summary>
    Public Property OpcaoPerda As Integer
        Get
            Return _OpcaoPerda
        End Get
        Set(ByVal value As Integer)
            _OpcaoPerda = value
        End Set
    End Property
    Public Property ValorPerda As Double
        Get
            Return _ValorPerda
        End Get
        Set(value As Double)
            _ValorPerda = value
        End Set
    End Property
    Public Property PrecoCusto As Double
        Get
            Return _PrecoCusto
        End Get
        Set(value As Double)
            _PrecoCusto = value
        End Set
    End Property
    Public Property RendimentoReceita As Double
        Get
            Return _rendimentoReceita
        End Get
        Set(value As Double)
            _rendimentoReceita = value
        End Set
    End Property
#End Region

#Region "Metodos da Classe"
    ''' <summary>
    ''' Função para carrega as informações
    ''' relacionada do produto master selecionado
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CarregaInformacoesFichaTecnica()
        ' Loads the master named by _Codigoprodutomaster into the fields. The LEFT JOIN keeps the
        ' product row even when the master has no live sheet rows; every sheet column then comes
        ' back DBNull and the defaults below apply. With several sheet rows the join returns one
        ' row per ingredient, and only the first is read.
        Try
            Dim tblprodutomaster As New DataTable
            Dim tblprodutoinsumo As New DataTable
            Dim tblprodutovalor As New DataTable

            tblprodutomaster = RealizaConecaoMysqlDataTable("SELECT p.codigo, p.Descricao, p.Grupo, p.SubGrupo, p.und_venda, p.valor_venda, eft.rendimento_bruto, eft.opcao_perda, " &
                                                        " eft.valor_perda, eft.rendimento_liquido, eft.rendimento_receita FROM gw_produto as p  LEFT JOIN gw_estoque_fichatecnica As eft On (eft.codigo_produtomaster = p.codigo AND eft.excluido = 0 " &
                                                        " AND eft.idloja = '" & TextoSql(_idLojaCadastro) & "') WHERE p.codigo='" & _Codigoprodutomaster & "' AND p.excluido = 0  AND p.idloja='" & TextoSql(_idLojaCadastro) & "'")

            If (tblprodutomaster.Rows.Count > 0) Then
                _Descricaoprodutomaster = tblprodutomaster.Rows(0)("Descricao")
                _Grupomaster = tblprodutomaster.Rows(0)("Grupo")
                _Subgrupomaster = tblprodutomaster.Rows(0)("SubGrupo")
                _Undmaster = tblprodutomaster.Rows(0)("und_venda")
                ' Both sale-price fields get the master's valor_venda rounded to two decimals.
                _PrecoVenda = FormataMoedaBrasil2CasasDecimais(tblprodutomaster.Rows(0)("valor_venda"))
                _PrecoVendaMaster = FormataMoedaBrasil2CasasDecimais(tblprodutomaster.Rows(0)("valor_venda"))

                _RendimentoBruto = IIf(IsDBNull(tblprodutomaster.Rows(0)("rendimento_bruto")), 0, FormataMoedaBrasil2CasasDecimais(tblprodutomaster.Rows(0)("rendimento_bruto")))
                _RendimentoLiquido = IIf(IsDBNull(tblprodutomaster.Rows(0)("rendimento_liquido")), 0, FormataMoedaBrasil2CasasDecimais(tblprodutomaster.Rows(0)("rendimento_liquido")))

                ' A master without a sheet gets loss mode 0 (percentage) and loss value 0.
                _OpcaoPerda = IIf(IsDBNull(tblprodutomaster.Rows(0)("opcao_perda")), 0, tblprodutomaster.Rows(0)("opcao_perda"))
                _ValorPerda = IIf(IsDBNull(tblprodutomaster.Rows(0)("valor_perda")), 0, tblprodutomaster.Rows(0)("valor_perda"))
                ' A null recipe yield defaults to 1, not 0, so any code dividing by it gets the
                ' sheet total unchanged.
                _rendimentoReceita = IIf(IsDBNull(tblprodutomaster.Rows(0)("rendimento_receita")), 1, tblprodutomaster.Rows(0)("rendimento_receita"))
            Else
                ' No live product with that code exists in the store. Text fields are cleared and
                ' prices, yields and loss are reset to zero, while _rendimentoReceita keeps
                ' whatever value it had.
                _Descricaoprodutomaster = ""
                _Grupomaster = ""
                _Subgrupomaster = ""
                _Undmaster = ""
                _PrecoVenda = 0.0
                _PrecoVendaMaster = 0.0
                _RendimentoBruto = 0.0
                _RendimentoLiquido = 0.0
                _OpcaoPerda = 0
                _ValorPerda = 0.0
            End If
        Catch ex As Exception
            ' Rethrown as ArgumentException carrying only the message, so callers lose the
            ' original exception type and stack trace.
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Soft-deletes every live sheet row of the given master in the current store by setting
    ''' excluido = 1 and stamping the time and the logged-in operator. Failures are logged through
    ''' GravaErroGeral and not rethrown, so callers get no signal that the update failed.
    ''' </summary>
    Public Sub Excluir(ByVal codigo As Double)
        Try
            RealizaConecaoMysqlDataTable("update gw_estoque_fichatecnica set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "' where codigo_produtomaster='" & codigo & "' and excluido=0 AND idloja = '" & TextoSql(_idLojaCadastro) & "'")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same soft delete, limited to one ingredient of the master. If the pair has several live
    ''' rows, all of them are marked.
    ''' </summary>
    Public Sub ExcluirInsumo(ByVal codigo As Double, codigoInsumo As Double)
        Try

            RealizaConecaoMysqlDataTable("UPDATE gw_estoque_fichatecnica SET excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "' WHERE codigo_produtomaster='" & codigo & "' AND codigo_insumo = '" & codigoInsumo & "' AND excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "'")

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Sub
    '''' <summary>
    '''' Função para verificar se o rendimento bruto e o valor de precentagem de perda 
    '''' foram alterados pela ultima vez,se sim vamos realizar a alteração de forma geral
    '''' para todos o insumos relacionados ao produto master
    '''' </summary>
    '''' <remarks></remarks>
    Public Sub VerificaAlteracaoRendimentoPerca()
        ' Compares the stored gross yield, loss mode, loss value and net yield with the fields. If
        ' any differ, it overwrites them on every live row of the master so all its ingredients
        ' share the same values; with no live rows nothing is written. GROUP BY returns one row
        ' per master, so the comparison uses only the values MySQL returns for that group.
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("SELECT codigo_produtomaster, rendimento_bruto , opcao_perda, valor_perda, rendimento_liquido FROM gw_estoque_fichatecnica WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND codigo_produtomaster = '" & _Codigoprodutomaster & "' GROUP BY codigo_produtomaster")
            If dt.Rows.Count > 0 Then
                ' The four comparisons are late-bound between database values and Doubles. Or
                ' evaluates all of them, and any single difference triggers the update.
                If dt.Rows(0)("rendimento_bruto") <> _RendimentoBruto Or dt.Rows(0)("opcao_perda") <> _OpcaoPerda Or dt.Rows(0)("valor_perda") <> _ValorPerda Or dt.Rows(0)("rendimento_liquido") <> _RendimentoLiquido Then
                    ' opcao_perda is passed through TextoSql as text, while the numeric values are
                    ' formatted for MySQL by FormataMoedaMysql.
                    RealizaConecaoMysqlDataTable("UPDATE gw_estoque_fichatecnica SET rendimento_bruto = '" & FormataMoedaMysql(_RendimentoBruto) & "', opcao_perda = '" & TextoSql(_OpcaoPerda) & "', valor_perda = '" & FormataMoedaMysql(_ValorPerda) & "', rendimento_liquido = '" & FormataMoedaMysql(_RendimentoLiquido) & "' WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND codigo_produtomaster = '" & _Codigoprodutomaster & "'")
                End If
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Metodo para verificar se a variavel de rendimento de receita foi alterada, se sim vamos fazer a atualização no banco
    ''' de forma geral para todos os insumos do produto selecionado
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VerificaAlteracaoRendimentoReceita()
        ' Same check-and-propagate, for the recipe yield alone. If the value MySQL returns for the
        ' master's group differs from _rendimentoReceita, every live row of the master gets the
        ' new value.
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDataTable("SELECT codigo_produtomaster, rendimento_receita  FROM gw_estoque_fichatecnica WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND codigo_produtomaster = '" & _Codigoprodutomaster & "' GROUP BY codigo_produtomaster")
            If dt.Rows.Count > 0 Then
                If dt.Rows(0)("rendimento_receita") <> _rendimentoReceita Then
                    RealizaConecaoMysqlDataTable("UPDATE gw_estoque_fichatecnica SET rendimento_receita = '" & FormataMoedaMysql(_rendimentoReceita) & "' WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND codigo_produtomaster = '" & _Codigoprodutomaster & "'")
                End If
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Métorod para pesquisar a ficha técnica baseada no codigo do produto master
    ''' </summary>
    ''' <param name="vCodigoProduto"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function PesquisaFichaTecnica(ByVal vCodigoProduto As Double) As DataTable
        ' Returns the id and master code of each live sheet row for the code in the current store.
        ' Both branches return the same table, so an empty result is an empty DataTable, not
        ' Nothing, and callers test Rows.Count.
        Try
            Dim tbl_fichatecnica As DataTable
            tbl_fichatecnica = RealizaConecaoMysqlDataTable("SELECT id, codigo_produtomaster FROM gw_estoque_fichatecnica WHERE codigo_produtomaster = '" & vCodigoProduto & "' AND excluido=0 AND idloja='" & TextoSql(_idLojaCadastro) & "'")
            If tbl_fichatecnica.Rows.Count > 0 Then
                Return tbl_fichatecnica
            Else
                Return tbl_fichatecnica
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Método para atualizar o preço de compra do produto master baseado na ficha técnica
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AlteraValorCompraProdutoPrincipal()
        ' Recomputes the master's purchase price from its sheet. For each ingredient that loads,
        ' preco_compra / fator is multiplied by the row's gross quantity and added to a sum; the
        ' sum is divided by the recipe yield when both are positive, rounded to four decimals and
        ' written to gw_produto.preco_compra. Example: 10 / 5 = 2 per unit × 3 = 6, plus 8 / 4 = 2
        ' × 0.5 = 1, gives 7; a yield of 2 gives 3.5. With no live sheet rows the product is left
        ' untouched.
        Try
            Dim tblFichaInsumo As DataTable
            Dim valor_custo As Double = 0.0
            Dim valor_fator As Double = 0.0
            Dim valor_total_ficha As Double = 0.0
            Dim qtd_rendimento_receita As Double = 0.0

            If IsNothing(produto) Then produto = New cls_produto_venda

            produto.IdLojaCadastro = _idLojaCadastro
            'ir buscar as informações dentro da ficha técnica
            tblFichaInsumo = RealizaConecaoMysqlDataTable("select * from gw_estoque_fichatecnica where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and codigo_produtomaster='" & _Codigoprodutomaster & "'")
            If (tblFichaInsumo.Rows.Count > 0) Then
                'metodo para acessar os valores de todos os insumos 
                For contador_insumo As Integer = 0 To tblFichaInsumo.Rows.Count - 1
                    ' The recipe yield is read from the first row on every pass. Gravar keeps it
                    ' equal on all rows of a master.
                    qtd_rendimento_receita = tblFichaInsumo.Rows(0)("rendimento_receita")
                    ' An ingredient that fails to load adds nothing to the total; the calculation
                    ' continues with the next row.
                    If produto.CarregaVariaveisProdutoSelecionado(tblFichaInsumo.Rows(contador_insumo)("codigo_insumo"), "") Then
                        valor_custo = produto.PrecoCompra
                        valor_fator = produto.FatorProduto
                        ' This is a Double division, so a factor of zero yields Infinity or NaN
                        ' instead of an exception, and that value flows into the total.
                        valor_custo = valor_custo / valor_fator
                        valor_total_ficha = valor_total_ficha + (valor_custo * tblFichaInsumo.Rows(contador_insumo)("rendimento_bruto"))
                    End If
                Next

                'efetuar o rendimento de acordo com as receitas
                If valor_total_ficha > 0 And qtd_rendimento_receita > 0 Then valor_total_ficha = valor_total_ficha / qtd_rendimento_receita
                valor_total_ficha = FormataMoedaBrasil4CasasDecimais(valor_total_ficha)
                RealizaConecaoMysqlDataTable("update gw_produto set preco_compra='" & FormataMoedaMysql(valor_total_ficha) & "' where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and codigo='" & _Codigoprodutomaster & "'")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Metodo para fazer a impressao do relatorio da ficha tecnica
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RelatorioFichaTecnica(Optional utilitariosRelatorio As cls_utilitarios = Nothing)
        ' Builds the technical-sheet report. CarregaListaRelatorioFichaTecnica produces one header
        ' row for each master that has live sheet rows in the store. Company name, print date,
        ' loss unit, version and logo are then set and the ribbon preview is shown. The optional
        ' utilitariosRelatorio only drives a progress bar.
        Try
            Dim relatorioFichaTecnica As New relatorio_ficha_tecnica
            Dim relatorioFichaTecnicaInsumo As New relatorio_ficha_tecnica_insumos
            Dim tblLista As New DataTable

            ' The ingredient subreport is bound to its own report instance and made visible before
            ' the main data source is set.
            relatorioFichaTecnica.subReportFichaTecnicaInsumos.ReportSource = relatorioFichaTecnicaInsumo
            relatorioFichaTecnica.subReportFichaTecnicaInsumos.Visible = True

            ' These columns must match, in order and type, those created by
            ' CarregaListaRelatorioFichaTecnica, because that method appends its row to this table
            ' by position.
            Dim tblInformacoes As New DataTable
            tblInformacoes.Columns.Add("codigo_produtomaster", GetType(Double))
            tblInformacoes.Columns.Add("nome_operador", GetType(String))
            tblInformacoes.Columns.Add("descricao_produtomaster", GetType(String))
            tblInformacoes.Columns.Add("grupo_master", GetType(String))
            tblInformacoes.Columns.Add("subgrupo_master", GetType(String))
            tblInformacoes.Columns.Add("und_master", GetType(String))
            tblInformacoes.Columns.Add("preco_compra", GetType(Double))
            tblInformacoes.Columns.Add("rendimento_bruto", GetType(Double))
            tblInformacoes.Columns.Add("valor_perda", GetType(Double))
            tblInformacoes.Columns.Add("rendimento_liquido", GetType(Double))
            tblInformacoes.Columns.Add("TotalCusto", GetType(Double))
            tblInformacoes.Columns.Add("CustoLiquido", GetType(Double))
            tblInformacoes.Columns.Add("TotalPrecoVenda", GetType(Double))
            tblInformacoes.Columns.Add("MargemLucro", GetType(Double))
            tblInformacoes.Columns.Add("opcao_perda", GetType(String))
            tblInformacoes.Columns.Add("rendimento_receita", GetType(Double))

            'buscar as fichas
            tblLista = RealizaConecaoMysqlDataTable("select codigo_produtomaster from gw_estoque_fichatecnica where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' group by codigo_produtomaster")

            ' Progress is reported as (total, current), with current counted from 1.
            For contador = 0 To tblLista.Rows.Count - 1
                If Not IsNothing(utilitariosRelatorio) Then
                    utilitariosRelatorio.BarraProgressoEditaValor(tblLista.Rows.Count, contador + 1, "Gerando relatório aguarde...")
                End If

                ' Rows whose master code is zero or negative are skipped.
                If tblLista.Rows(contador)("codigo_produtomaster") > 0 Then
                    ' The field must be zeroed first, because CarregaListaRelatorioFichaTecnica
                    ' adopts its code argument only when _Codigoprodutomaster is zero or less.
                    ' After the call, the field holds the master just processed.
                    _Codigoprodutomaster = 0.0
                    ' The returned table is the one passed in, with one more row when that master
                    ' and its sheet loaded.
                    tblInformacoes = CarregaListaRelatorioFichaTecnica(tblLista.Rows(contador)("codigo_produtomaster"), tblInformacoes)
                End If
            Next

            Dim printTool As New DevExpress.XtraReports.UI.ReportPrintTool(relatorioFichaTecnica)
            relatorioFichaTecnica.DataSource = tblInformacoes

            'Passar os parametros dos dados usados na ficha tecnica
            relatorioFichaTecnica.Empresa.Value = NomeFantasia
            relatorioFichaTecnica.DataImpressao.Value = Date.Now
            ' _OpcaoPerda and _Undmaster were last set by CarregaListaRelatorioFichaTecnica, so
            ' this label reflects the last master processed. It shows " %" for loss mode 0 and
            ' that master's unit otherwise.
            relatorioFichaTecnica.Perda.Value = IIf(_OpcaoPerda = 0, " %", _Undmaster)

            ' Both settings stop the report from asking for parameter values before the preview.
            printTool.AutoShowParametersPanel = False
            relatorioFichaTecnica.RequestParameters = False
            relatorioFichaTecnica.txtVersao.Text = NomeVersaoGw

            ' The store logo is cached under TempImg, named by store id. It is downloaded from the
            ' database server's web port only when the file is missing, and logo_gestor.png beside
            ' the executable is used if that download fails.
            If Not IO.File.Exists(Application.StartupPath & "\TempImg\" & Idloja & ".jpg") Then
                If BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & Idloja & ".jpg", "\" & Idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                    relatorioFichaTecnica.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
                Else
                    relatorioFichaTecnica.picLogo.ImageUrl = Application.StartupPath & "\logo_gestor.png"
                End If
            Else
                relatorioFichaTecnica.picLogo.ImageUrl = Application.StartupPath & "\TempImg\" & Idloja & ".jpg"
            End If

            relatorioFichaTecnica.ShowRibbonPreviewDialog()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Funçaõ para retornar as informações para listar o resumo 
    ''' das Fichas Tecnicas
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaInformacoesListaFichaTecnica(Optional ultilitariosLista As cls_utilitarios = Nothing) As DataTable
        ' Builds the summary grid, with one row per master that has live sheet rows, giving its
        ' sale price, gross ingredient cost and the difference. It filters by mdllicenca.Idloja
        ' rather than the instance's store field. Any exception is logged and the function returns
        ' Nothing, so callers must handle a missing table.
        Try
            Dim tblFichaTecnica As New DataTable("Produtos Ficha Tecnica")
            Dim tblInsumos As DataTable
            Dim tblInsumosFicha As New DataTable
            Dim tblValorCompraInsumos As New DataTable
            Dim tblValorVenda As DataTable
            Dim total_custo_bruto As Double
            Dim vl_compra As Double

            tblFichaTecnica.Columns.Add("Id", GetType(Double))
            tblFichaTecnica.Columns.Add("Código", GetType(Double))
            tblFichaTecnica.Columns.Add("Descrição", GetType(String))
            tblFichaTecnica.Columns.Add("Data Atualização", GetType(Date))
            tblFichaTecnica.Columns.Add("Operador", GetType(String))
            tblFichaTecnica.Columns.Add("Grupo", GetType(String))
            tblFichaTecnica.Columns.Add("Subgrupo", GetType(String))
            tblFichaTecnica.Columns.Add("Und. Venda", GetType(String))
            tblFichaTecnica.Columns.Add("P. Venda", GetType(Decimal))
            tblFichaTecnica.Columns.Add("P. Custo", GetType(Decimal))
            tblFichaTecnica.Columns.Add("V. Liquido", GetType(Decimal))

            ' GROUP BY collapses each master's rows to one. The id, descriptions, date and
            ' operator shown come from the row MySQL returns for that group.
            tblInsumos = RealizaConecaoMysqlDataTable("SELECT id, codigo_produtomaster, descricao_produtomaster, grupo_master, valor_bruto, subgrupo_master, und_master, sum(valor_bruto) as bruto, sum(valor_custo) as custo, datahora, nome_operador FROM gw_estoque_fichatecnica " &
                                                      " WHERE codigo_produtomaster <> 0 AND excluido = 0 AND idloja = '" & TextoSql(mdllicenca.Idloja) & "' GROUP BY codigo_produtomaster ORDER BY descricao_insumo ASC")

            If tblInsumos.Rows.Count > 0 Then
                For contador_produto = 0 To tblInsumos.Rows.Count - 1
                    If Not IsNothing(ultilitariosLista) Then
                        ultilitariosLista.BarraProgressoEditaValor(tblInsumos.Rows.Count, contador_produto + 1, "Carregando Fichas Aguarde...")
                    End If
                    total_custo_bruto = 0.0
                    tblValorVenda = New DataTable
                    vl_compra = 0
                    ' The master's live product row supplies its sale price. The code is converted
                    ' to text and escaped before it is placed in the query.
                    tblValorVenda = RealizaConecaoMysqlDataTable("SELECT codigo, valor_venda FROM gw_produto WHERE codigo = '" & TextoSql(tblInsumos.Rows(contador_produto)("codigo_produtomaster").ToString()) & "' and excluido = 0 and idloja = '" & TextoSql(mdllicenca.Idloja) & "'")

                    If tblValorVenda.Rows.Count > 0 Then
                        ' vl_compra receives the master's valor_venda rounded to two decimals. It
                        ' becomes both the P. Venda column and the base of V. Liquido.
                        vl_compra = FormataMoedaBrasil2CasasDecimais(tblValorVenda.Rows(0)("valor_venda"))
                    Else
                        vl_compra = "0,00"
                    End If
                    tblValorVenda = Nothing


                    ' Loads the code and gross quantity of each ingredient of this master.
                    tblInsumosFicha = RealizaConecaoMysqlDataTable("SELECT codigo_insumo, qtd, rendimento_bruto FROM gw_estoque_fichatecnica " &
                                                        " WHERE codigo_produtomaster <> 0 AND codigo_produtomaster = '" & TextoSql(tblInsumos.Rows(contador_produto)("codigo_produtomaster").ToString()) & "' AND excluido = 0 AND idloja = '" & TextoSql(mdllicenca.Idloja) & "'")

                    If tblInsumosFicha.Rows.Count > 0 Then
                        For contagem_valor As Integer = 0 To tblInsumosFicha.Rows.Count - 1
                            ' Unit cost here comes straight from gw_produto as preco_compra /
                            ' fator_conversao, not through the cls_produto_venda helper. An
                            ' ingredient with no live product row adds nothing. Example: 12 / 6 =
                            ' 2 per unit, times a gross quantity of 1.5, adds 3.
                            tblValorCompraInsumos = RealizaConecaoMysqlDataTable("SELECT preco_compra, fator_conversao FROM gw_produto WHERE codigo = '" & TextoSql(tblInsumosFicha.Rows(contagem_valor)("codigo_insumo").ToString()) & "' and excluido = 0 and idloja = '" & TextoSql(mdllicenca.Idloja) & "'")
                            If tblValorCompraInsumos.Rows.Count > 0 Then
                                Dim vl_custo As Double
                                vl_custo = tblValorCompraInsumos.Rows(0)("preco_compra") / tblValorCompraInsumos.Rows(0)("fator_conversao")
                                total_custo_bruto = total_custo_bruto + (vl_custo * tblInsumosFicha.Rows(contagem_valor)("rendimento_bruto"))
                            End If
                        Next
                    End If
                    ' Values follow the column order declared above. V. Liquido is sale price
                    ' minus gross cost, e.g. 20 − 7 = 13, and goes negative when cost exceeds
                    ' price.
                    tblFichaTecnica.Rows.Add(tblInsumos.Rows(contador_produto)("id"), tblInsumos.Rows(contador_produto)("codigo_produtomaster"), tblInsumos.Rows(contador_produto)("descricao_produtomaster"),
                                             FormatDateTime(tblInsumos.Rows(contador_produto)("datahora"), DateFormat.GeneralDate), tblInsumos.Rows(contador_produto)("nome_operador"), tblInsumos.Rows(contador_produto)("Grupo_master"),
                                             tblInsumos.Rows(contador_produto)("SubGrupo_master"), tblInsumos.Rows(contador_produto)("und_master"),
                                             vl_compra, FormataMoedaBrasil2CasasDecimais(total_custo_bruto), FormataMoedaBrasil2CasasDecimais(vl_compra - total_custo_bruto))
                Next
            End If
            tblInsumos = Nothing
            Return tblFichaTecnica
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Função para retornas as informações necessarias de todos os insumos da ficha tecnica
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaInformacoesListaInsumos() As DataTable
        ' Lists the ingredients of the current master with gross quantity, loss, net quantity and
        ' gross cost. When an ingredient is itself a master with its own sheet, its unit cost
        ' comes from that sheet; otherwise it is purchase price over conversion factor. Errors are
        ' logged and Nothing is returned.
        Try
            Dim tblFichaInsumoTecnico As New DataTable("Produto Insumos")
            Dim tblInsumo As New DataTable
            Dim valor_insumo As Double
            Dim tblValorInsumosFicha As DataTable
            Dim valor_unitario As Double
            Dim valor_bruto As Double
            Dim valor_liquido As Double

            tblFichaInsumoTecnico.Columns.Add("Id", GetType(Double))
            tblFichaInsumoTecnico.Columns.Add("Código Master", GetType(Double))
            tblFichaInsumoTecnico.Columns.Add("Código", GetType(Double))
            tblFichaInsumoTecnico.Columns.Add("Descrição", GetType(String))
            tblFichaInsumoTecnico.Columns.Add("Grupo", GetType(String))
            tblFichaInsumoTecnico.Columns.Add("Subgrupo", GetType(String))
            tblFichaInsumoTecnico.Columns.Add("Qtd. Bruta", GetType(Double))
            tblFichaInsumoTecnico.Columns.Add("Valor Perda", GetType(Double))
            tblFichaInsumoTecnico.Columns.Add("Qtd. Líquida", GetType(Double))
            tblFichaInsumoTecnico.Columns.Add("Custo Bruto", GetType(Decimal))

            Dim tblInsumos As DataTable
            ' The INNER JOIN drops sheet rows whose ingredient has no live product in the store.
            ' The product side filters by the instance's store id, and the sheet side by
            ' mdllicenca.Idloja.
            tblInsumos = RealizaConecaoMysqlDataTable("SELECT eft.id, eft.codigo_produtomaster, eft.codigo_insumo, eft.descricao_insumo, eft.grupo_insumo, eft.subgrupo_insumo, eft.qtd, eft.valor_custo, p.preco_compra, p.fator_conversao, eft.rendimento_bruto, " &
                                                      "eft.rendimento_liquido, eft.opcao_perda, eft.valor_perda FROM gw_estoque_fichatecnica AS eft INNER JOIN gw_produto AS p ON (p.codigo = eft.codigo_insumo AND p.excluido = 0 AND p.idloja = '" & TextoSql(_idLojaCadastro) & "') WHERE eft.codigo_produtomaster = '" & _Codigoprodutomaster & "' AND eft.excluido=0 AND eft.idloja='" & TextoSql(mdllicenca.Idloja) & "'")
            If tblInsumos.Rows.Count > 0 Then
                'buscar a quantidade bruta e preco de compra
                valor_insumo = 0.0
                For contador = 0 To tblInsumos.Rows.Count - 1
                    ' For an ingredient with its own sheet, this returns that sheet's total cost,
                    ' with the recipe yield in the fator_conversao column. CalculaValorUnitario
                    ' then gives cost per unit produced: a total of 12 over a yield of 4 is 3.
                    ' Nothing means the ingredient has no sheet of its own.
                    tblValorInsumosFicha = CarregaValorCustoInsumoComFicha(tblInsumos.Rows(contador)("codigo_insumo"))
                    If Not IsNothing(tblValorInsumosFicha) Then
                        If Not IsDBNull(tblValorInsumosFicha.Rows(0)("custo")) Then
                            valor_unitario = CalculaValorUnitario(tblValorInsumosFicha.Rows(0)("custo"), tblValorInsumosFicha.Rows(0)("fator_conversao"))
                        Else
                            valor_unitario = CalculaValorUnitario(tblInsumos.Rows(contador)("preco_compra"), tblInsumos.Rows(contador)("fator_conversao"))
                        End If
                    Else
                        valor_unitario = CalculaValorUnitario(tblInsumos.Rows(contador)("preco_compra"), tblInsumos.Rows(contador)("fator_conversao"))
                    End If
                    ' Gross cost is unit cost × gross quantity rounded to four decimals, e.g. 3 ×
                    ' 2 = 6. This is the value shown in Custo Bruto.
                    valor_bruto = CalculaCustoBruto(valor_unitario, tblInsumos.Rows(contador)("rendimento_bruto"))
                    valor_liquido = CalculaCustoLiquido(valor_bruto, tblInsumos.Rows(contador)("rendimento_bruto"), tblInsumos.Rows(contador)("rendimento_liquido"))
                    tblFichaInsumoTecnico.Rows.Add(tblInsumos.Rows(contador)("id"), tblInsumos.Rows(contador)("codigo_produtomaster"),
                                               tblInsumos.Rows(contador)("codigo_insumo"), tblInsumos.Rows(contador)("descricao_insumo"),
                                               tblInsumos.Rows(contador)("grupo_insumo"), tblInsumos.Rows(contador)("subgrupo_insumo"),
                                               tblInsumos.Rows(contador)("rendimento_bruto"), tblInsumos.Rows(contador)("valor_perda"),
                                               tblInsumos.Rows(contador)("rendimento_liquido"), valor_bruto)
                Next
            End If
            tblInsumos = Nothing
            Return tblFichaInsumoTecnico
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' Builds the grid of one master's ingredients, each with its gross cost, plus the master's
    ''' sale price and that price minus the total ingredient cost. The totals are filled only on the
    ''' last sheet row's line; earlier lines carry zero in Preço Venda and Liquido. Example: sale 20
    ''' and ingredient costs 6 and 1 give lines (6, 0, 0) and (1, 20, 13). If the last ingredient
    ''' fails to load, no line carries the totals.
    ''' </summary>
    Public Function CarregaInformacoesListaInsumoProdutoFichaTecnica() As DataTable
        Try
            Dim preco, preco_compra, total_custo_bruto, preco_master, total_custo_liquido, valor_tota_msater As Double
            Dim custo_bruto_Unitario As Double
            Dim fator As Double

            Dim tblprodutoFichaTecnica As New DataTable
            Dim tblprodutoInsumo As New DataTable
            Dim tblTela As New DataTable
            Dim rendimento_insumo As Double
            preco = 0.0
            preco_compra = 0.0
            total_custo_bruto = 0.0
            preco_master = 0.0
            total_custo_liquido = 0.0
            rendimento_insumo = 0.0
            valor_tota_msater = 0.0
            custo_bruto_Unitario = 0.0
            fator = 0.0
            tblTela.Columns.Add("Id", GetType(Double))
            tblTela.Columns.Add("Código", GetType(Double))
            tblTela.Columns.Add("Descrição", GetType(String))
            tblTela.Columns.Add("Grupo", GetType(String))
            tblTela.Columns.Add("Subgrupo", GetType(String))
            tblTela.Columns.Add("Und. Venda", GetType(String))
            tblTela.Columns.Add("Qtd. Bruta", GetType(Double))
            tblTela.Columns.Add("Valor Perda", GetType(Double))
            tblTela.Columns.Add("Qtd. Líquida", GetType(Double))
            tblTela.Columns.Add("Custo Bruto", GetType(Decimal))
            tblTela.Columns.Add("Preço Venda", GetType(Decimal))
            tblTela.Columns.Add("Liquido", GetType(Decimal))


            If IsNothing(produto) Then produto = New cls_produto_venda

            'ir buscar as informações dentro da ficha técnica
            tblprodutoFichaTecnica = RealizaConecaoMysqlDataTable("select * from gw_estoque_fichatecnica where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and codigo_produtomaster='" & _Codigoprodutomaster & "'")
            If (tblprodutoFichaTecnica.Rows.Count > 0) Then
                produto.IdLojaCadastro = _idLojaCadastro
                ' The master must load through the helper for any line to be produced; otherwise
                ' the empty grid is returned.
                If produto.CarregaVariaveisProdutoSelecionado(_Codigoprodutomaster, "") Then
                    preco = produto.PrecoVenda
                    For contador_interno = 0 To tblprodutoFichaTecnica.Rows.Count - 1
                        produto.IdLojaCadastro = _idLojaCadastro
                        If produto.CarregaVariaveisProdutoSelecionado(tblprodutoFichaTecnica.Rows(contador_interno)("codigo_insumo"), "") Then
                            rendimento_insumo = tblprodutoFichaTecnica.Rows(contador_interno)("rendimento_bruto")
                            ' Unit cost is PrecoCompra / FatorProduto, then multiplied by the
                            ' gross quantity, e.g. 10 / 5 × 3 = 6.
                            preco_compra = produto.PrecoCompra / produto.FatorProduto
                            preco_compra = preco_compra * rendimento_insumo
                            total_custo_bruto = total_custo_bruto + preco_compra
                            preco_master = preco - preco_compra

                            ' The total is complete only after the last row's ingredient has added
                            ' its cost, so the totals are taken here.
                            If contador_interno = tblprodutoFichaTecnica.Rows.Count - 1 Then
                                valor_tota_msater = preco
                                total_custo_liquido = valor_tota_msater - total_custo_bruto
                            End If

                            ' Values follow the column order of tblTela. Und. Venda takes
                            ' und_vendainsumo from the sheet row.
                            tblTela.Rows.Add(tblprodutoFichaTecnica.Rows(contador_interno)("id"), tblprodutoFichaTecnica.Rows(contador_interno)("codigo_insumo"), tblprodutoFichaTecnica.Rows(contador_interno)("descricao_insumo"),
                                            tblprodutoFichaTecnica.Rows(contador_interno)("grupo_insumo"), tblprodutoFichaTecnica.Rows(contador_interno)("subgrupo_insumo"), IIf(tblprodutoFichaTecnica.Rows(contador_interno)("und_vendainsumo") = "", tblprodutoFichaTecnica.Rows(contador_interno)("und_vendainsumo"), tblprodutoFichaTecnica.Rows(contador_interno)("und_vendainsumo")),
                                            tblprodutoFichaTecnica.Rows(contador_interno)("rendimento_bruto"), tblprodutoFichaTecnica.Rows(contador_interno)("valor_perda"),
                                            tblprodutoFichaTecnica.Rows(contador_interno)("rendimento_liquido"), preco_compra, valor_tota_msater, total_custo_liquido)
                        End If
                    Next
                End If
            End If
            Return tblTela
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Método para verificar se o produto  codigo passado realmente é apara ser usado em ficha tecnica
    ''' </summary>
    ''' <param name="vCodigoProdutoFicha"></param>
    ''' <remarks></remarks>
    Public Function VerificaProdutoFichaTecnicaExiste(vCodigoProdutoFicha As Double) As Boolean
        ' Returns True when a live product with the code exists in the store, whatever its
        ' producao flag. A query error is logged and reported as False.
        Try
            Dim tblProduto As New DataTable

            tblProduto = RealizaConecaoMysqlDataTable("SELECT codigo, Descricao FROM gw_produto WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND codigo = '" & vCodigoProdutoFicha & "'")
            If tblProduto.Rows.Count > 0 Then
                VerificaProdutoFichaTecnicaExiste = True
            Else
                VerificaProdutoFichaTecnicaExiste = False
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description)
            VerificaProdutoFichaTecnicaExiste = False
        End Try
    End Function

    ''verificar se o produto tem ficha tecnica
    Public Function VerificaFichaTecnicaExiste(vCodigoProdutoFicha As Double) As Boolean
        ' Returns False only when the product exists, has producao = 1 and has no live sheet rows.
        ' Every other case returns True, including a product with another producao value and a
        ' product that is missing altogether. Errors are rethrown as ArgumentException.
        Try
            Dim dt_ficha_produto As New DataTable
            Dim dtVerifica As New DataTable
            'verificar se o produto passado, existe na base e se ele é para ficha tecnica (Indústria ou Compra já Formata ou Produto Final)
            dt_ficha_produto = RealizaConecaoMysqlDataTable("SELECT codigo, Descricao, producao FROM gw_produto WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND codigo = '" & vCodigoProdutoFicha & "'")
            If dt_ficha_produto.Rows.Count > 0 Then
                If dt_ficha_produto.Rows(0)("producao") = 1 Then
                    dtVerifica = RealizaConecaoMysqlDataTable("SELECT eft.codigo_produtomaster, eft.descricao_produtomaster FROM gw_estoque_fichatecnica As eft WHERE eft.excluido = 0 AND eft.idloja = '" & TextoSql(_idLojaCadastro) & "' AND eft.codigo_produtomaster = '" & vCodigoProdutoFicha & "'")
                    If dtVerifica.Rows.Count > 0 Then
                        Return True
                    Else
                        Return False
                    End If
                End If
                Return True
            Else
                Return True
            End If
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Metodo para gravar as informações de cura inserção de um registr 
    ''' da ficha técnica
    ''' </summary>
    ''' <remarks></remarks>
    Public Function Gravar() As String
        ' Saves the fields as one sheet row and returns its id as text. When both codes are
        ' nonzero, it reuses the newest live row for the master/ingredient pair, or inserts a
        ' skeleton row and reads back its id. One UPDATE then writes every field to that id, and a
        ' second copies the recipe yield to all live rows of the master. If either code is zero,
        ' no row is looked up or inserted and the returned id is empty.
        Try
            Dim tblFichaTecnicaId As New DataTable
            Dim tblFichaTecnicaInsumo As New DataTable
            Dim codigo_ficha As String = ""

            'verificar se existe alguma ficha tecnica cadastrada
            'pra isso primeiro vamos pesquisar o ultimo id do codigo do insumo baseado no codigo do produto master  
            'se o codigo for = 0 não existe itens de insumo para ser precorrido
            If _Codigoprodutomaster <> 0 And _Codigoinsumo <> 0 Then
                ' ORDER BY id DESC LIMIT 0,1 picks the newest live row when a pair has duplicates.
                tblFichaTecnicaInsumo = RealizaConecaoMysqlDataTable("SELECT id, codigo_produtomaster, codigo_insumo FROM gw_estoque_fichatecnica WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND codigo_produtomaster = '" & _Codigoprodutomaster & "' AND codigo_insumo = '" & _Codigoinsumo & "' ORDER BY id desc limit 0,1")
                If tblFichaTecnicaInsumo.Rows.Count = 0 Then
                    'se estiver e aqui é pq não existe cadastro com o insumo e produto master então vamos adicionar um iten com informações basicas
                    'para depois ser feita as inserçoes de quantidades e valores corretos
                    RealizaConecaoMysqlDataTable("INSERT INTO gw_estoque_fichatecnica (idLoja, datahora, nome_operador, codigo_operador, codigo_produtomaster, codigo_insumo) VALUES ('" & TextoSql(_idLojaCadastro) & "', '" & ObterDataHoraPadraoMysql() & "', '" & TextoSql(NomeUsuarioAbertura) & "', '" & TextoSql(CodigoUsuarioAbertura) & "', '" & _Codigoprodutomaster & "', '" & _Codigoinsumo & "')")
                    'nesse caso agora podemos fazer a chamada da listagem dos itens a procura do id e do id do insumo
                    tblFichaTecnicaId = RealizaConecaoMysqlDataTable("SELECT id FROM gw_estoque_fichatecnica WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "' AND codigo_produtomaster = '" & _Codigoprodutomaster & "' AND codigo_insumo = '" & _Codigoinsumo & "' ORDER BY id desc limit 0,1")
                    If tblFichaTecnicaId.Rows.Count > 0 Then
                        codigo_ficha = tblFichaTecnicaId.Rows(0)("id")
                    Else
                        ' If the inserted row cannot be read back, the user sees a message box and
                        ' an empty id is returned without running the update.
                        MsgBox("Não foi possível encontrar o id da ficha técnica na função de gravação do Setor!", MsgBoxStyle.Critical, "Gw")
                        Return ""
                    End If
                Else
                    codigo_ficha = tblFichaTecnicaInsumo.Rows(0)("id")
                End If

            End If

            'gravar as informações
            RealizaConecaoMysqlDataTable("update gw_estoque_fichatecnica SET codigo_operador='" & TextoSql(CodigoUsuarioAbertura) & "',nome_operador='" & TextoSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_produtomaster='" & _Codigoprodutomaster & "',descricao_produtomaster='" & TextoSql(_Descricaoprodutomaster) & "',grupo_master='" & TextoSql(_Grupomaster) & "',und_master='" & TextoSql(_Undmaster) & "',subgrupo_master='" &
                                         TextoSql(_Subgrupomaster) & "',codigo_insumo='" & _Codigoinsumo & "',grupo_insumo='" &
                                         TextoSql(_Grupoinsumo) & "',descricao_insumo='" & TextoSql(_Descricaoinsumo) & "',subgrupo_insumo='" &
                                         TextoSql(_Subgrupoinsumo) & "',preco_compra='" & FormataMoedaMysql(_Precocompra) & "',und_insumo='" & TextoSql(_UndinsumoCompra) & "',qtd='" & FormataMoedaMysql4CasasDecimais(_Qtd) & "',valor_custo='" &
                                         FormataMoedaMysql(_Valorcusto) & "',valor_bruto='" & FormataMoedaMysql(_Valorbruto) & "',fator='" & FormataMoedaMysql4CasasDecimais(_Fator) & "',und_vendainsumo='" & TextoSql(_Undvendainsumo) & "', rendimento_bruto = '" & FormataMoedaMysql4CasasDecimais(_RendimentoBruto) & "', opcao_perda = '" &
                                         FormataMoedaMysql(_OpcaoPerda) & "', valor_perda = '" & FormataMoedaMysql4CasasDecimais(_ValorPerda) & "', rendimento_liquido = '" & FormataMoedaMysql4CasasDecimais(_RendimentoLiquido) & "', rendimento_receita = '" & FormataMoedaMysql4CasasDecimais(_rendimentoReceita) & "' WHERE idloja='" & TextoSql(_idLojaCadastro) & "' AND excluido = 0 AND id ='" & TextoSql(codigo_ficha) & "'")

            ' Keeps the recipe yield identical on every live row of the master.
            ' AlteraValorCompraProdutoPrincipal and CarregaValorCustoInsumoComFicha rely on this,
            ' because they read the yield from the first row.
            RealizaConecaoMysqlDataTable("update gw_estoque_fichatecnica SET rendimento_receita='" & FormataMoedaMysql4CasasDecimais(_rendimentoReceita) & "' where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and codigo_produtomaster='" & _Codigoprodutomaster & "'")
            tblFichaTecnicaId = Nothing
            tblFichaTecnicaInsumo = Nothing
            Return codigo_ficha
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Metodo para preparar um texto para ser gravado dentro de um comando sql
    ''' </summary>
    ''' <param name="vTexto">Texto informado</param>
    ''' <returns>Texto com os caracteres especiais tratados</returns>
    ''' <remarks></remarks>
    Private Function TextoSql(ByVal vTexto As String) As String
        ' Nothing becomes an empty string. Other text goes through MySqlHelper.EscapeString, so
        ' quotes and backslashes are escaped before the value is placed inside a quoted SQL
        ' literal.
        If IsNothing(vTexto) Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(vTexto)
    End Function
    ''' <summary>
    ''' Metodo para calcular o rendimento liquido
    ''' </summary>
    ''' <param name="vCodigoProdutoMaster">Codigo relacionado ao item </param>
    ''' <param name="vRendimentoBruto">Rendimento Bruto</param>
    ''' <param name="vValorPerca">Valor da Perça</param>
    ''' <param name="vOpcaoPerca">Valor da opção selecionada 0 = (%) 1 = (und)  </param>
    ''' <returns>Valor liquido</returns>
    ''' <remarks></remarks>
    Public Function CalculaRendimentoLiquido(ByVal vCodigoProdutoMaster As Double, ByVal vRendimentoBruto As Double, ByVal vValorPerca As Double, ByVal vOpcaoPerca As Integer)
        ' Computes net yield from gross quantity and loss. Mode 0 subtracts a percentage and mode
        ' 1 subtracts a quantity; any other mode throws. Results below zero become 0, then the
        ' value is rounded to four decimals. Examples: gross 2 with loss 10 in mode 0 gives 2 −
        ' 0.2 = 1.8; loss 0.5 in mode 1 gives 1.5; loss 3 in mode 1 gives −1, returned as 0. With
        ' no declared return type, the function returns Object.
        Try
            Dim valor_liquido As Double
            Select Case vOpcaoPerca
                Case "0"
                    valor_liquido = vRendimentoBruto - ((vRendimentoBruto * vValorPerca) / 100)
                Case "1"
                    valor_liquido = vRendimentoBruto - vValorPerca
                Case Else
                    Throw New ArgumentException("Opção para cálculo do rendimento não encontrada!")
            End Select
            Return FormataMoedaBrasil4CasasDecimais(IIf(valor_liquido < 0, 0, valor_liquido))
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Metodo para carregar a lista com todos os insumos relacionados ao master
    ''' </summary>
    ''' <param name="vCodigoProdutoMaster"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaListaRelatorioFichaTecnica(ByVal vCodigoProdutoMaster As Double, Optional ByVal tableFichaTecnica As DataTable = Nothing) As DataTable
        ' Builds one report header row for a master. It holds the master's sale price and unit
        ' from the product, the sum of gross ingredient costs, the sum of net-quantity costs and
        ' the margin. The code argument is used only when _Codigoprodutomaster is zero or less;
        ' otherwise the field wins, and it stays set afterwards. Passing tableFichaTecnica appends
        ' to that table instead of a new one, so several masters collect in one table.
        Try
            Dim tblEstoqueFichaTecnica, tblEstoqueFichaTecnicaInsumos, tblProdutos As New DataTable
            Dim tblListaFicha As New DataTable
            Dim custo_total_bruto, custo_total_liquido, preco_master, preco_venda, vlr_total_ficha, Margem_lucro As Double
            Dim unidade_master As String
            Dim tblProdutoInsumos As DataTable
            Dim valor_bruto_unitario, Custo_Liquido As Double
            tblListaFicha.Columns.Add("codigo_produtomaster", GetType(Double))
            tblListaFicha.Columns.Add("nome_operador", GetType(String))
            tblListaFicha.Columns.Add("descricao_produtomaster", GetType(String))
            tblListaFicha.Columns.Add("grupo_master", GetType(String))
            tblListaFicha.Columns.Add("subgrupo_master", GetType(String))
            tblListaFicha.Columns.Add("und_master", GetType(String))
            tblListaFicha.Columns.Add("preco_compra", GetType(Double))
            tblListaFicha.Columns.Add("rendimento_bruto", GetType(Double))
            tblListaFicha.Columns.Add("valor_perda", GetType(Double))
            tblListaFicha.Columns.Add("rendimento_liquido", GetType(Double))
            tblListaFicha.Columns.Add("TotalCusto", GetType(Double))
            tblListaFicha.Columns.Add("CustoLiquido", GetType(Double))
            tblListaFicha.Columns.Add("TotalPrecoVenda", GetType(Double))
            tblListaFicha.Columns.Add("MargemLucro", GetType(Double))
            tblListaFicha.Columns.Add("opcao_perda", GetType(String))
            tblListaFicha.Columns.Add("rendimento_receita", GetType(Double))

            tblProdutoInsumos = New DataTable
            valor_bruto_unitario = 0.0
            custo_total_bruto = 0.0
            vlr_total_ficha = 0.0
            preco_master = 0.0
            preco_venda = 0.0
            unidade_master = ""
            'carregar as informações apartir da classe usando o produto master que foi passado
            If _Codigoprodutomaster <= 0 Then _Codigoprodutomaster = vCodigoProdutoMaster
            If IsNothing(produto) Then produto = New cls_produto_venda

            If Not IsNothing(tableFichaTecnica) Then
                tblListaFicha = tableFichaTecnica
            End If
            ' The header values later come from the first row this query returns.
            tblProdutoInsumos = RealizaConecaoMysqlDataTable("select codigo_produtomaster,codigo_insumo,rendimento_bruto,nome_operador,grupo_master,subgrupo_master,preco_compra,rendimento_bruto,valor_perda,rendimento_liquido,opcao_perda,rendimento_receita,opcao_perda,und_master,descricao_produtomaster from gw_estoque_fichatecnica where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and codigo_produtomaster='" & _Codigoprodutomaster & "'")
            If tblProdutoInsumos.Rows.Count > 0 Then
                produto.IdLojaCadastro = _idLojaCadastro
                If produto.CarregaVariaveisProdutoSelecionado(_Codigoprodutomaster, "") Then
                    preco_venda = produto.PrecoVenda
                    unidade_master = produto.UnidadeVenda
                    For contador_interno = 0 To tblProdutoInsumos.Rows.Count - 1
                        produto.IdLojaCadastro = _idLojaCadastro
                        If produto.CarregaVariaveisProdutoSelecionado(tblProdutoInsumos.Rows(contador_interno)("codigo_insumo"), "") Then
                            ' valor_bruto_unitario holds the row's gross quantity.
                            ' custo_total_bruto becomes this ingredient's gross cost, PrecoCompra
                            ' / FatorProduto × quantity.
                            valor_bruto_unitario = tblProdutoInsumos.Rows(contador_interno)("rendimento_bruto")
                            custo_total_bruto = produto.PrecoCompra / produto.FatorProduto
                            custo_total_bruto = custo_total_bruto * valor_bruto_unitario
                            vlr_total_ficha = vlr_total_ficha + custo_total_bruto
                            preco_master = preco_venda - custo_total_bruto
                            ' Adds the cost of the net quantity. CalculaCustoLiquido returns gross
                            ' cost / gross quantity × net quantity, e.g. 6 / 3 × 2.4 = 4.8.
                            Custo_Liquido = Custo_Liquido + CalculaCustoLiquido(custo_total_bruto, valor_bruto_unitario, tblProdutoInsumos.Rows(contador_interno)("rendimento_liquido"))
                            If contador_interno = tblProdutoInsumos.Rows.Count - 1 Then
                                ' The running total is kept after the last ingredient, and is
                                ' set again after the loop in case that ingredient fails to load.
                                custo_total_liquido = vlr_total_ficha
                            End If
                        End If

                    Next
                    custo_total_liquido = vlr_total_ficha
                    ' Margin is a fraction of the sale price: (sale − total gross cost) / sale,
                    ' with the difference rounded to two decimals first. Sale 20 and cost 7 give
                    ' 13 / 20 = 0.65. A sale price of zero or less gives a margin of 0 without
                    ' dividing.
                    If preco_venda > 0 Then
                        preco_master = preco_venda - custo_total_liquido
                        Margem_lucro = (FormataMoedaBrasil2CasasDecimais(preco_master) / preco_venda)
                    Else
                        Margem_lucro = 0.0
                    End If

                    ' Values follow the column order created above. TotalCusto gets the gross
                    ' total and CustoLiquido the net-quantity total; operator, groups, purchase
                    ' price, yields and loss come from the first sheet row.
                    tblListaFicha.Rows.Add(tblProdutoInsumos.Rows(0)("codigo_produtomaster"), tblProdutoInsumos.Rows(0)("nome_operador"), tblProdutoInsumos.Rows(0)("descricao_produtomaster"), tblProdutoInsumos.Rows(0)("grupo_master"), tblProdutoInsumos.Rows(0)("subgrupo_master"), unidade_master, tblProdutoInsumos.Rows(0)("preco_compra"), tblProdutoInsumos.Rows(0)("rendimento_bruto"), tblProdutoInsumos.Rows(0)("valor_perda"), tblProdutoInsumos.Rows(0)("rendimento_liquido"),
                                           custo_total_liquido, Custo_Liquido, preco_venda, Margem_lucro, tblProdutoInsumos.Rows(0)("opcao_perda"), tblProdutoInsumos.Rows(0)("rendimento_receita"))

                    ' Leaves these fields holding this master's loss mode and unit, which
                    ' RelatorioFichaTecnica reads for its Perda parameter.
                    _OpcaoPerda = tblProdutoInsumos.Rows(0)("opcao_perda")
                    _Undmaster = tblProdutoInsumos.Rows(0)("und_master")
                End If
            End If
            Return tblListaFicha
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Metodo para carregar os dados da ficha tecnica relacionado as insumos
    ''' </summary>
    ''' <param name="vCodigoProdutoMaster"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaListaRelatorioFichaTecnicaInsumos(ByVal vCodigoProdutoMaster As Double) As DataTable
        ' Builds the report's ingredient rows for one master. Purchase price, factor and units
        ' come from the product helper; each row also carries gross quantity, loss as quantity,
        ' fraction and value, net quantity and gross cost. Nothing is produced unless the master
        ' itself loads through the helper, and ingredients that fail to load are left out.
        Try
            Dim tblListaFichaInsumo, tblInformacoesInsumos As New DataTable
            Dim tblProduto, tblPerda As DataTable
            Dim valor_fator, Perda_Perc, PerdaQtd, custo_total_bruto, preco_master, Margem_lucro, vl_perda, custo_liquido_unitario As Double
            Dim custo_bruto_Unitario As Double
            Dim fator As Double
            tblListaFichaInsumo.Columns.Add("codigo_insumo", GetType(Double))
            tblListaFichaInsumo.Columns.Add("descricao_insumo", GetType(String))
            tblListaFichaInsumo.Columns.Add("preco_compra", GetType(Double))
            tblListaFichaInsumo.Columns.Add("und_insumo", GetType(String))
            tblListaFichaInsumo.Columns.Add("Fator", GetType(Double))
            tblListaFichaInsumo.Columns.Add("und_vendainsumo", GetType(String))
            tblListaFichaInsumo.Columns.Add("qtd", GetType(Double))
            tblListaFichaInsumo.Columns.Add("Perda_Qtd", GetType(Double))
            tblListaFichaInsumo.Columns.Add("Perda_Perc", GetType(Double))
            tblListaFichaInsumo.Columns.Add("valor_perda", GetType(Double))
            tblListaFichaInsumo.Columns.Add("rendimento_liquido", GetType(Double))
            tblListaFichaInsumo.Columns.Add("valor_custo", GetType(Double))
            tblListaFichaInsumo.Columns.Add("ValorCustoLiquido", GetType(Double))


            fator = 0

            valor_fator = 0.0
            preco_master = 0.0
            custo_total_bruto = 0.0
            Perda_Perc = 0.0
            PerdaQtd = 0.0
            vl_perda = 0.0
            Margem_lucro = 0.0
            custo_liquido_unitario = 0.0

            tblProduto = RealizaConecaoMysqlDataTable("select * from gw_estoque_fichatecnica where excluido=0 and idloja='" & TextoSql(_idLojaCadastro) & "' and codigo_produtomaster='" & vCodigoProdutoMaster & "'")
            If tblProduto.Rows.Count > 0 Then

                If IsNothing(produto) Then produto = New cls_produto_venda
                produto.IdLojaCadastro = _idLojaCadastro
                If produto.CarregaVariaveisProdutoSelecionado(vCodigoProdutoMaster, "") Then
                    preco_master = produto.PrecoVenda
                    For contador_interno = 0 To tblProduto.Rows.Count - 1
                        produto.IdLojaCadastro = _idLojaCadastro
                        If produto.CarregaVariaveisProdutoSelecionado(tblProduto.Rows(contador_interno)("codigo_insumo"), "") Then
                            ' Here fator holds the row's gross quantity, not the product's
                            ' conversion factor. valor_fator becomes the unit cost and then the
                            ' ingredient's gross cost.
                            fator = tblProduto.Rows(contador_interno)("rendimento_bruto")
                            valor_fator = produto.PrecoCompra / produto.FatorProduto
                            custo_bruto_Unitario = valor_fator
                            valor_fator = valor_fator * fator
                            custo_total_bruto = custo_total_bruto + valor_fator
                            Margem_lucro = preco_master - valor_fator
                            ' In mode 0, valor_perda is a percent: the fraction is valor / 100 and
                            ' the lost quantity is gross × valor / 100 (gross 2 at 10 % gives 0.1
                            ' and 0.2). Otherwise valor_perda is the lost quantity and the
                            ' fraction is valor / gross (gross 2 with loss 0.5 gives 0.25 and
                            ' 0.5).
                            If tblProduto.Rows(contador_interno)("opcao_perda") = 0 Then
                                Perda_Perc = tblProduto.Rows(contador_interno)("valor_perda") / 100
                                PerdaQtd = (((tblProduto.Rows(contador_interno)("rendimento_bruto") * tblProduto.Rows(contador_interno)("valor_perda")) / 100))
                            Else
                                Perda_Perc = tblProduto.Rows(contador_interno)("valor_perda") / tblProduto.Rows(contador_interno)("rendimento_bruto")
                                PerdaQtd = tblProduto.Rows(contador_interno)("valor_perda")
                            End If

                            ' Loss value is lost quantity × unit cost, e.g. 0.2 × 2 = 0.4.
                            vl_perda = PerdaQtd * custo_bruto_Unitario

                            ' Values follow the column order declared above; price, factor and
                            ' sale unit come from the helper's current load of this ingredient.
                            tblListaFichaInsumo.Rows.Add(tblProduto.Rows(contador_interno)("codigo_insumo"), tblProduto.Rows(contador_interno)("descricao_insumo"),
                                                        produto.PrecoCompra, tblProduto.Rows(contador_interno)("und_insumo"), produto.FatorProduto, produto.UnidadeVenda,
                                                         tblProduto.Rows(contador_interno)("rendimento_bruto"), PerdaQtd, Perda_Perc, vl_perda, tblProduto.Rows(contador_interno)("rendimento_liquido"),
                                                         valor_fator, custo_liquido_unitario)
                        End If
                    Next
                End If
            End If
            Return tblListaFichaInsumo
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Metodo para pesquisar os rendimentos de insumos relacionados a um produto master
    ''' </summary>
    ''' <param name="vCodigoProdutoMaster">Código de relação ao produto master</param>
    ''' <returns>Informações relaciones aos dados</returns>
    ''' <remarks></remarks>
    Public Function PesquisaRendimentosInsumos(ByVal vCodigoProdutoMaster As Double, ByVal vCodigoProdutoInsumo As Double) As DataTable
        ' Returns a table with the gross yield, loss mode, loss value and net yield of the first
        ' live row for the master/ingredient pair, or an empty table when there is none. An
        ' exception is swallowed, and the function then returns Nothing.
        Try
            Dim tblRendimentos, tblRetorno As New DataTable
            tblRetorno.Columns.Add("rendimento_bruto", GetType(Double))
            tblRetorno.Columns.Add("opcao_perda", GetType(Double))
            tblRetorno.Columns.Add("valor_perda", GetType(Double))
            tblRetorno.Columns.Add("rendimento_liquido", GetType(Double))
            tblRendimentos = RealizaConecaoMysqlDataTable("SELECT rendimento_bruto, opcao_perda, valor_perda, rendimento_liquido" &
                                                          " FROM gw_estoque_fichatecnica WHERE excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "'" &
                                                          " AND codigo_produtomaster = '" & vCodigoProdutoMaster & "' AND codigo_insumo = '" & vCodigoProdutoInsumo & "'")
            If tblRendimentos.Rows.Count > 0 Then
                tblRetorno.Rows.Add(tblRendimentos.Rows(0)("rendimento_bruto"), tblRendimentos.Rows(0)("opcao_perda"), tblRendimentos.Rows(0)("valor_perda"), tblRendimentos.Rows(0)("rendimento_liquido"))
            End If
            Return tblRetorno
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Metodo calcula o valor de custo unitário, ja formatado para BR com 2 casas decimais
    ''' </summary>
    ''' <param name="vPrecoCompra">Preço unitário de compra do produto</param>
    ''' <param name="vFatorConversao">Fator de transformação de unidade de compra para venda</param>
    ''' <returns>Custo unitário</returns>
    ''' <remarks></remarks>
    Public Function CalculaValorUnitario(vPrecoCompra As Double, vFatorConversao As Double) As Double
        ' Unit cost is purchase price / conversion factor rounded to two decimals: 10 / 4 = 2.5. A
        ' factor of zero gives a non-finite Double before rounding.
        Try
            Dim vValorUnitario As Double
            vValorUnitario = vPrecoCompra / vFatorConversao
            Return FormataMoedaBrasil2CasasDecimais(vValorUnitario)
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Metodo calcula o valor de custo bruto, ja formatado para BR com 4 casas decimais
    ''' </summary>
    ''' <param name="vValorUnitario">Valor unitário de compra</param>
    ''' <param name="vQtdBruta">Quantidade bruta (rendimento bruto)</param>
    ''' <returns>Custo bruto</returns>
    ''' <remarks></remarks>
    Public Function CalculaCustoBruto(vValorUnitario As Double, vQtdBruta As Double) As Double
        ' Gross cost is unit cost × gross quantity rounded to four decimals: 2.5 × 1.2 = 3.
        Try
            Dim vValorBruto As Double
            vValorBruto = vValorUnitario * vQtdBruta
            Return FormataMoedaBrasil4CasasDecimais(vValorBruto)
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Metodo calcula o valor do custo liquido de uma ficha tecnica de um item unitário de insumo
    ''' </summary>
    ''' <param name="vCustoBruto"></param>
    ''' <param name="vRendimentoBruto"></param>
    ''' <param name="vRendimentoLiquido"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CalculaCustoLiquido(vCustoBruto As Double, vRendimentoBruto As Double, vRendimentoLiquido As Double) As Double
        ' Algebraically returns the cost of the net quantity, vCustoBruto / vRendimentoBruto ×
        ' vRendimentoLiquido. Gross cost 6 for 3 units with net 2.4 gives 2 × 2.4 = 4.8. A gross
        ' quantity of zero or less returns 0 instead of dividing, and any exception is replaced by
        ' a generic message.
        Try
            Dim vCustoLiquido, vValorPerda, vValorUnit As Double
            If vRendimentoBruto > 0 Then
                ' vValorPerda ends up as the net-quantity cost and vCustoLiquido as the cost of
                ' what is lost. Subtracting the latter from the gross cost gives back the former.
                vValorUnit = vCustoBruto / vRendimentoBruto
                vValorPerda = vValorUnit * vRendimentoLiquido
                vCustoLiquido = vCustoBruto - vValorPerda
                Return vCustoBruto - vCustoLiquido
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New ArgumentException("Exception Occured")
        End Try
    End Function
    ''' <summary>
    ''' Metodo que retorna dois valores, custo unitario e fator de conversão, 
    ''' </summary>
    ''' <param name="vCodigoProduto"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CarregaValorCustoInsumoComFicha(ByVal vCodigoProduto As Double) As DataTable
        ' Treats the code as a master and returns its sheet's total gross cost and recipe yield,
        ' for use as an ingredient's cost. The result is one row with custo, rounded to two
        ' decimals, and the yield in the fator_conversao column, or Nothing when the code has no
        ' live sheet rows. CarregaInformacoesListaInsumos divides custo by that column to get cost
        ' per unit produced.
        Try
            Dim tblCodigoProduto, tblValorCusto As New DataTable
            Dim dtValores As New DataTable
            Dim custo_total As Double
            Dim valor_custo_unitario_bruto As Double
            Dim rendimento_receita As Double
            dtValores.Columns.Add("custo", GetType(Double))
            dtValores.Columns.Add("fator_conversao", GetType(Double))

            If IsNothing(produto) Then produto = New cls_produto_venda

            tblCodigoProduto = RealizaConecaoMysqlDataTable("SELECT codigo_produtomaster, codigo_insumo, rendimento_receita,rendimento_bruto FROM gw_estoque_fichatecnica WHERE codigo_produtomaster = '" & vCodigoProduto & "' AND excluido = 0 AND idloja = '" & TextoSql(_idLojaCadastro) & "'")
            If tblCodigoProduto.Rows.Count > 0 Then
                custo_total = 0
                For contador As Integer = 0 To tblCodigoProduto.Rows.Count - 1


                    tblValorCusto = RealizaConecaoMysqlDataTable("SELECT p.preco_compra, p.fator_conversao, eft.rendimento_bruto FROM gw_produto AS p INNER JOIN gw_estoque_fichatecnica AS eft ON (p.codigo = eft.codigo_insumo AND eft.excluido = 0 AND eft.idloja = '" & TextoSql(_idLojaCadastro) & "') WHERE p.codigo = '" & TextoSql(tblCodigoProduto.Rows(contador)("codigo_insumo").ToString()) & "' AND p.excluido = 0 AND p.idloja = '" & TextoSql(_idLojaCadastro) & "'")
                    produto.IdLojaCadastro = _idLojaCadastro
                    produto.CodigoProduto = tblCodigoProduto.Rows(contador)("codigo_insumo")
                    ' Each sheet row's ingredient is loaded through the helper. Its unit cost (two
                    ' decimals) times the row's gross quantity (four decimals) is added to the
                    ' total, and ingredients that fail to load add nothing.
                    If produto.CarregaVariaveisProdutoSelecionado(tblCodigoProduto.Rows(contador)("codigo_insumo"), "") Then
                        valor_custo_unitario_bruto = CalculaValorUnitario(produto.PrecoCompra, produto.FatorProduto)
                        custo_total = custo_total + CalculaCustoBruto(valor_custo_unitario_bruto, tblCodigoProduto.Rows(contador)("rendimento_bruto"))
                        ' The recipe yield comes from the first row in both branches, whether or
                        ' not the ingredient loaded.
                        rendimento_receita = tblCodigoProduto.Rows(0)("rendimento_receita")
                    Else
                        rendimento_receita = tblCodigoProduto.Rows(0)("rendimento_receita")
                    End If

                Next


            Else
                custo_total = 0
                rendimento_receita = 0
            End If

            ' Nothing, rather than an empty table, signals that the code has no sheet.
            ' CarregaInformacoesListaInsumos then falls back to the ingredient's purchase price.
            If tblCodigoProduto.Rows.Count = 0 Then

                Return Nothing
            Else
                ' A yield of zero or less is returned as 1, so the caller's division yields the
                ' whole sheet cost; a total of 12 with yield 0 gives 12 per unit.
                If rendimento_receita <= 0 Then rendimento_receita = 1

                dtValores.Rows.Add(FormataMoedaBrasil2CasasDecimais(custo_total), rendimento_receita)
            End If


            tblCodigoProduto = Nothing

            Return dtValores
        Catch ex As Exception
            Throw New ArgumentException(ex.Message)
        End Try
    End Function
#End Region
End Class
