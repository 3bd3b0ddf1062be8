' Holds one price table's settings for a store and applies them to a product's unit price.
' CarregaTabelaCadastradas lists the store's tables that are not marked deleted.
' CarregaVariavelTabela fills the fields from the PDV row that matches the store, title and
' number. CalculaValorUnitario loads the product, then the table, and raises or lowers the
' product's unit price by a fixed amount or by a percentage amount. IdLojaCadadastro, Titulo and
' NumeroTabela must be set before these calls, because the queries read them.
Imports MeltaNo.mdlfuncoesgerais
Imports MySql.Data.MySqlClient

Public Class cls_tabela_preco
    ''' <summary>
    ''' Replaced with a new instance on every CalculaValorUnitario call, so it holds only the most
    ''' recently priced product.
    ''' </summary>
    Private produto As New cls_cadastro_produtos
    Private _idLojaCadadastro As Double
    Private _codigoOperador As Double
    Private _nomeOperador As String
    Private _titulo As String
    Private _operador As TipoOperadorTabela
    Private _fator As FatorTabela
    Private _valor As Double
    Private _numeroTabela As Double
    Private _pontoVenda As String
    Private _dataHora As Date

    Public Property DataHora() As Date
        Get
            Return _dataHora
        End Get
        Set(ByVal value As Date)
            _dataHora = value
        End Set
    End Property

    Public Property PontoVenda() As String
        Get
            Return _pontoVenda
        End Get
        Set(ByVal value As String)
            _pontoVenda = value
        End Set
    End Property

    Public Property NumeroTabela() As Double
        Get
            Return _numeroTabela
        End Get
        Set(ByVal value As Double)
            _numeroTabela = value
        End Set
    End Property

    Public Property Valor() As Double
        Get
            Return _valor
        End Get
        Set(ByVal value As Double)
            _valor = value
        End Set
    End Property

    Public Property Fator() As FatorTabela
        Get
            Return _fator
        End Get
        Set(ByVal value As FatorTabela)
            _fator = value
        End Set
    End Property

    Public Property Operador() As TipoOperadorTabela
        Get
            Return _operador
        End Get
        Set(ByVal value As TipoOperadorTabela)
            _operador = value
        End Set
    End Property

    Public Property Titulo() As String
        Get
            Return _titulo
        End Get
        Set(ByVal value As String)
            _titulo = value
        End Set
    End Property

    Public Property NomeOperador() As String
        Get
            Return _nomeOperador
        End Get
        Set(ByVal value As String)
            _nomeOperador = value
        End Set
    End Property

    Public Property CodigoOperador() As Double
        Get
            Return _codigoOperador
        End Get
        Set(ByVal value As Double)
            _codigoOperador = value
        End Set
    End Property

    Public Property IdLojaCadadastro() As Double
        Get
            Return _idLojaCadadastro
        End Get
        Set(ByVal value As Double)
            _idLojaCadadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Filters on the current store id, so IdLojaCadadastro must be set first. An unset id filters
    ''' on the Double default of 0. Rows are sorted by title.
    ''' </summary>
    Public Function CarregaTabelaCadastradas() As DataTable
        Try
            Return RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto_tabela where excluido=0 and idloja='" & _idLojaCadadastro & "' order by titulo asc", 1, 30, True)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False and leaves every field unchanged when no row matches. When several rows match,
    ''' only the first one is copied. A null title is sent as an empty string, and the ponto_venda
    ''' filter is fixed to PDV.
    ''' </summary>
    Public Function CarregaVariavelTabela() As Boolean
        Try
            Dim dt As New DataTable
            dt = RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto_tabela where excluido=0 and idloja='" & _idLojaCadadastro &
                                                       "' and titulo='" & MySqlHelper.EscapeString(If(_titulo, "")) & "' and numero_tabela='" &
                                                       _numeroTabela & "' and ponto_venda='PDV'", 1, 30, True)

            If dt.Rows.Count > 0 Then
                _codigoOperador = dt.Rows(0)("codigo_operador")
                _nomeOperador = dt.Rows(0)("nome_operador")
                _dataHora = dt.Rows(0)("datahora")
                _titulo = dt.Rows(0)("titulo")
                ' Any text other than ACRESCIMO is read as DESCONTO.
                _operador = IIf(dt.Rows(0)("acrescimo_desconto") = "ACRESCIMO", TipoOperadorTabela.ACRESCIMO, TipoOperadorTabela.DESCONTO)
                ' Any factor other than "%" is read as a fixed value.
                _fator = IIf(dt.Rows(0)("fator") = "%", FatorTabela.PORCENTAGEM, FatorTabela.VALOR)
                _valor = dt.Rows(0)("valor")
                _numeroTabela = dt.Rows(0)("numero_tabela")
                _pontoVenda = dt.Rows(0)("ponto_venda")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Throws if the product or the table cannot be loaded. Every error is rethrown as a plain
    ''' Exception that carries only the original message. Example: a unit price of 10 with ACRESCIMO
    ''' and a fixed value of 2 gives 12, and DESCONTO with a fixed value of 3 gives 7.
    ''' </summary>
    Public Function CalculaValorUnitario(ByVal codigoProduto As Double) As Double
        Try
            Dim tipo As TipoOperadorTabela
            produto = New cls_cadastro_produtos
            produto.IdLojaCadastro = _idLojaCadadastro
            produto.CodigoProduto = codigoProduto
            If Not produto.CarregaVariaveisProduto() Then
                Throw New Exception("Produto não encontrado!")
            End If
            ' Loads the table matching the current title and number; the adjustment below uses
            ' the operator, factor and value loaded by this call.
            If Not CarregaVariavelTabela() Then
                Throw New Exception("Tabela não encontrada!")
            End If

            ' The function name serves as the running total, starting from the product's stored
            ' unit price.
            CalculaValorUnitario = produto.ValorUnitario

            ' An operator value outside these two cases leaves the price as loaded.
            Select Case _operador
                Case TipoOperadorTabela.ACRESCIMO
                    If _fator = FatorTabela.PORCENTAGEM Then
                        ' The percentage amount is worked out by CalculaPorcentagemValorReal from
                        ' the current price and the table value, both passed as strings.
                        CalculaValorUnitario += CalculaPorcentagemValorReal(CStr(CalculaValorUnitario), CStr(_valor), False)
                    Else
                        CalculaValorUnitario += _valor
                    End If
                Case TipoOperadorTabela.DESCONTO
                    If _fator = FatorTabela.PORCENTAGEM Then
                        CalculaValorUnitario -= CalculaPorcentagemValorReal(CStr(CalculaValorUnitario), CStr(_valor), False)
                    Else
                        CalculaValorUnitario -= _valor
                    End If
            End Select

            ' A result of exactly zero is accepted. Example: a price of 5 with a fixed discount of
            ' 6 gives -1, which throws.
            If CalculaValorUnitario < 0 Then
                Throw New Exception("Valor unitário inferior a 0")
            End If
            Return CalculaValorUnitario
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
