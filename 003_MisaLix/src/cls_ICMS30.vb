' Computes and stores the group 30 ICMS substitution figures for one product line of a note. A
' caller fills the properties, then calls GravaImposto. GravaImposto derives a relief value,
' enlarges ValorBC into the substitution base and derives vICMSST from it. It then finds or
' creates the gw_nota_icms row keyed by IdLojaCadastro, NumeroControle and CodigoProduto and
' updates that row. The rates pMVAST, pRedBCST and pICMSST are held as strings and converted
' during the calculation, and ValorBC itself is changed by the call.
Imports MySql.Data.MySqlClient
Public Class cls_ICMS30
    Private _orig As String
    Property orig() As String
        Get
            Return Me._orig
        End Get
        Set(ByVal value As String)
            Me._orig = value
        End Set
    End Property
    Private _CST As String
    Property CST() As String
        Get
            Return Me._CST
        End Get
        Set(ByVal value As String)
            Me._CST = value
        End Set
    End Property
    Private _modBCST As String
    Property modBCST() As String
        Get
            Return Me._modBCST
        End Get
        Set(ByVal value As String)
            Me._modBCST = value
        End Set
    End Property
    ''' <summary>
    ''' Besides enlarging the base, the rate text is stored in 30_pMVAST through FormataMoedaMysql.
    ''' </summary>
    Private _pMVAST As String
    Property pMVAST() As String
        Get
            Return Me._pMVAST
        End Get
        Set(ByVal value As String)
            Me._pMVAST = value
        End Set
    End Property
    ''' <summary>
    ''' Passed with the caller's unenlarged ValorBC to CalculaPorcentagemValorReal. The result is
    ''' subtracted from vICMSST and stored as 30_vICMSDeson.
    ''' </summary>
    Private _pRedBCST As String
    Property pRedBCST() As String
        Get
            Return Me._pRedBCST
        End Get
        Set(ByVal value As String)
            Me._pRedBCST = value
        End Set
    End Property
    Private _vBCST As String
    Property vBCST() As String
        Get
            Return Me._vBCST
        End Get
        Set(ByVal value As String)
            Me._vBCST = value
        End Set
    End Property
    ''' <summary>
    ''' Applied to the enlarged substitution base, not to the caller's original ValorBC, to produce
    ''' vICMSST.
    ''' </summary>
    Private _pICMSST As String
    Property pICMSST() As String
        Get
            Return Me._pICMSST
        End Get
        Set(ByVal value As String)
            Me._pICMSST = value
        End Set
    End Property
    ''' <summary>
    ''' GravaImposto overwrites this with the computed value converted to text, so anything set
    ''' beforehand is discarded.
    ''' </summary>
    Private _vICMSST As String
    Property vICMSST() As String
        Get
            Return Me._vICMSST
        End Get
        Set(ByVal value As String)
            Me._vICMSST = value
        End Set
    End Property
    Private _vICMSDeson As String
    Property vICMSDeson() As String
        Get
            Return Me._vICMSDeson
        End Get
        Set(ByVal value As String)
            Me._vICMSDeson = value
        End Set
    End Property
    ''' <summary>
    ''' Only the first two characters are stored, and a shorter value is stored whole.
    ''' </summary>
    Private _motDesICMS As String
    Property motDesICMS() As String
        Get
            Return Me._motDesICMS
        End Get
        Set(ByVal value As String)
            Me._motDesICMS = value
        End Set
    End Property
    ''' <summary>
    ''' NumeroControle, IdLojaCadastro and CodigoProduto together pick the row with excluido=0 in
    ''' gw_nota_icms that GravaImposto updates.
    ''' </summary>
    Private _numeroControle As Double
    Property NumeroControle As Double
        Get
            Return Me._numeroControle
        End Get
        Set(ByVal value As Double)
            Me._numeroControle = value
        End Set
    End Property
    Private _numeroOrcamento As Double
    Property NumeroOrcamento As Double
        Get
            Return Me._numeroOrcamento
        End Get
        Set(ByVal value As Double)
            Me._numeroOrcamento = value
        End Set
    End Property
    Private _dataEmissao As Date
    Property DataEmissao As Date
        Get
            Return Me._dataEmissao
        End Get
        Set(ByVal value As Date)
            Me._dataEmissao = value
        End Set
    End Property
    Private _codigoProduto As Double
    Property CodigoProduto As Double
        Get
            Return Me._codigoProduto
        End Get
        Set(ByVal value As Double)
            Me._codigoProduto = value
        End Set
    End Property
    Private _idLojaCadastro As Double
    Property IdLojaCadastro As Double
        Get
            Return Me._idLojaCadastro
        End Get
        Set(ByVal value As Double)
            Me._idLojaCadastro = value
        End Set
    End Property
    Private _descricaoProduto As String
    Property DescricaoProduto As String
        Get
            Return Me._descricaoProduto
        End Get
        Set(ByVal value As String)
            Me._descricaoProduto = value
        End Set
    End Property
    Private _grupoIcms As String
    Property GrupoIcms As String
        Get
            Return Me._grupoIcms
        End Get
        Set(ByVal value As String)
            Me._grupoIcms = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the input base before GravaImposto and the enlarged substitution base afterwards.
    ''' Calling GravaImposto again without resetting it adds the pMVAST share and ValorIPi a second
    ''' time.
    ''' </summary>
    Private _valorBC As Decimal
    Property ValorBC As Decimal
        Get
            Return Me._valorBC
        End Get
        Set(ByVal value As Decimal)
            Me._valorBC = value
        End Set
    End Property
    ''' <summary>
    ''' Added whole to the substitution base after the pMVAST share.
    ''' </summary>
    Private _valorIPi As Double
    Property ValorIPi As Double
        Get
            Return Me._valorIPi
        End Get
        Set(ByVal value As Double)
            Me._valorIPi = value
        End Set
    End Property

    ''' <summary>
    ''' Turns Nothing into an empty string before escaping, so text values can sit inside the
    ''' single-quoted SQL literals built below.
    ''' </summary>
    Private Shared Function EscapaSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    Public Sub GravaImposto()
        Try
            Dim dtDados As New DataTable
            Dim idImposto As Double = 0.00
            Dim vICMSDeson As Decimal = 0.00
            Dim resultPorcento As Double = 0

            ' Taken from ValorBC before the next statement enlarges it. Moving it later would
            ' apply pRedBCST to the substitution base instead of the caller's base.
            vICMSDeson = CalculaPorcentagemValorReal(_valorBC, _pRedBCST)

            ' The substitution base is the original base plus the rounded pMVAST share plus
            ' ValorIPi. An empty pMVAST counts as zero; CDbl throws on a non-numeric one.
            _valorBC = _valorBC + FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_valorBC, If(String.IsNullOrWhiteSpace(_pMVAST), 0, CDbl(_pMVAST)))) + _valorIPi

            _valorBC = _valorBC

            ' For the base, ValorBC 100 with a pMVAST share of 40 and ValorIPi 10 gives 150 here.
            ' pICMSST is applied to that base, and then the relief value taken from the original
            ' base is subtracted. CDec requires the string to hold a number.
            _vICMSST = CalculaPorcentagemValorReal(_valorBC, _pICMSST)
            _vICMSST = CDec(_vICMSST) - vICMSDeson

            ' Reuses the first non-deleted row for this store, control number and product.
            ' Otherwise it inserts one with the current till and operator values and selects
            ' again. The insert does not set excluido, so the second select finds the row only if
            ' that column ends up 0. If nothing is found, the call stops with an exception.
            dtDados = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & Me._numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If dtDados.Rows.Count > 0 Then
                idImposto = dtDados.Rows(0)("id")
            Else
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & Me._numeroControle & "','" & Me.CodigoProduto & "')")

                dtDados = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & Me._numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If dtDados.Rows.Count > 0 Then
                    idImposto = dtDados.Rows(0)("id")
                Else
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If


            ' Fills the group 30 columns. vBC and valor_icms are written as zero, 30_vBCST gets
            ' the enlarged ValorBC and 30_vICMSDeson gets the locally computed relief value.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',30_orig='" & EscapaSql(_orig) & "',30_CST='" & EscapaSql(_CST) & "',grupo_icms='" & EscapaSql(_grupoIcms) & "',30_pMVAST='" & FormataMoedaMysql(_pMVAST) & "',30_pRedBCST='" & FormataMoedaMysql(_pRedBCST) & "',vBC='" & FormataMoedaMysql(0) & "',valor_icms='" & FormataMoedaMysql(0) & "',30_vBCST='" & FormataMoedaMysql(_valorBC) & "',30_pICMSST='" & FormataMoedaMysql(_pICMSST) & "',30_vICMSST='" & FormataMoedaMysql(_vICMSST) & "',30_vICMSDeson='" & FormataMoedaMysql(vICMSDeson) & "',30_motDesICMS='" & EscapaSql(Mid(_motDesICMS, 1, 2)) & "' where id='" & idImposto & "'")

        Catch ex As Exception
            ' Callers get a new plain Exception carrying only the message of whatever failed,
            ' whether a conversion, a query or the lookup.
            Throw New Exception(ex.Message)
        End Try
    End Sub
End Class
