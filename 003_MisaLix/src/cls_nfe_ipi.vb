' Holds the IPI tax fields for one invoice product line and saves them to MySQL. The line is
' identified by store, control number and product code. GravaImposto computes the IPI amount from
' the base and rate, then finds or creates the matching gw_nota_ipi row. It copies the IPI group
' onto the gw_nota_produto line and writes every field onto that row by its id. CalculaValorIPI
' stores nothing: it checks that the IPI group exists and derives an amount from the product's
' registered IPI rate. Set IdLojaCadastro, NumeroControle and CodigoProduto before calling either
' method, because every query filters on them.
Imports MySql.Data.MySqlClient

Public Class cls_nfe_ipi

    ''' <summary>
    ''' Product loader used by CalculaValorIPI; its store id is set from IdLojaCadastro on each call
    ''' before loading.
    ''' </summary>
    Private cadastroProduto As New cls_produto_venda()


    Private _numeroControle As Double
    Private _numeroOrcamento As Double
    Private _dataEmissao As Date
    Private _codigoProduto As Double
    Private _idLojaCadastro As Double
    Private _descricaoProduto As String

    ''' <summary>
    ''' IPI group name; written to both gw_nota_produto.grupo_ipi and gw_nota_ipi, and used by
    ''' CalculaValorIPI as the categoria looked up in gw_produto_imposto.
    ''' </summary>
    Private _grupoIPI As String

    Private _clEnq As String
    Private _CNPJProd As String
    Private _cSelo As String
    Private _qSelo As String
    Private _cEnq As String

    Private _CST As String
    Private _vBC As Decimal
    Private _pIPI As Decimal
    ''' <summary>
    ''' GravaImposto overwrites this from vBC and pIPI, so a value assigned through VIPI beforehand
    ''' is not the one stored.
    ''' </summary>
    Private _vIPI As Decimal


    Public Property VIPI() As Decimal
        Get
            Return _vIPI
        End Get
        Set(ByVal value As Decimal)
            _vIPI = value
        End Set
    End Property


    Public Property PIPI() As Decimal
        Get
            Return _pIPI
        End Get
        Set(ByVal value As Decimal)
            _pIPI = value
        End Set
    End Property

    Public Property vBC() As Decimal
        Get
            Return _vBC
        End Get
        Set(ByVal value As Decimal)
            _vBC = value
        End Set
    End Property

    Public Property CST() As String
        Get
            Return _CST
        End Get
        Set(ByVal value As String)
            _CST = value
        End Set
    End Property

    Public Property CEnq() As String
        Get
            Return _cEnq
        End Get
        Set(ByVal value As String)
            _cEnq = value
        End Set
    End Property

    Public Property QSelo() As String
        Get
            Return _qSelo
        End Get
        Set(ByVal value As String)
            _qSelo = value
        End Set
    End Property


    Public Property CSelo() As String
        Get
            Return _cSelo
        End Get
        Set(ByVal value As String)
            _cSelo = value
        End Set
    End Property

    Public Property CNPJProd() As String
        Get
            Return _CNPJProd
        End Get
        Set(ByVal value As String)
            _CNPJProd = value
        End Set
    End Property

    Public Property ClEnq() As String
        Get
            Return _clEnq
        End Get
        Set(ByVal value As String)
            _clEnq = value
        End Set
    End Property



    Public Property GrupoIPI() As String
        Get
            Return _grupoIPI
        End Get
        Set(ByVal value As String)
            _grupoIPI = value
        End Set
    End Property



    Public Property DescricaoProduto() As String
        Get
            Return _descricaoProduto
        End Get
        Set(ByVal value As String)
            _descricaoProduto = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Double)
            _idLojaCadastro = value
        End Set
    End Property

    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal value As Double)
            _codigoProduto = value
        End Set
    End Property


    Public Property DataEmissao() As Date
        Get
            Return _dataEmissao
        End Get
        Set(ByVal value As Date)
            _dataEmissao = value
        End Set
    End Property


    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(ByVal value As Double)
            _numeroOrcamento = value
        End Set
    End Property

    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal value As Double)
            _numeroControle = value
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string for Nothing, so unset string properties go into the concatenated SQL
    ''' as '' and the quoting stays intact; other values are escaped for MySQL string literals.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Sub GravaImposto()

        Try


            Dim tblimposto As New DataTable()
            Dim idimposto As Double = 0
            ' Computed before any database work, so the final update stores the amount derived
            ' from the current base and rate rather than whatever VIPI held.
            _vIPI = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_vBC, _pIPI))
            ' Looks for a live (excluido=0) row for this store, control number and product; if
            ' several exist, the first returned is used.
            tblimposto = RealizaConecaoMysqlDataTable("select id from gw_nota_ipi where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If tblimposto.Rows.Count > 0 Then
                idimposto = tblimposto.Rows(0).Item("id")
            Else
                'gravar novamente
                RealizaConecaoMysqlDataTable("insert into gw_nota_ipi (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & CodigoProduto & "')")
                'nova tentativa
                tblimposto = RealizaConecaoMysqlDataTable("select id from gw_nota_ipi where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                ' Second lookup after the insert. On the first save of a product line, the first
                ' select returns 0 rows and one row is inserted with the cash-register and
                ' operator data; this select then returns its id. If it still finds nothing, the
                ' save is aborted with an exception.
                If tblimposto.Rows.Count > 0 Then
                    idimposto = tblimposto.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")

                End If
            End If


            ' Tags the product line itself with the IPI group, using the same store, control
            ' number and product filters as the tax row.
            RealizaConecaoMysqlDataTable("update gw_nota_produto set grupo_ipi='" & EscapaSql(_grupoIPI) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")


            ' Writes all fields in one update keyed by the id found above; amounts and rate go
            ' through FormataMoedaMysql, the emission date through FormataDataMysql, and datahora
            ' is taken at save time.
            RealizaConecaoMysqlDataTable("update gw_nota_ipi set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',grupo_ipi='" & EscapaSql(_grupoIPI) & "',clEnq='" & EscapaSql(_clEnq) & "',CNPJProd='" & EscapaSql(_CNPJProd) & "',cSelo='" & EscapaSql(_cSelo) & "',qSelo='" & EscapaSql(_qSelo) & "',cEnq='" & EscapaSql(_cEnq) & "',CST='" & EscapaSql(_CST) & "',vBC='" & FormataMoedaMysql(_vBC) & "',pIPI='" & FormataMoedaMysql(_pIPI) & "',vIPI='" & FormataMoedaMysql(_vIPI) & "' where id='" & idimposto & "'")
        Catch ex As Exception
            ' Only the message is rethrown, so callers receive a plain Exception without the
            ' original exception type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Derives an IPI amount for the current vBC from the product registry's AliquotaIpi rather
    ''' than from PIPI, and writes nothing. The gw_produto_imposto query only proves that the group
    ''' exists; none of its columns are read.
    ''' </summary>
    Public Function CalculaValorIPI() As Decimal
        Try
            Dim tblitemSelecionado As New DataTable()
            tblitemSelecionado = RealizaConecaoMysqlDataTable("select * from gw_produto_imposto where excluido=0 and idloja='" & _idLojaCadastro & "' and categoria='" & EscapaSql(_grupoIPI) & "'")
            If tblitemSelecionado.Rows.Count <= 0 Then
                Throw New Exception("Não foi possível selecionar o grupo fiscal deste produto,operação cancelada!")
            End If
            cadastroProduto.IdLojaCadastro = _idLojaCadastro
            ' A False result means the product could not be loaded and leads to the exception
            ' below; on True, AliquotaIpi holds that product's rate.
            If cadastroProduto.CarregaVariaveisProdutoSelecionado(_codigoProduto, "") Then
                Return CalculaPorcentagemValorReal(_vBC, cadastroProduto.AliquotaIpi)
            Else
                Throw New Exception("Não foi possível selecionar o produto,operação cancelada!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
