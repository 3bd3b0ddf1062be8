' Holds the inputs for one ICMS group-70 line item, with a reduced base plus ST, and computes the
' item's own ICMS and ST amounts before saving them into gw_nota_icms. Callers set the properties
' and then call GravaImposto. GravaImposto derives the reduced base and its ICMS, then builds the
' ST base from the MVA and its own reduction. It writes everything to the row keyed by store,
' control number and product, and inserts that row first when it is absent. NumeroCaixa,
' CodigoUsuarioAbertura and NomeUsuarioAbertura are read from outside the class and only fill a
' newly inserted row.
Imports MySql.Data.MySqlClient

Public Class cls_ICMS70

    ''' <summary>
    ''' The tax fields from orig to motDesICMS are kept as text; the percentages are converted only
    ''' inside GravaImposto, and orig, CST and motDesICMS are escaped before being written.
    ''' </summary>
    Private _orig As String
    Public Property orig() As String
        Get
            Return _orig
        End Get
        Set(ByVal _vl As String)
            _orig = _vl
        End Set
    End Property
    Private _CST As String
    Public Property CST() As String
        Get
            Return _CST
        End Get
        Set(ByVal _vl As String)
            _CST = _vl
        End Set
    End Property

    Private _modBC As String
    Public Property modBC() As String
        Get
            Return _modBC
        End Get
        Set(ByVal _vl As String)
            _modBC = _vl
        End Set
    End Property
    Private _pRedBC As String
    Public Property pRedBC() As String
        Get
            Return _pRedBC
        End Get
        Set(ByVal _vl As String)
            _pRedBC = _vl
        End Set
    End Property
    Private _vBC As String
    Public Property vBC() As String
        Get
            Return _vBC
        End Get
        Set(ByVal _vl As String)
            _vBC = _vl
        End Set
    End Property
    Private _pICMS As String
    Public Property pICMS() As String
        Get
            Return _pICMS
        End Get
        Set(ByVal _vl As String)
            _pICMS = _vl
        End Set
    End Property
    Private _vICMS As String
    Public Property vICMS() As String
        Get
            Return _vICMS
        End Get
        Set(ByVal _vl As String)
            _vICMS = _vl
        End Set
    End Property
    Private _modBCST As String
    Public Property modBCST() As String
        Get
            Return _modBCST
        End Get
        Set(ByVal _vl As String)
            _modBCST = _vl
        End Set
    End Property
    Private _pMVAST As String
    Public Property pMVAST() As String
        Get
            Return _pMVAST
        End Get
        Set(ByVal _vl As String)
            _pMVAST = _vl
        End Set
    End Property
    Private _pRedBCST As String
    Public Property pRedBCST() As String
        Get
            Return _pRedBCST
        End Get
        Set(ByVal _vl As String)
            _pRedBCST = _vl
        End Set
    End Property
    Private _vBCST As String
    Public Property vBCST() As String
        Get
            Return _vBCST
        End Get
        Set(ByVal _vl As String)
            _vBCST = _vl
        End Set
    End Property
    Private _pICMSST As String
    Public Property pICMSST() As String
        Get
            Return _pICMSST
        End Get
        Set(ByVal _vl As String)
            _pICMSST = _vl
        End Set
    End Property
    Private _vICMSST As String
    Public Property vICMSST() As String
        Get
            Return _vICMSST
        End Get
        Set(ByVal _vl As String)
            _vICMSST = _vl
        End Set
    End Property
    Private _vICMSDeson As String
    Public Property vICMSDeson() As String
        Get
            Return _vICMSDeson
        End Get
        Set(ByVal _vl As String)
            _vICMSDeson = _vl
        End Set
    End Property
    Private _motDesICMS As String
    Public Property motDesICMS() As String
        Get
            Return _motDesICMS
        End Get
        Set(ByVal _vl As String)
            _motDesICMS = _vl
        End Set
    End Property
    ''' <summary>
    ''' NumeroControle, IdLojaCadastro and CodigoProduto together select the gw_nota_icms row, so
    ''' repeated saves with the same three values update the same non-deleted row.
    ''' </summary>
    Private _numeroControle As Double
    Public Property NumeroControle() As Double
        Get
            Return _numeroControle
        End Get
        Set(ByVal _vl As Double)
            _numeroControle = _vl
        End Set
    End Property
    Private _numeroOrcamento As Double
    Public Property NumeroOrcamento() As Double
        Get
            Return _numeroOrcamento
        End Get
        Set(ByVal _vl As Double)
            _numeroOrcamento = _vl
        End Set
    End Property
    Private _dataEmissao As DateTime
    Public Property DataEmissao() As DateTime
        Get
            Return _dataEmissao
        End Get
        Set(ByVal _vl As DateTime)
            _dataEmissao = _vl
        End Set
    End Property
    Private _codigoProduto As Double
    Public Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(ByVal _vl As Double)
            _codigoProduto = _vl
        End Set
    End Property
    Private _idLojaCadastro As Double
    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal _vl As Double)
            _idLojaCadastro = _vl
        End Set
    End Property
    Private _descricaoProduto As String
    Public Property DescricaoProduto() As String
        Get
            Return _descricaoProduto
        End Get
        Set(ByVal _vl As String)
            _descricaoProduto = _vl
        End Set
    End Property

    Private _grupoIcms As String
    Public Property GrupoIcms() As String
        Get
            Return _grupoIcms
        End Get
        Set(ByVal _vl As String)
            _grupoIcms = _vl
        End Set
    End Property
    ''' <summary>
    ''' ValorBC is the gross base, and GravaImposto uses it twice: once for the own ICMS chain and
    ''' again, unreduced, as the start of the ST base.
    ''' </summary>
    Private _valorBC As Decimal
    Public Property ValorBC() As Decimal
        Get
            Return _valorBC
        End Get
        Set(ByVal _vl As Decimal)
            _valorBC = _vl
        End Set
    End Property
    Private _valorIPi As Double
    Public Property ValorIPi() As Double
        Get
            Return _valorIPi
        End Get
        Set(ByVal _vl As Double)
            _valorIPi = _vl
        End Set
    End Property

    ''' <summary>
    ''' Nothing becomes an empty string before escaping, so an unset text property is written as an
    ''' empty literal.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        Return MySqlHelper.EscapeString(If(valor, ""))
    End Function

    Public Sub GravaImposto()
        Try
            Dim dr As DataTable = New DataTable
            Dim idImposto As Double = 0
            Dim valorTributavel As Decimal = 0
            Dim valorSt As Double = 0
            Dim vlbcst As Double = 0
            Dim valorIcms As Double = 0
            Dim valorbc As Double = 0

            ' With ValorBC 100 and a helper result of 20 for pRedBC, valorbc ends at 80, and the
            ' ICMS is then taken on 80, not 100. Each step is rounded to two places before the
            ' next step uses it.
            valorbc = _valorBC
            valorTributavel = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_valorBC, _pRedBC))
            valorbc = FormataMoedaBrasil2CasasDecimais(valorbc - valorTributavel)
            valorIcms = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valorbc, _pICMS))

            'St
            valorSt = _valorBC
            ' The MVA add-on is computed on the gross ValorBC and added back to it, so a base of
            ' 100 with an add-on of 40 gives 140. CDbl throws on a non-numeric pMVAST or pRedBCST,
            ' and the catch below turns that into a plain Exception.
            valorSt = CDbl(FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valorSt, CDbl(_pMVAST)))) + _valorBC
            ' The ST reduction is taken from the marked-up value, not from valorbc; for example, a
            ' reduction of 10 on 140 leaves valorSt at 130 after the next line.
            vlbcst = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(valorSt, CDbl(_pRedBCST)))
            valorSt = FormataMoedaBrasil2CasasDecimais(valorSt - vlbcst)
            ' This first assignment is the gross ST on the reduced MVA base. It also replaces
            ' whatever the caller put in vICMSST, so after the call the property holds the
            ' computed value.
            _vICMSST = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(CDec(valorSt), _pICMSST))
            ' ST due is the ST rate applied to the reduced MVA base, minus the own ICMS already computed.
            ' So valorIcms must be final before this line runs.
            _vICMSST = FormataMoedaBrasil2CasasDecimais(_vICMSST - valorIcms)


            ' Looks the row up by store, control number and product among rows with excluido=0; if
            ' several rows match, only the first id is used.
            dr = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If dr.Rows.Count > 0 Then
                idImposto = dr.Rows(0).Item("id")
            Else
                ' Inserts only the key and operator columns, because every tax column is filled by
                ' the update that follows.
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _idLojaCadastro & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(CodigoUsuarioAbertura) & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & _numeroControle & "','" & CodigoProduto & "')")
                ' Reads the id again because the insert returns none; the new row is found only if
                ' it has excluido=0.
                dr = RealizaConecaoMysqlDataTable("select id from gw_nota_icms where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If dr.Rows.Count > 0 Then
                    idImposto = dr.Rows(0).Item("id")
                Else
                    ' Reached when the inserted row still cannot be selected, so no tax values are
                    ' written in that case.
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If
            ' The reduced base goes to both 70_vBC and vBC. 70_vBCST gets valorSt, the reduced MVA base,
            ' and motDesICMS is cut to its first two characters.
            RealizaConecaoMysqlDataTable("update gw_nota_icms set datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & FormataDataMysql(_dataEmissao) & "',numero_orcamento='" & _numeroOrcamento & "',codigo_produto='" & _codigoProduto & "',descricao='" & EscapaSql(_descricaoProduto) & "',70_orig='" & EscapaSql(_orig) & "',70_CST='" & EscapaSql(_CST) & "',grupo_icms='" & EscapaSql(_grupoIcms) & "',70_pRedBC='" & FormataMoedaMysql(_pRedBC) & "',70_vBC='" & FormataMoedaMysql(valorbc) & "',70_pICMS='" & FormataMoedaMysql(_pICMS) & "',70_vICMS='" & FormataMoedaMysql(valorIcms) & "',70_pMVAST='" & FormataMoedaMysql(_pMVAST) & "',70_pRedBCST='" & FormataMoedaMysql(_pRedBCST) & "',70_vBCST='" & FormataMoedaMysql(valorSt) & "',70_pICMSST='" & FormataMoedaMysql(_pICMSST) & "',70_vICMSST='" & FormataMoedaMysql(_vICMSST) & "',70_vICMSDeson='" & FormataMoedaMysql(0) & "',70_motDesICMS='" & EscapaSql(Mid(_motDesICMS, 1, 2)) & "',vBC='" & FormataMoedaMysql(valorbc) & "',valor_icms='" & FormataMoedaMysql(valorIcms) & "' where id='" & idImposto & "'")
        Catch ex As Exception
            ' Only the message survives this rethrow, so callers get a plain Exception without the
            ' original exception type or stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
