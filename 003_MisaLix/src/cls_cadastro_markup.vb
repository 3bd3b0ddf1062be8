' Manages markup profiles per store in the MySQL table gw_produto_markup and uses them to price
' products. A profile is a set of tax, card-fee, commission and profit percentages, identified by
' store id and title. Callers set the public properties and then call GravarMarkup to insert or
' update a profile, ExcluiMarkup to soft-delete it and unlink its products, or CalcularMarkup to
' derive a suggested sale price from a purchase price. CalcularMarkup first reloads the profile's
' rates through CarregaVariaveisMarkup. GerarRelatorio runs CalcularMarkup for every product of
' the stores checked in GrdEmpresas, reusing this instance's fields as working state, and compares
' each sale price with its suggestion.
Imports MySql.Data
Imports MySql.Data.MySqlClient


Imports Boleto.Net

Public Class cls_cadastro_markup

    ''' <summary>
    ''' Shared helper instance. RelatoriosDisponiveis sets its IdlojaCadastro before reading
    ''' favourite reports, CalcularMarkup uses it for the percentage step, and GerarRelatorio uses
    ''' it for store names.
    ''' </summary>
    Dim utilitario As New cls_utilitarios

    Private _idLojaCadastro As Integer
    Private _tituloMarkup As String
    ''' <summary>
    ''' Rate fields hold percentages on a 0 to 100 scale. CalcularMarkup subtracts their sum from
    ''' 100, and the breakdown grid divides each one by 100 for its % column.
    ''' </summary>
    Private _icms As Double
    Private _pis As Double
    Private _cofins As Double
    Private _ipi As Double
    Private _iss As Double
    Private _irpj As Double
    Private _csll As Double
    Private _cpp As Double
    Private _ii As Double
    Private _comissao As Double
    Private _cartao As Double
    ''' <summary>
    ''' Profit percentage. CalcularMarkup overwrites it with the trial percentage from the last pass
    ''' of its search, so afterwards it no longer holds the stored value.
    ''' </summary>
    Private _lucro As Double
    Private _totalCusto As Double
    ''' <summary>
    ''' Divisor that turns unit cost into the suggested price, computed as (100 - total percentages)
    ''' / 100. CalcularMarkup recomputes it instead of using the value loaded from the fator column.
    ''' </summary>
    Private _fator As Double
    Private _precoSugestao As Double
    ''' <summary>
    ''' Purchase price. CalcularMarkup replaces it with the per-unit price (divided by
    ''' _fatorProduto), so a second call without resetting it divides again.
    ''' </summary>
    Private _precoCompra As Double
    ''' <summary>
    ''' Conversion factor that divides the purchase price into a unit price. It must be above zero
    ''' before CalcularMarkup runs.
    ''' </summary>
    Private _fatorProduto As Double

    ''' <summary>
    ''' Store selection grid read by GerarRelatorio. Each row needs a "Check" cell that equals "1"
    ''' when the store is selected and a "Código" cell that holds the store id.
    ''' </summary>
    Private _grdEmpresas As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Report command. Only the value "abaixo" changes GerarRelatorio, which then keeps only
    ''' products priced below their suggestion.
    ''' </summary>
    Private _comandoRelatorio As String

    ''' <summary>
    ''' Optional progress reporter. When it is Nothing, GerarRelatorio skips the progress updates.
    ''' </summary>
    Private _utilitarioBarra As cls_utilitarios

    Public Property UtilitarioBarra As cls_utilitarios
        Get
            Return _utilitarioBarra
        End Get
        Set(value As cls_utilitarios)
            _utilitarioBarra = value
        End Set
    End Property

    Public Property ComandoRelatorio As String
        Get
            Return _comandoRelatorio
        End Get
        Set(value As String)
            _comandoRelatorio = value
        End Set
    End Property
    Public Property GrdEmpresas As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return _grdEmpresas
        End Get
        Set(value As DevExpress.XtraGrid.Views.Grid.GridView)
            _grdEmpresas = value
        End Set
    End Property
    Public Property FatorProduto As Double
        Get
            Return _fatorProduto
        End Get
        Set(value As Double)
            _fatorProduto = value
        End Set
    End Property
    Public Property PrecoCompra As Double
        Get
            Return _precoCompra
        End Get
        Set(value As Double)
            _precoCompra = value
        End Set
    End Property
    Public Property PrecoSugestao As Double
        Get
            Return _precoSugestao
        End Get
        Set(value As Double)
            _precoSugestao = value
        End Set
    End Property
    Public Property Fator As Double
        Get
            Return _fator
        End Get
        Set(value As Double)
            _fator = value
        End Set
    End Property
    Public Property TotalCusto As Double
        Get
            Return _totalCusto
        End Get
        Set(value As Double)
            _totalCusto = value
        End Set
    End Property
    Public Property Lucro As Double
        Get
            Return _lucro
        End Get
        Set(value As Double)
            _lucro = value
        End Set
    End Property
    Public Property Cartao As Double
        Get
            Return _cartao
        End Get
        Set(value As Double)
            _cartao = value
        End Set
    End Property
    Public Property Comissao As Double
        Get
            Return _comissao
        End Get
        Set(value As Double)
            _comissao = value
        End Set
    End Property
    Public Property Ii As Double
        Get
            Return _ii
        End Get
        Set(value As Double)
            _ii = value
        End Set
    End Property
    Public Property Cpp As Double
        Get
            Return _cpp
        End Get
        Set(value As Double)
            _cpp = value
        End Set
    End Property
    Public Property Csll As Double
        Get
            Return _csll
        End Get
        Set(value As Double)
            _csll = value
        End Set
    End Property
    Public Property Irpj As Double
        Get
            Return _irpj
        End Get
        Set(value As Double)
            _irpj = value
        End Set
    End Property
    Public Property Iss As Double
        Get
            Return _iss
        End Get
        Set(value As Double)
            _iss = value
        End Set
    End Property
    Public Property Ipi As Double
        Get
            Return _ipi
        End Get
        Set(value As Double)
            _ipi = value
        End Set
    End Property
    Public Property Cofins As Double
        Get
            Return _cofins
        End Get
        Set(value As Double)
            _cofins = value
        End Set
    End Property
    Public Property Pis As Double
        Get
            Return _pis
        End Get
        Set(value As Double)
            _pis = value
        End Set
    End Property
    Public Property Icms As Double
        Get
            Return _icms
        End Get
        Set(value As Double)
            _icms = value
        End Set
    End Property
    Public Property TituloMarkup() As String
        Get
            Return _tituloMarkup
        End Get
        Set(ByVal value As String)
            _tituloMarkup = value
        End Set
    End Property
    Public Property IdLojaCadastro As Integer
        Get
            Return _idLojaCadastro
        End Get
        Set(value As Integer)
            _idLojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Inserts or updates the profile for the current store and title. It finds the non-deleted
    ''' row, inserts one if none exists, and then writes every rate, the operator and the timestamp
    ''' onto that row by id.
    ''' </summary>
    Public Sub GravarMarkup()
        Try
            Dim dt_consulta As DataTable

            Dim _idCadastro As Double
            Dim totalCusto As Double = 0
            Dim _fatorMarkup As Double = 0.0

            ' The title is normalised before the empty check and before every query, so lookups
            ' and the stored title use the same uppercase form that has passed through
            ' RemoveAcentos.
            _tituloMarkup = UCase(RemoveAcentos(_tituloMarkup))


            If _tituloMarkup = "" Then
                Throw New Exception("Necessário infomar o título do Markup,operação cancelada!")
            End If

            ' The total is the plain sum of all twelve percentages, profit included. For example,
            ' 18 + 1.65 + 7.6 + 5 + 3 + 10 gives 45.25.
            totalCusto = _icms + _pis + _cofins + _ipi + _iss + _irpj + _csll + _cpp + _ii + _cartao + _comissao + _lucro

            dt_consulta = New DataTable

            dt_consulta = RealizaConecaoMysqlDataTable("select id from gw_produto_markup where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & MySqlHelper.EscapeString(_tituloMarkup) & "'")

            If dt_consulta.Rows.Count > 0 Then
                _idCadastro = dt_consulta.Rows(0)("id")
            Else
                ' The insert only creates the row. The select that follows fetches its id, and if
                ' it finds nothing the method aborts before any update.
                RealizaConecaoMysqlDataTable("insert into gw_produto_markup (idloja,titulo) values ('" & _idLojaCadastro & "','" & MySqlHelper.EscapeString(_tituloMarkup) & "')")
                dt_consulta = RealizaConecaoMysqlDataTable("select id from gw_produto_markup where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & MySqlHelper.EscapeString(_tituloMarkup) & "'")

                If dt_consulta.Rows.Count > 0 Then
                    _idCadastro = dt_consulta.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível incluir o markup,operação cancelada!")
                End If
            End If

            ' The fator column is written from _fatorMarkup, which is zero here. CalcularMarkup
            ' computes its own factor and does not read the stored one.
            _fatorMarkup = 0

            RealizaConecaoMysqlDataTable("update gw_produto_markup set codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',titulo='" & MySqlHelper.EscapeString(_tituloMarkup) & "',iss='" & FormataMoedaMysql(_iss) & "',irpj='" & FormataMoedaMysql(_irpj) & "',csll='" & FormataMoedaMysql(_csll) & "',pis='" & FormataMoedaMysql(_pis) & "',cofins='" & FormataMoedaMysql(_cofins) & "',cpp='" & FormataMoedaMysql(_cpp) & "',icms='" & FormataMoedaMysql(_icms) & "',ii='" & FormataMoedaMysql(_ii) & "',taxa_adm='" & FormataMoedaMysql(_cartao) & "',comissao='" & FormataMoedaMysql(_comissao) & "',lucro='" & FormataMoedaMysql(_lucro) & "',total_custo='" & FormataMoedaMysql(totalCusto) & "',fator='" & FormataMoedaMysql4CasasDecimais(_fatorMarkup) & "' where id='" & _idCadastro & "'")

        Catch ex As Exception
            ' Rethrowing keeps only the message, so callers see the text of the validation or
            ' database error but not the original exception type.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the profile by setting excluido=1 and recording the operator and time. It then
    ''' clears grupo_markup on the store's products that named the profile, so in GerarRelatorio
    ''' those products fall back to the report title.
    ''' </summary>
    Public Sub ExcluiMarkup()

        Dim dt_consulta As DataTable
        Try

            ' The title is used as given here, without the UCase and RemoveAcentos step that
            ' GravarMarkup applies.
            If _tituloMarkup = "" Then
                Throw New Exception("Necessário informar o título do markup,operação cancelada!")
            End If

            dt_consulta = New DataTable

            RealizaConecaoMysqlDataTable("update gw_produto_markup set excluido=1,codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & MySqlHelper.EscapeString(_tituloMarkup) & "'")

            ' This runs after the profile update. If the first statement throws, the products stay
            ' linked to the title.
            RealizaConecaoMysqlDataTable("update gw_produto set grupo_markup='' where excluido=0 and idloja='" & _idLojaCadastro & "' and grupo_markup='" & MySqlHelper.EscapeString(_tituloMarkup) & "'")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when at least one non-deleted product of the store uses this title as its
    ''' markup group. The limit 0,1 fetches a single row because only existence matters.
    ''' </summary>
    Public Function VerificaProdutoVinculadoMarkup() As Boolean
        Try
            If _tituloMarkup = "" Then
                Throw New Exception("Necessário informar o título do markup,operação cancelada!")
            End If

            Dim dt_consulta As New DataTable

            dt_consulta = RealizaConecaoMysqlDataTable("select id from gw_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and grupo_markup='" & MySqlHelper.EscapeString(_tituloMarkup) & "' limit 0,1")

            If dt_consulta.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a display table of the store's non-deleted profiles, oldest datahora first, and
    ''' copies the four columns under the captions the grid shows. When the store has no profiles,
    ''' the result is an empty table that still has its columns.
    ''' </summary>
    Public Function CarregaInformacoesGrid() As DataTable
        Try
            Dim dt_retorno As DataTable
            Dim dt_consulta As New DataTable
            Dim _count As Integer

            dt_retorno = New DataTable

            dt_retorno.Columns.Add("Id", GetType(Double))
            dt_retorno.Columns.Add("Título", GetType(String))
            dt_retorno.Columns.Add("Operador", GetType(String))
            dt_retorno.Columns.Add("Data", GetType(String))

            dt_consulta = RealizaConecaoMysqlDataTable("select id,titulo,nome_operador,datahora from gw_produto_markup where excluido=0 and idloja='" & _idLojaCadastro & "' order by datahora asc")

            For _count = 0 To dt_consulta.Rows.Count - 1
                dt_retorno.Rows.Add(dt_consulta.Rows(_count)("id"), dt_consulta.Rows(_count)("titulo"), dt_consulta.Rows(_count)("nome_operador"), dt_consulta.Rows(_count)("datahora"))
            Next

            Return dt_retorno

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Derives the suggested price from the purchase price and the profile named by _tituloMarkup,
    ''' and returns a breakdown table. Preconditions are checked in this order: purchase price above
    ''' zero, title present, profile found (which also reloads every rate), product factor above
    ''' zero.
    ''' </summary>
    Public Function CalcularMarkup() As DataTable
        Try
            Dim dtGrid As DataTable
            Dim somaMaximo As Double
            Dim somaCalculo As Double

            Dim totalItensDtf As Double

            Dim porcentagem As Double


            If _precoCompra <= 0 Then
                Throw New Exception("Necessário informar o preço de compra,operação cancelada!")
            End If

            If _tituloMarkup = "" Then
                Throw New Exception("Necessário selecionar o titulo do markup,operação cancelada!")
            End If

            ' This call overwrites all rate fields from the database, so any rates set through the
            ' properties beforehand are ignored.
            If CarregaVariaveisMarkup() = False Then
                Throw New Exception("Não foi possível selecionar o markup,operação cancelada!")
            End If

            If _fatorProduto <= 0 Then
                Throw New Exception("Necessário informar o fator do produto,operação cancelada!")
            End If

            porcentagem = 0
            somaCalculo = 0
            somaMaximo = 0


            ' Upper bound for the search below, computed from the unit cost and the profit
            ' percentage just loaded.
            somaMaximo = utilitario.PorcentagemCalculaValor((_precoCompra / _fatorProduto), _lucro)

            ' The search raises the trial profit percentage from zero in steps of 0.00001. Each
            ' pass rebuilds the total and the factor, and the loop stops once the trial value
            ' passes somaMaximo, leaving _lucro and _fator from that last pass.
            Do While somaCalculo <= somaMaximo
                _lucro = porcentagem
                _totalCusto = _icms + _pis + _cofins + _ipi + _iss + _irpj + _csll + _cpp + _ii + _cartao + _comissao + porcentagem
                ' Example: other rates totalling 35 with a trial profit of 10 give a _totalCusto
                ' of 45 and a _fator of 0.55.
                _fator = (100 - _totalCusto) / 100
                ' A total of 100 or more would make the factor zero or negative, which would break
                ' the division below, so such totals abort.
                If _fator <= 0 Then
                    Throw New Exception("A soma dos percentuais do markup atinge 100%,operação cancelada!")
                End If
                somaCalculo = (_precoCompra / _fator)
                somaCalculo = somaCalculo / _fatorProduto

                somaCalculo = utilitario.PorcentagemCalculaValor(somaCalculo, porcentagem)

                porcentagem = porcentagem + 0.00001
            Loop

            ' From here on _precoCompra holds the unit price. For example, 110 with a product
            ' factor of 2 becomes 55, and with a _fator of 0.55 the suggestion is 100.
            _precoCompra = _precoCompra / _fatorProduto

            _precoSugestao = _precoCompra / _fator

            dtGrid = New DataTable
            totalItensDtf = 0

            ' Each rate row stores its % as a fraction (18 becomes 0.18) and its value as computed
            ' against the suggested price.
            dtGrid.Columns.Add("Setor Markup", GetType(String))
            dtGrid.Columns.Add("%", GetType(Double))
            dtGrid.Columns.Add("Valor", GetType(Double))
            dtGrid.Columns.Add("Setor", GetType(String))

            dtGrid.Rows.Add("ICMS", _icms / 100, CalculaPorcentagemValorReal(_precoSugestao, _icms), "Saída Base Preço Sugerido")
            dtGrid.Rows.Add("PIS", _pis / 100, CalculaPorcentagemValorReal(_precoSugestao, _pis), "Saída Base Preço Sugerido")
            dtGrid.Rows.Add("COFINS", _cofins / 100, CalculaPorcentagemValorReal(_precoSugestao, _cofins), "Saída Base Preço Sugerido")
            dtGrid.Rows.Add("IPI", _ipi / 100, CalculaPorcentagemValorReal(_precoSugestao, _ipi), "Saída Base Preço Sugerido")
            dtGrid.Rows.Add("ISS", _iss / 100, CalculaPorcentagemValorReal(_precoSugestao, _iss), "Saída Base Preço Sugerido")
            dtGrid.Rows.Add("IRPJ", _irpj / 100, CalculaPorcentagemValorReal(_precoSugestao, _irpj), "Saída Base Preço Sugerido")
            dtGrid.Rows.Add("CSLL", _csll / 100, CalculaPorcentagemValorReal(_precoSugestao, _csll), "Saída Base Preço Sugerido")
            dtGrid.Rows.Add("CPP", _cpp / 100, CalculaPorcentagemValorReal(_precoSugestao, _cpp), "Saída Base Preço Sugerido")
            dtGrid.Rows.Add("II", _ii / 100, CalculaPorcentagemValorReal(_precoSugestao, _ii), "Saída Base Preço Sugerido")
            dtGrid.Rows.Add("ADM", _cartao / 100, CalculaPorcentagemValorReal(_precoSugestao, _cartao), "Saída Base Preço Sugerido")
            dtGrid.Rows.Add("COMISSÃO", _comissao / 100, CalculaPorcentagemValorReal(_precoSugestao, _comissao), "Saída Base Preço Sugerido")

            ' Profit is shown relative to the purchase price instead. Its amount on the suggested
            ' price is divided by the unit purchase price and multiplied by 100, then turned back
            ' into a fraction in the row below.
            totalItensDtf = Convert.ToDouble(CalculaPorcentagemValorReal(_precoSugestao, _lucro))

            totalItensDtf = (totalItensDtf / _precoCompra) * 100

            dtGrid.Rows.Add("LUCRO", totalItensDtf / 100, CalculaPorcentagemValorReal(_precoSugestao, _lucro), "Lucro Base Preço de Compra")

            ' The last row carries the unit purchase price with a % of zero.
            dtGrid.Rows.Add("Preço de Compra", 0, _precoCompra, "Preço de Compra")

            Return dtGrid
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads every rate, the total and the factor from the first non-deleted profile of the store
    ''' with this title. It returns False and leaves the fields untouched when nothing matches, and
    ''' it throws when the title is empty.
    ''' </summary>
    Public Function CarregaVariaveisMarkup() As Boolean
        Try
            If _tituloMarkup = "" Then
                Throw New Exception("Necessário informar o título do markup,operação cancelada!")
            End If

            Dim dt_retorno As New DataTable

            dt_retorno = RealizaConecaoMysqlDataTable("select * from gw_produto_markup where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & MySqlHelper.EscapeString(_tituloMarkup) & "'")

            If dt_retorno.Rows.Count > 0 Then
                _iss = dt_retorno.Rows(0)("iss")
                _irpj = dt_retorno.Rows(0)("irpj")
                _csll = dt_retorno.Rows(0)("csll")
                _pis = dt_retorno.Rows(0)("pis")
                _cofins = dt_retorno.Rows(0)("cofins")
                _cpp = dt_retorno.Rows(0)("cpp")
                _icms = dt_retorno.Rows(0)("icms")
                _ii = dt_retorno.Rows(0)("ii")
                _cartao = dt_retorno.Rows(0)("taxa_adm")
                _comissao = dt_retorno.Rows(0)("comissao")
                _lucro = dt_retorno.Rows(0)("lucro")
                _totalCusto = dt_retorno.Rows(0)("total_custo")
                _fator = dt_retorno.Rows(0)("fator")

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists the report options: four fixed entries marked Padrão, followed by the store's
    ''' favourites for the markup sector marked Manual. The Comando column feeds ComandoRelatorio,
    ''' and since GerarRelatorio reads only the command, both "abaixo" entries produce the same
    ''' table there.
    ''' </summary>
    Public Function RelatoriosDisponiveis() As DataTable
        Try
            Dim dt_retorno As New DataTable
            Dim dtAuxiliar As New DataTable
            Dim _count As Integer

            dt_retorno.Columns.Add("Descrição", GetType(String))
            dt_retorno.Columns.Add("Status", GetType(String))
            dt_retorno.Columns.Add("Comando", GetType(String))

            dt_retorno.Rows.Add("Análise de produto Abaixo do Lucro Por Grupo e SubGrupo", "Padrão", "abaixo")
            dt_retorno.Rows.Add("Análise de produto Abaixo do Lucro Listagem", "Padrão", "abaixo")
            dt_retorno.Rows.Add("Análise de produto Por Grupo e SubGrupo", "Padrão", "")
            dt_retorno.Rows.Add("Análise de produto Listagem", "Padrão", "")

            utilitario.IdlojaCadastro = _idLojaCadastro
            dtAuxiliar = utilitario.FavoritoCarregaRelatorios(SetorRelatorioFavorito.PRODUTO_MARKUP)

            For _count = 0 To dtAuxiliar.Rows.Count - 1
                dt_retorno.Rows.Add(dtAuxiliar.Rows(_count)("titulo"), "Manual", dtAuxiliar.Rows(_count)("comando"))
            Next

            Return dt_retorno

        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Compares each product's sale price with its markup suggestion across all checked stores. The
    ''' checked rows are counted first, so an empty selection fails before any query runs.
    ''' </summary>
    Public Function GerarRelatorio() As DataTable
        Try
            Dim _count As Integer
            Dim qtdadeMarcado As Integer = 0
            Dim dtConsulta, dt_retorno, dt_markup As DataTable

            Dim _grupoMarkup As String

            Dim _valorVenda As Double

            Dim _diferenca As Double

            Dim _tituloAux As String
            Dim _mostraLucro As Boolean

            For _count = 0 To _grdEmpresas.RowCount - 1
                If _grdEmpresas.GetRowCellValue(_count, "Check").ToString = "1" Then
                    qtdadeMarcado = qtdadeMarcado + 1
                End If
            Next

            If qtdadeMarcado <= 0 Then
                Throw New Exception("Necessário selecionar pelo menos 1 empresa,operação cancelada!")
            End If

            dtConsulta = New DataTable
            dt_retorno = New DataTable

            dt_retorno.Columns.Add("Código", GetType(Double))
            dt_retorno.Columns.Add("Descrição", GetType(String))
            dt_retorno.Columns.Add("Grupo", GetType(String))
            dt_retorno.Columns.Add("SubGrupo", GetType(String))
            dt_retorno.Columns.Add("Und", GetType(String))
            dt_retorno.Columns.Add("Grupo Markup", GetType(String))
            dt_retorno.Columns.Add("Valor Venda", GetType(Double))
            dt_retorno.Columns.Add("Valor Sugestão", GetType(Double))
            dt_retorno.Columns.Add("Diferença", GetType(Double))
            dt_retorno.Columns.Add("Empresa", GetType(String))
            dt_retorno.Columns.Add("Código Empresa", GetType(Double))

            _grupoMarkup = ""
            dt_markup = New DataTable

            _mostraLucro = False
            ' The report title is saved here because the loop overwrites _tituloMarkup with each
            ' product's group.
            _tituloAux = _tituloMarkup

            If _comandoRelatorio = "abaixo" Then
                _mostraLucro = True
            End If

            For _count = 0 To _grdEmpresas.RowCount - 1
                If _grdEmpresas.GetRowCellValue(_count, "Check").ToString = "1" Then
                    ' Loads the store's products, leaving out those with nao_visualizar set,
                    ' ordered by code.
                    dtConsulta = RealizaConecaoMysqlDataTable("select * from gw_produto where excluido=0 and idloja='" & _grdEmpresas.GetRowCellValue(_count, "Código").ToString & "' and nao_visualizar=0 order by codigo asc")

                    For i As Integer = 0 To dtConsulta.Rows.Count - 1

                        If Not IsNothing(_utilitarioBarra) Then
                            _utilitarioBarra.BarraProgressoEditaValor(dtConsulta.Rows.Count, i + 1, "Carregando produtos aguarde...")
                        End If

                        ' Products with no group of their own use the report title. If that title
                        ' is also empty, the check below skips the product.
                        If dtConsulta.Rows(i)("grupo_markup") = "" Then
                            _grupoMarkup = _tituloAux
                        Else
                            _grupoMarkup = dtConsulta.Rows(i)("grupo_markup")
                        End If

                        ' Only products with a positive purchase price and a resolved group are
                        ' priced. The assignments that follow replace the instance's store, price,
                        ' title and factor, so after the report these fields hold the last
                        ' product's values.
                        If CDbl(dtConsulta.Rows(i)("preco_compra")) > 0 And _grupoMarkup <> "" Then
                            _idLojaCadastro = _grdEmpresas.GetRowCellValue(_count, "Código").ToString
                            _precoCompra = dtConsulta.Rows(i)("preco_compra")
                            _tituloMarkup = _grupoMarkup
                            _fatorProduto = dtConsulta.Rows(i)("fator_conversao")

                            ' A product that falls back to the report title is skipped when its
                            ' store has no profile with that title.
                            If dtConsulta.Rows(i)("grupo_markup") = "" AndAlso CarregaVariaveisMarkup() = False Then
                                Continue For
                            End If

                            ' Any failure inside CalcularMarkup ends the whole report with that
                            ' message. Examples are a missing profile for the product's own group,
                            ' a zero product factor, or percentages reaching 100.
                            CalcularMarkup()

                            _valorVenda = dtConsulta.Rows(i)("valor_venda")

                            ' A negative difference means the product sells below its suggestion.
                            ' For example, a sale price of 90 against a suggestion of 100 gives
                            ' -10.
                            _diferenca = _valorVenda - _precoSugestao

                            ' In "abaixo" mode only negative differences are added. Otherwise
                            ' every priced product is added.
                            If _mostraLucro = True Then
                                If _diferenca < 0 Then
                                    dt_retorno.Rows.Add(dtConsulta.Rows(i)("codigo"), dtConsulta.Rows(i)("descricao"), dtConsulta.Rows(i)("grupo"), dtConsulta.Rows(i)("subgrupo"), dtConsulta.Rows(i)("und_venda"), _grupoMarkup, dtConsulta.Rows(i)("valor_venda"), _precoSugestao, _diferenca, utilitario.ObterNomeEmpresaPeloCodigoInformado(_grdEmpresas.GetRowCellValue(_count, "Código").ToString), _grdEmpresas.GetRowCellValue(_count, "Código").ToString)
                                End If
                            Else
                                dt_retorno.Rows.Add(dtConsulta.Rows(i)("codigo"), dtConsulta.Rows(i)("descricao"), dtConsulta.Rows(i)("grupo"), dtConsulta.Rows(i)("subgrupo"), dtConsulta.Rows(i)("und_venda"), _grupoMarkup, dtConsulta.Rows(i)("valor_venda"), _precoSugestao, _diferenca, utilitario.ObterNomeEmpresaPeloCodigoInformado(_grdEmpresas.GetRowCellValue(_count, "Código").ToString), _grdEmpresas.GetRowCellValue(_count, "Código").ToString)
                            End If

                        End If
                    Next
                End If
            Next

            Return dt_retorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
